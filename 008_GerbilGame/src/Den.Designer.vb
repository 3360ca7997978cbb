<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Den
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Table = New System.Windows.Forms.PictureBox
        Me.Tank = New System.Windows.Forms.PictureBox
        Me.Book1 = New System.Windows.Forms.PictureBox
        Me.Book2 = New System.Windows.Forms.PictureBox
        Me.Book3 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gerbil0 = New System.Windows.Forms.PictureBox
        Me.gerbil1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Slow = New System.Windows.Forms.Button
        Me.Fast = New System.Windows.Forms.Button
        CType(Me.Table, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Book1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Book2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Book3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gerbil0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gerbil1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Table
        '
        Me.Table.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Table.Image = My.Resources.Resources.table
        Me.Table.Location = New System.Drawing.Point(-1, 105)
        Me.Table.Name = "Table"
        Me.Table.Size = New System.Drawing.Size(529, 200)
        Me.Table.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Table.TabIndex = 0
        Me.Table.TabStop = False
        '
        'Tank
        '
        Me.Tank.Image = My.Resources.Resources.tank
        Me.Tank.Location = New System.Drawing.Point(299, 149)
        Me.Tank.Name = "Tank"
        Me.Tank.Size = New System.Drawing.Size(229, 117)
        Me.Tank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Tank.TabIndex = 1
        Me.Tank.TabStop = False
        '
        'Book1
        '
        Me.Book1.Image = My.Resources.Resources.book
        Me.Book1.Location = New System.Drawing.Point(26, 183)
        Me.Book1.Name = "Book1"
        Me.Book1.Size = New System.Drawing.Size(24, 83)
        Me.Book1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Book1.TabIndex = 2
        Me.Book1.TabStop = False
        '
        'Book2
        '
        Me.Book2.Image = My.Resources.Resources.book
        Me.Book2.Location = New System.Drawing.Point(51, 199)
        Me.Book2.Name = "Book2"
        Me.Book2.Size = New System.Drawing.Size(24, 67)
        Me.Book2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Book2.TabIndex = 2
        Me.Book2.TabStop = False
        '
        'Book3
        '
        Me.Book3.Image = My.Resources.Resources.book
        Me.Book3.Location = New System.Drawing.Point(75, 183)
        Me.Book3.Name = "Book3"
        Me.Book3.Size = New System.Drawing.Size(34, 83)
        Me.Book3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Book3.TabIndex = 2
        Me.Book3.TabStop = False
        '
        'gerbil0
        '
        Me.gerbil0.Enabled = False
        Me.gerbil0.Image = My.Resources.Resources.walter0
        Me.gerbil0.Location = New System.Drawing.Point(249, 254)
        Me.gerbil0.Name = "gerbil0"
        Me.gerbil0.Size = New System.Drawing.Size(44, 12)
        Me.gerbil0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.gerbil0.TabIndex = 3
        Me.gerbil0.TabStop = False
        Me.gerbil0.Visible = False
        '
        'gerbil1
        '
        Me.gerbil1.Enabled = False
        Me.gerbil1.Image = My.Resources.Resources.walter1
        Me.gerbil1.Location = New System.Drawing.Point(249, 254)
        Me.gerbil1.Name = "gerbil1"
        Me.gerbil1.Size = New System.Drawing.Size(44, 12)
        Me.gerbil1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.gerbil1.TabIndex = 3
        Me.gerbil1.TabStop = False
        Me.gerbil1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Catch the gerbil and put him in the tank!"
        '
        'Slow
        '
        Me.Slow.Location = New System.Drawing.Point(327, 362)
        Me.Slow.Name = "Slow"
        Me.Slow.Size = New System.Drawing.Size(75, 23)
        Me.Slow.TabIndex = 5
        Me.Slow.Text = "Slower"
        Me.Slow.UseVisualStyleBackColor = True
        '
        'Fast
        '
        Me.Fast.Location = New System.Drawing.Point(408, 362)
        Me.Fast.Name = "Fast"
        Me.Fast.Size = New System.Drawing.Size(75, 23)
        Me.Fast.TabIndex = 5
        Me.Fast.Text = "Faster"
        Me.Fast.UseVisualStyleBackColor = True
        '
        'Den
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(528, 397)
        Me.Controls.Add(Me.Book1)
        Me.Controls.Add(Me.Book2)
        Me.Controls.Add(Me.Book3)
        Me.Controls.Add(Me.Fast)
        Me.Controls.Add(Me.Slow)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gerbil1)
        Me.Controls.Add(Me.gerbil0)
        Me.Controls.Add(Me.Tank)
        Me.Controls.Add(Me.Table)
        Me.Name = "Den"
        Me.Text = "Gerbil Game"
        CType(Me.Table, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Book1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Book2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Book3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gerbil0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gerbil1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Table As System.Windows.Forms.PictureBox
    Friend WithEvents Tank As System.Windows.Forms.PictureBox
    Friend WithEvents Book1 As System.Windows.Forms.PictureBox
    Friend WithEvents Book2 As System.Windows.Forms.PictureBox
    Friend WithEvents Book3 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gerbil0 As System.Windows.Forms.PictureBox
    Friend WithEvents gerbil1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Slow As System.Windows.Forms.Button
    Friend WithEvents Fast As System.Windows.Forms.Button
End Class
