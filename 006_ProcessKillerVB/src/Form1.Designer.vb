<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.label1 = New System.Windows.Forms.Label
        Me.btnKill = New System.Windows.Forms.Button
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip
        Me.btnUpdateProcessList = New System.Windows.Forms.Button
        Me.lstProcesses = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(13, 10)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(65, 13)
        Me.label1.TabIndex = 9
        Me.label1.Text = "Process - ID"
        '
        'btnKill
        '
        Me.btnKill.Location = New System.Drawing.Point(163, 318)
        Me.btnKill.Name = "btnKill"
        Me.btnKill.Size = New System.Drawing.Size(75, 23)
        Me.btnKill.TabIndex = 8
        Me.btnKill.Text = "Kill"
        Me.btnKill.UseVisualStyleBackColor = True
        '
        'statusStrip1
        '
        Me.statusStrip1.Location = New System.Drawing.Point(0, 345)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(249, 22)
        Me.statusStrip1.TabIndex = 7
        Me.statusStrip1.Text = "statusStrip1"
        '
        'btnUpdateProcessList
        '
        Me.btnUpdateProcessList.Location = New System.Drawing.Point(163, 289)
        Me.btnUpdateProcessList.Name = "btnUpdateProcessList"
        Me.btnUpdateProcessList.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateProcessList.TabIndex = 6
        Me.btnUpdateProcessList.Text = "Update"
        Me.btnUpdateProcessList.UseVisualStyleBackColor = True
        '
        'lstProcesses
        '
        Me.lstProcesses.FormattingEnabled = True
        Me.lstProcesses.Location = New System.Drawing.Point(12, 29)
        Me.lstProcesses.Name = "lstProcesses"
        Me.lstProcesses.Size = New System.Drawing.Size(226, 251)
        Me.lstProcesses.TabIndex = 5
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 367)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnKill)
        Me.Controls.Add(Me.statusStrip1)
        Me.Controls.Add(Me.btnUpdateProcessList)
        Me.Controls.Add(Me.lstProcesses)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Process Killer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents btnKill As System.Windows.Forms.Button
    Private WithEvents statusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents btnUpdateProcessList As System.Windows.Forms.Button
    Private WithEvents lstProcesses As System.Windows.Forms.ListBox


End Class
