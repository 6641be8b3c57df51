<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class urlform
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.eventurl = New System.Windows.Forms.TextBox
        Me.list2 = New System.Windows.Forms.ListBox
        Me.command5 = New System.Windows.Forms.Button
        Me.command2 = New System.Windows.Forms.Button
        Me.command7 = New System.Windows.Forms.Button
        Me.command1 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VisBilledeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(972, 44)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(916, 29)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(60, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(900, 57)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(53, 442)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(742, 40)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Indsæt fuldt fil-navn til billede. Det kan også vælges via boksene nedenunder :"
        '
        'eventurl
        '
        Me.eventurl.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventurl.Location = New System.Drawing.Point(56, 485)
        Me.eventurl.Name = "eventurl"
        Me.eventurl.Size = New System.Drawing.Size(550, 22)
        Me.eventurl.TabIndex = 4
        '
        'list2
        '
        Me.list2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.list2.FormattingEnabled = True
        Me.list2.ItemHeight = 14
        Me.list2.Location = New System.Drawing.Point(56, 151)
        Me.list2.Name = "list2"
        Me.list2.Size = New System.Drawing.Size(550, 242)
        Me.list2.TabIndex = 5
        '
        'command5
        '
        Me.command5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command5.Location = New System.Drawing.Point(625, 474)
        Me.command5.Name = "command5"
        Me.command5.Size = New System.Drawing.Size(115, 42)
        Me.command5.TabIndex = 6
        Me.command5.Text = "&Tilføj billede til begivenhed"
        Me.command5.UseVisualStyleBackColor = True
        '
        'command2
        '
        Me.command2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command2.Location = New System.Drawing.Point(624, 299)
        Me.command2.Name = "command2"
        Me.command2.Size = New System.Drawing.Size(115, 42)
        Me.command2.TabIndex = 7
        Me.command2.Text = "&Vis billede i nyt panel"
        Me.command2.UseVisualStyleBackColor = True
        Me.command2.Visible = False
        '
        'command7
        '
        Me.command7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command7.Location = New System.Drawing.Point(625, 347)
        Me.command7.Name = "command7"
        Me.command7.Size = New System.Drawing.Size(114, 46)
        Me.command7.TabIndex = 8
        Me.command7.Text = "&Fjern billede fra begivenhed"
        Me.command7.UseVisualStyleBackColor = True
        '
        'command1
        '
        Me.command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.command1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command1.Location = New System.Drawing.Point(56, 513)
        Me.command1.Name = "command1"
        Me.command1.Size = New System.Drawing.Size(114, 41)
        Me.command1.TabIndex = 9
        Me.command1.Text = "luk"
        Me.command1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 14)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Label7"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(491, 513)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 39)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Gennemse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PictureBox1.Location = New System.Drawing.Point(748, 145)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(233, 248)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisBilledeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(132, 26)
        '
        'VisBilledeToolStripMenuItem
        '
        Me.VisBilledeToolStripMenuItem.Name = "VisBilledeToolStripMenuItem"
        Me.VisBilledeToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.VisBilledeToolStripMenuItem.Text = "Vis billede"
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Image = Global.ClassicVehicleLogGUI.My.Resources.Resources.arrow
        Me.PictureBox4.Location = New System.Drawing.Point(12, 94)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 34)
        Me.PictureBox4.TabIndex = 102
        Me.PictureBox4.TabStop = False
        '
        'urlform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.CancelButton = Me.command1
        Me.ClientSize = New System.Drawing.Size(984, 595)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.command1)
        Me.Controls.Add(Me.command7)
        Me.Controls.Add(Me.command2)
        Me.Controls.Add(Me.command5)
        Me.Controls.Add(Me.list2)
        Me.Controls.Add(Me.eventurl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Name = "urlform"
        Me.Text = "urlform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents eventurl As System.Windows.Forms.TextBox
    Friend WithEvents list2 As System.Windows.Forms.ListBox
    Friend WithEvents command5 As System.Windows.Forms.Button
    Friend WithEvents command2 As System.Windows.Forms.Button
    Friend WithEvents command7 As System.Windows.Forms.Button
    Friend WithEvents command1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VisBilledeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
