<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setupform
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.language = New System.Windows.Forms.ComboBox
        Me.licensename = New System.Windows.Forms.TextBox
        Me.licensekey = New System.Windows.Forms.TextBox
        Me.welcome1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.command1 = New System.Windows.Forms.Button
        Me.command2 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(700, 33)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Opsætning"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sprog :"
        '
        'language
        '
        Me.language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.language.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.language.Items.AddRange(New Object() {"Dansk", "English"})
        Me.language.Location = New System.Drawing.Point(230, 77)
        Me.language.Name = "language"
        Me.language.Size = New System.Drawing.Size(200, 24)
        Me.language.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Licensnavn :"
        '
        'licensename
        '
        Me.licensename.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licensename.Location = New System.Drawing.Point(230, 117)
        Me.licensename.Name = "licensename"
        Me.licensename.Size = New System.Drawing.Size(440, 23)
        Me.licensename.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Licensnøgle :"
        '
        'licensekey
        '
        Me.licensekey.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licensekey.Location = New System.Drawing.Point(230, 157)
        Me.licensekey.Name = "licensekey"
        Me.licensekey.Size = New System.Drawing.Size(200, 23)
        Me.licensekey.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 40)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Billede på hovedskærmen :"
        '
        'welcome1
        '
        Me.welcome1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welcome1.Location = New System.Drawing.Point(230, 197)
        Me.welcome1.Name = "welcome1"
        Me.welcome1.Size = New System.Drawing.Size(330, 23)
        Me.welcome1.TabIndex = 8
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(570, 194)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Gennemse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'command1
        '
        Me.command1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command1.Location = New System.Drawing.Point(230, 260)
        Me.command1.Name = "command1"
        Me.command1.Size = New System.Drawing.Size(122, 49)
        Me.command1.TabIndex = 10
        Me.command1.Text = "&Gem"
        Me.command1.UseVisualStyleBackColor = True
        '
        'command2
        '
        Me.command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.command2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command2.Location = New System.Drawing.Point(548, 260)
        Me.command2.Name = "command2"
        Me.command2.Size = New System.Drawing.Size(122, 49)
        Me.command2.TabIndex = 11
        Me.command2.Text = "&Luk"
        Me.command2.UseVisualStyleBackColor = True
        '
        'setupform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.CancelButton = Me.command2
        Me.ClientSize = New System.Drawing.Size(700, 330)
        Me.Controls.Add(Me.command2)
        Me.Controls.Add(Me.command1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.welcome1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.licensekey)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.licensename)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.language)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Name = "setupform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "setupform"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents language As System.Windows.Forms.ComboBox
    Friend WithEvents licensename As System.Windows.Forms.TextBox
    Friend WithEvents licensekey As System.Windows.Forms.TextBox
    Friend WithEvents welcome1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents command1 As System.Windows.Forms.Button
    Friend WithEvents command2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
