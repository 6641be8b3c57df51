<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailForm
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
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.list2 = New System.Windows.Forms.ListBox
        Me.det_text = New System.Windows.Forms.TextBox
        Me.det_vnr = New System.Windows.Forms.TextBox
        Me.det_lev = New System.Windows.Forms.TextBox
        Me.det_antal = New System.Windows.Forms.TextBox
        Me.det_pris = New System.Windows.Forms.TextBox
        Me.command1 = New System.Windows.Forms.Button
        Me.command5 = New System.Windows.Forms.Button
        Me.command3 = New System.Windows.Forms.Button
        Me.command4 = New System.Windows.Forms.Button
        Me.command2 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(972, 44)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(59, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(930, 29)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 307)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 14)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Label6"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 463)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 14)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(436, 469)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(733, 469)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 14)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 514)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 14)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Label5"
        '
        'list2
        '
        Me.list2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.list2.FormattingEnabled = True
        Me.list2.ItemHeight = 14
        Me.list2.Location = New System.Drawing.Point(197, 114)
        Me.list2.Name = "list2"
        Me.list2.Size = New System.Drawing.Size(550, 144)
        Me.list2.TabIndex = 18
        '
        'det_text
        '
        Me.det_text.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.det_text.Location = New System.Drawing.Point(197, 304)
        Me.det_text.Multiline = True
        Me.det_text.Name = "det_text"
        Me.det_text.Size = New System.Drawing.Size(550, 141)
        Me.det_text.TabIndex = 1
        '
        'det_vnr
        '
        Me.det_vnr.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.det_vnr.Location = New System.Drawing.Point(197, 461)
        Me.det_vnr.Name = "det_vnr"
        Me.det_vnr.Size = New System.Drawing.Size(150, 22)
        Me.det_vnr.TabIndex = 2
        '
        'det_lev
        '
        Me.det_lev.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.det_lev.Location = New System.Drawing.Point(839, 463)
        Me.det_lev.Name = "det_lev"
        Me.det_lev.Size = New System.Drawing.Size(150, 22)
        Me.det_lev.TabIndex = 4
        '
        'det_antal
        '
        Me.det_antal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.det_antal.Location = New System.Drawing.Point(539, 463)
        Me.det_antal.Name = "det_antal"
        Me.det_antal.Size = New System.Drawing.Size(150, 22)
        Me.det_antal.TabIndex = 3
        '
        'det_pris
        '
        Me.det_pris.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.det_pris.Location = New System.Drawing.Point(197, 508)
        Me.det_pris.Name = "det_pris"
        Me.det_pris.Size = New System.Drawing.Size(150, 22)
        Me.det_pris.TabIndex = 5
        '
        'command1
        '
        Me.command1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command1.Location = New System.Drawing.Point(41, 554)
        Me.command1.Name = "command1"
        Me.command1.Size = New System.Drawing.Size(122, 49)
        Me.command1.TabIndex = 6
        Me.command1.Text = "command1"
        Me.command1.UseVisualStyleBackColor = True
        '
        'command5
        '
        Me.command5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command5.Location = New System.Drawing.Point(238, 554)
        Me.command5.Name = "command5"
        Me.command5.Size = New System.Drawing.Size(122, 49)
        Me.command5.TabIndex = 7
        Me.command5.Text = "command5"
        Me.command5.UseVisualStyleBackColor = True
        '
        'command3
        '
        Me.command3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command3.Location = New System.Drawing.Point(439, 554)
        Me.command3.Name = "command3"
        Me.command3.Size = New System.Drawing.Size(122, 49)
        Me.command3.TabIndex = 8
        Me.command3.Text = "command3"
        Me.command3.UseVisualStyleBackColor = True
        '
        'command4
        '
        Me.command4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command4.Location = New System.Drawing.Point(641, 554)
        Me.command4.Name = "command4"
        Me.command4.Size = New System.Drawing.Size(122, 49)
        Me.command4.TabIndex = 9
        Me.command4.Text = "command4"
        Me.command4.UseVisualStyleBackColor = True
        '
        'command2
        '
        Me.command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.command2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command2.Location = New System.Drawing.Point(841, 554)
        Me.command2.Name = "command2"
        Me.command2.Size = New System.Drawing.Size(122, 49)
        Me.command2.TabIndex = 10
        Me.command2.Text = "command2"
        Me.command2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 14)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Image = My.Resources.Resources.arrow
        Me.PictureBox4.Location = New System.Drawing.Point(9, 62)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 34)
        Me.PictureBox4.TabIndex = 102
        Me.PictureBox4.TabStop = False
        '
        'DetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.CancelButton = Me.command2
        Me.ClientSize = New System.Drawing.Size(1028, 615)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.command2)
        Me.Controls.Add(Me.command4)
        Me.Controls.Add(Me.command3)
        Me.Controls.Add(Me.command5)
        Me.Controls.Add(Me.command1)
        Me.Controls.Add(Me.det_pris)
        Me.Controls.Add(Me.det_antal)
        Me.Controls.Add(Me.det_lev)
        Me.Controls.Add(Me.det_vnr)
        Me.Controls.Add(Me.det_text)
        Me.Controls.Add(Me.list2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Name = "DetailForm"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents list2 As System.Windows.Forms.ListBox
    Friend WithEvents det_text As System.Windows.Forms.TextBox
    Friend WithEvents det_vnr As System.Windows.Forms.TextBox
    Friend WithEvents det_lev As System.Windows.Forms.TextBox
    Friend WithEvents det_antal As System.Windows.Forms.TextBox
    Friend WithEvents det_pris As System.Windows.Forms.TextBox
    Friend WithEvents command1 As System.Windows.Forms.Button
    Friend WithEvents command5 As System.Windows.Forms.Button
    Friend WithEvents command3 As System.Windows.Forms.Button
    Friend WithEvents command4 As System.Windows.Forms.Button
    Friend WithEvents command2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
