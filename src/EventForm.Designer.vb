<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventForm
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
        Me.components = New System.ComponentModel.Container()
        Me.eventdate = New System.Windows.Forms.DateTimePicker()
        Me.eventtext = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.eventkm = New System.Windows.Forms.TextBox()
        Me.eventpris = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.km_per_liter = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.antal_urls = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.antal_det = New System.Windows.Forms.TextBox()
        Me.command8 = New System.Windows.Forms.Button()
        Me.command6 = New System.Windows.Forms.Button()
        Me.command1 = New System.Windows.Forms.Button()
        Me.command2 = New System.Windows.Forms.Button()
        Me.command3 = New System.Windows.Forms.Button()
        Me.frame1 = New System.Windows.Forms.GroupBox()
        Me.kontakt_option = New System.Windows.Forms.RadioButton()
        Me.arrangement_option = New System.Windows.Forms.RadioButton()
        Me.syn_option = New System.Windows.Forms.RadioButton()
        Me.hist_option = New System.Windows.Forms.RadioButton()
        Me.tankning_option = New System.Windows.Forms.RadioButton()
        Me.mangler_option = New System.Windows.Forms.RadioButton()
        Me.season_slut_option = New System.Windows.Forms.RadioButton()
        Me.season_start_option = New System.Windows.Forms.RadioButton()
        Me.rep_option = New System.Windows.Forms.RadioButton()
        Me.log_option = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.antal_litre = New System.Windows.Forms.TextBox()
        Me.km_start = New System.Windows.Forms.TextBox()
        Me.command4 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VisBilledeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VisBilledeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.frame1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'eventdate
        '
        Me.eventdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventdate.CustomFormat = "dd-MM-yyyy"
        Me.eventdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.eventdate.Location = New System.Drawing.Point(164, 219)
        Me.eventdate.Name = "eventdate"
        Me.eventdate.Size = New System.Drawing.Size(202, 23)
        Me.eventdate.TabIndex = 1
        '
        'eventtext
        '
        Me.eventtext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventtext.Location = New System.Drawing.Point(164, 328)
        Me.eventtext.Name = "eventtext"
        Me.eventtext.Size = New System.Drawing.Size(621, 153)
        Me.eventtext.TabIndex = 4
        Me.eventtext.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 331)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 21)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Label1"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(989, 44)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(872, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 278)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Label2"
        '
        'eventkm
        '
        Me.eventkm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventkm.Location = New System.Drawing.Point(164, 278)
        Me.eventkm.Name = "eventkm"
        Me.eventkm.Size = New System.Drawing.Size(96, 23)
        Me.eventkm.TabIndex = 2
        '
        'eventpris
        '
        Me.eventpris.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventpris.Location = New System.Drawing.Point(694, 278)
        Me.eventpris.Name = "eventpris"
        Me.eventpris.Size = New System.Drawing.Size(91, 23)
        Me.eventpris.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(564, 281)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Label7"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 557)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(123, 19)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Label16"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(546, 510)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 19)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Label10"
        '
        'km_per_liter
        '
        Me.km_per_liter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.km_per_liter.Location = New System.Drawing.Point(694, 505)
        Me.km_per_liter.Name = "km_per_liter"
        Me.km_per_liter.ReadOnly = True
        Me.km_per_liter.Size = New System.Drawing.Size(91, 23)
        Me.km_per_liter.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(261, 557)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(231, 23)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Label18"
        '
        'antal_urls
        '
        Me.antal_urls.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antal_urls.Location = New System.Drawing.Point(164, 554)
        Me.antal_urls.Name = "antal_urls"
        Me.antal_urls.Size = New System.Drawing.Size(91, 23)
        Me.antal_urls.TabIndex = 99
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 593)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 21)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Label11"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(261, 593)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(230, 18)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Label13"
        '
        'antal_det
        '
        Me.antal_det.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antal_det.Location = New System.Drawing.Point(164, 591)
        Me.antal_det.Name = "antal_det"
        Me.antal_det.Size = New System.Drawing.Size(91, 23)
        Me.antal_det.TabIndex = 20
        '
        'command8
        '
        Me.command8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command8.Location = New System.Drawing.Point(540, 547)
        Me.command8.Name = "command8"
        Me.command8.Size = New System.Drawing.Size(171, 33)
        Me.command8.TabIndex = 7
        Me.command8.Text = "Button1"
        Me.command8.UseVisualStyleBackColor = True
        '
        'command6
        '
        Me.command6.BackColor = System.Drawing.Color.Transparent
        Me.command6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command6.Location = New System.Drawing.Point(540, 586)
        Me.command6.Name = "command6"
        Me.command6.Size = New System.Drawing.Size(171, 33)
        Me.command6.TabIndex = 8
        Me.command6.Text = "Button1"
        Me.command6.UseVisualStyleBackColor = False
        '
        'command1
        '
        Me.command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.command1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command1.Location = New System.Drawing.Point(549, 640)
        Me.command1.Name = "command1"
        Me.command1.Size = New System.Drawing.Size(148, 51)
        Me.command1.TabIndex = 10
        Me.command1.Text = "Button1"
        Me.command1.UseVisualStyleBackColor = True
        '
        'command2
        '
        Me.command2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command2.Location = New System.Drawing.Point(164, 640)
        Me.command2.Name = "command2"
        Me.command2.Size = New System.Drawing.Size(156, 51)
        Me.command2.TabIndex = 25
        Me.command2.Text = "Button1"
        Me.command2.UseVisualStyleBackColor = True
        '
        'command3
        '
        Me.command3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command3.Location = New System.Drawing.Point(164, 640)
        Me.command3.Name = "command3"
        Me.command3.Size = New System.Drawing.Size(156, 51)
        Me.command3.TabIndex = 26
        Me.command3.Text = "Button1"
        Me.command3.UseVisualStyleBackColor = True
        '
        'frame1
        '
        Me.frame1.Controls.Add(Me.kontakt_option)
        Me.frame1.Controls.Add(Me.arrangement_option)
        Me.frame1.Controls.Add(Me.syn_option)
        Me.frame1.Controls.Add(Me.hist_option)
        Me.frame1.Controls.Add(Me.tankning_option)
        Me.frame1.Controls.Add(Me.mangler_option)
        Me.frame1.Controls.Add(Me.season_slut_option)
        Me.frame1.Controls.Add(Me.season_start_option)
        Me.frame1.Controls.Add(Me.rep_option)
        Me.frame1.Controls.Add(Me.log_option)
        Me.frame1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frame1.Location = New System.Drawing.Point(15, 96)
        Me.frame1.Name = "frame1"
        Me.frame1.Size = New System.Drawing.Size(869, 117)
        Me.frame1.TabIndex = 27
        Me.frame1.TabStop = False
        Me.frame1.Text = "GroupBox1"
        '
        'kontakt_option
        '
        Me.kontakt_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kontakt_option.Location = New System.Drawing.Point(641, 86)
        Me.kontakt_option.Name = "kontakt_option"
        Me.kontakt_option.Size = New System.Drawing.Size(192, 25)
        Me.kontakt_option.TabIndex = 9
        Me.kontakt_option.TabStop = True
        Me.kontakt_option.Text = "RadioButton7"
        Me.kontakt_option.UseVisualStyleBackColor = True
        '
        'arrangement_option
        '
        Me.arrangement_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.arrangement_option.Location = New System.Drawing.Point(641, 38)
        Me.arrangement_option.Name = "arrangement_option"
        Me.arrangement_option.Size = New System.Drawing.Size(192, 30)
        Me.arrangement_option.TabIndex = 8
        Me.arrangement_option.TabStop = True
        Me.arrangement_option.Text = "RadioButton7"
        Me.arrangement_option.UseVisualStyleBackColor = True
        '
        'syn_option
        '
        Me.syn_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.syn_option.Location = New System.Drawing.Point(482, 86)
        Me.syn_option.Name = "syn_option"
        Me.syn_option.Size = New System.Drawing.Size(129, 25)
        Me.syn_option.TabIndex = 7
        Me.syn_option.TabStop = True
        Me.syn_option.Text = "RadioButton8"
        Me.syn_option.UseVisualStyleBackColor = True
        '
        'hist_option
        '
        Me.hist_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hist_option.Location = New System.Drawing.Point(482, 38)
        Me.hist_option.Name = "hist_option"
        Me.hist_option.Size = New System.Drawing.Size(129, 30)
        Me.hist_option.TabIndex = 6
        Me.hist_option.TabStop = True
        Me.hist_option.Text = "RadioButton7"
        Me.hist_option.UseVisualStyleBackColor = True
        '
        'tankning_option
        '
        Me.tankning_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tankning_option.Location = New System.Drawing.Point(300, 86)
        Me.tankning_option.Name = "tankning_option"
        Me.tankning_option.Size = New System.Drawing.Size(166, 25)
        Me.tankning_option.TabIndex = 5
        Me.tankning_option.TabStop = True
        Me.tankning_option.Text = "RadioButton6"
        Me.tankning_option.UseVisualStyleBackColor = True
        '
        'mangler_option
        '
        Me.mangler_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mangler_option.Location = New System.Drawing.Point(300, 38)
        Me.mangler_option.Name = "mangler_option"
        Me.mangler_option.Size = New System.Drawing.Size(166, 30)
        Me.mangler_option.TabIndex = 4
        Me.mangler_option.TabStop = True
        Me.mangler_option.Text = "RadioButton5"
        Me.mangler_option.UseVisualStyleBackColor = True
        '
        'season_slut_option
        '
        Me.season_slut_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.season_slut_option.Location = New System.Drawing.Point(157, 86)
        Me.season_slut_option.Name = "season_slut_option"
        Me.season_slut_option.Size = New System.Drawing.Size(148, 25)
        Me.season_slut_option.TabIndex = 3
        Me.season_slut_option.TabStop = True
        Me.season_slut_option.Text = "RadioButton4"
        Me.season_slut_option.UseVisualStyleBackColor = True
        '
        'season_start_option
        '
        Me.season_start_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.season_start_option.Location = New System.Drawing.Point(157, 38)
        Me.season_start_option.Name = "season_start_option"
        Me.season_start_option.Size = New System.Drawing.Size(148, 30)
        Me.season_start_option.TabIndex = 2
        Me.season_start_option.TabStop = True
        Me.season_start_option.Text = "RadioButton3"
        Me.season_start_option.UseVisualStyleBackColor = True
        '
        'rep_option
        '
        Me.rep_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rep_option.Location = New System.Drawing.Point(6, 86)
        Me.rep_option.Name = "rep_option"
        Me.rep_option.Size = New System.Drawing.Size(155, 25)
        Me.rep_option.TabIndex = 1
        Me.rep_option.TabStop = True
        Me.rep_option.Text = "RadioButton2"
        Me.rep_option.UseVisualStyleBackColor = True
        '
        'log_option
        '
        Me.log_option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.log_option.Location = New System.Drawing.Point(6, 38)
        Me.log_option.Name = "log_option"
        Me.log_option.Size = New System.Drawing.Size(145, 30)
        Me.log_option.TabIndex = 0
        Me.log_option.TabStop = True
        Me.log_option.Text = "RadioButton1"
        Me.log_option.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(261, 508)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(186, 23)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Label8"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 512)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 19)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Label9"
        '
        'antal_litre
        '
        Me.antal_litre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antal_litre.Location = New System.Drawing.Point(164, 509)
        Me.antal_litre.Name = "antal_litre"
        Me.antal_litre.Size = New System.Drawing.Size(91, 23)
        Me.antal_litre.TabIndex = 5
        '
        'km_start
        '
        Me.km_start.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.km_start.Location = New System.Drawing.Point(453, 506)
        Me.km_start.Name = "km_start"
        Me.km_start.Size = New System.Drawing.Size(91, 23)
        Me.km_start.TabIndex = 6
        '
        'command4
        '
        Me.command4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command4.Location = New System.Drawing.Point(164, 640)
        Me.command4.Name = "command4"
        Me.command4.Size = New System.Drawing.Size(156, 51)
        Me.command4.TabIndex = 9
        Me.command4.Text = "Button1"
        Me.command4.UseVisualStyleBackColor = True
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 3
        Me.VScrollBar1.Location = New System.Drawing.Point(998, 217)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(21, 465)
        Me.VScrollBar1.TabIndex = 41
        Me.VScrollBar1.Value = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(987, 180)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 26)
        Me.Label1.TabIndex = 42
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Image = My.Resources.Resources.arrow
        Me.PictureBox4.Location = New System.Drawing.Point(12, 52)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 34)
        Me.PictureBox4.TabIndex = 100
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuStrip3
        Me.PictureBox3.Location = New System.Drawing.Point(791, 528)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(200, 154)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 40
        Me.PictureBox3.TabStop = False
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisBilledeToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(132, 26)
        '
        'VisBilledeToolStripMenuItem1
        '
        Me.VisBilledeToolStripMenuItem1.Name = "VisBilledeToolStripMenuItem1"
        Me.VisBilledeToolStripMenuItem1.Size = New System.Drawing.Size(131, 22)
        Me.VisBilledeToolStripMenuItem1.Text = "Vis billede"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.PictureBox2.Location = New System.Drawing.Point(791, 375)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 147)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 39
        Me.PictureBox2.TabStop = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisBilledeToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(132, 26)
        '
        'VisBilledeToolStripMenuItem
        '
        Me.VisBilledeToolStripMenuItem.Name = "VisBilledeToolStripMenuItem"
        Me.VisBilledeToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.VisBilledeToolStripMenuItem.Text = "Vis billede"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PictureBox1.Location = New System.Drawing.Point(791, 219)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 38
        Me.PictureBox1.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(132, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(131, 22)
        Me.ToolStripMenuItem1.Text = "Vis billede"
        '
        'EventForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.CancelButton = Me.command1
        Me.ClientSize = New System.Drawing.Size(1028, 717)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.command4)
        Me.Controls.Add(Me.km_start)
        Me.Controls.Add(Me.antal_litre)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.frame1)
        Me.Controls.Add(Me.command3)
        Me.Controls.Add(Me.command2)
        Me.Controls.Add(Me.command1)
        Me.Controls.Add(Me.command6)
        Me.Controls.Add(Me.command8)
        Me.Controls.Add(Me.antal_det)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.antal_urls)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.km_per_liter)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.eventpris)
        Me.Controls.Add(Me.eventkm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.eventtext)
        Me.Controls.Add(Me.eventdate)
        Me.Name = "EventForm"
        Me.Text = "c"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frame1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents eventdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents eventtext As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents eventkm As System.Windows.Forms.TextBox
    Friend WithEvents eventpris As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents km_per_liter As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents antal_urls As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents antal_det As System.Windows.Forms.TextBox
    Friend WithEvents command8 As System.Windows.Forms.Button
    Friend WithEvents command6 As System.Windows.Forms.Button
    Friend WithEvents command1 As System.Windows.Forms.Button
    Friend WithEvents command2 As System.Windows.Forms.Button
    Friend WithEvents command3 As System.Windows.Forms.Button
    Friend WithEvents frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents season_slut_option As System.Windows.Forms.RadioButton
    Friend WithEvents season_start_option As System.Windows.Forms.RadioButton
    Friend WithEvents rep_option As System.Windows.Forms.RadioButton
    Friend WithEvents log_option As System.Windows.Forms.RadioButton
    Friend WithEvents syn_option As System.Windows.Forms.RadioButton
    Friend WithEvents hist_option As System.Windows.Forms.RadioButton
    Friend WithEvents tankning_option As System.Windows.Forms.RadioButton
    Friend WithEvents mangler_option As System.Windows.Forms.RadioButton
    Friend WithEvents arrangement_option As System.Windows.Forms.RadioButton
    Friend WithEvents kontakt_option As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents antal_litre As System.Windows.Forms.TextBox
    Friend WithEvents km_start As System.Windows.Forms.TextBox
    Friend WithEvents command4 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VisBilledeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisBilledeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
