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
        Me.components = New System.ComponentModel.Container
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.solider = New System.Windows.Forms.PictureBox
        Me.bullet = New System.Windows.Forms.PictureBox
        Me.bullet2 = New System.Windows.Forms.PictureBox
        Me.bullet3 = New System.Windows.Forms.PictureBox
        CType(Me.solider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bullet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bullet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bullet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 154)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Fire"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'solider
        '
        Me.solider.Image = My.Resources.Resources.solider
        Me.solider.Location = New System.Drawing.Point(17, 12)
        Me.solider.Name = "solider"
        Me.solider.Size = New System.Drawing.Size(129, 124)
        Me.solider.TabIndex = 0
        Me.solider.TabStop = False
        '
        'bullet
        '
        Me.bullet.Image = My.Resources.Resources.bullet
        Me.bullet.Location = New System.Drawing.Point(73, 25)
        Me.bullet.Name = "bullet"
        Me.bullet.Size = New System.Drawing.Size(35, 17)
        Me.bullet.TabIndex = 2
        Me.bullet.TabStop = False
        '
        'bullet2
        '
        Me.bullet2.Image = My.Resources.Resources.bullet
        Me.bullet2.Location = New System.Drawing.Point(111, 25)
        Me.bullet2.Name = "bullet2"
        Me.bullet2.Size = New System.Drawing.Size(35, 17)
        Me.bullet2.TabIndex = 3
        Me.bullet2.TabStop = False
        '
        'bullet3
        '
        Me.bullet3.Image = My.Resources.Resources.bullet
        Me.bullet3.Location = New System.Drawing.Point(32, 25)
        Me.bullet3.Name = "bullet3"
        Me.bullet3.Size = New System.Drawing.Size(35, 17)
        Me.bullet3.TabIndex = 4
        Me.bullet3.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(641, 204)
        Me.Controls.Add(Me.solider)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bullet)
        Me.Controls.Add(Me.bullet3)
        Me.Controls.Add(Me.bullet2)
        Me.Name = "Form1"
        Me.Text = "Soldier Firing"
        CType(Me.solider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bullet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bullet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bullet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents solider As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents bullet As System.Windows.Forms.PictureBox
    Friend WithEvents bullet2 As System.Windows.Forms.PictureBox
    Friend WithEvents bullet3 As System.Windows.Forms.PictureBox

End Class
