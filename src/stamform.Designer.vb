Partial Class stamform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.welcome1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.kmseason = New System.Windows.Forms.TextBox
        Me.maxdate = New System.Windows.Forms.TextBox
        Me.maxkm = New System.Windows.Forms.TextBox
        Me.policeno = New System.Windows.Forms.TextBox
        Me.forsikname = New System.Windows.Forms.TextBox
        Me.Regno = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.markmodel = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.keyno3 = New System.Windows.Forms.TextBox
        Me.keyno2 = New System.Windows.Forms.TextBox
        Me.keyno1 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.motorno = New System.Windows.Forms.TextBox
        Me.Gearboxno = New System.Windows.Forms.TextBox
        Me.Chasno = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.personomkst = New System.Windows.Forms.TextBox
        Me.aktvurd = New System.Windows.Forms.TextBox
        Me.omkperkm = New System.Windows.Forms.TextBox
        Me.mineomkst = New System.Windows.Forms.TextBox
        Me.minekm = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.kobspris = New System.Windows.Forms.TextBox
        Me.kmvkob = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.weigth2 = New System.Windows.Forms.TextBox
        Me.weigth1 = New System.Windows.Forms.TextBox
        Me.tyresize = New System.Windows.Forms.TextBox
        Me.performance = New System.Windows.Forms.TextBox
        Me.enginesize = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.enginetype = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.alertlastmilage2 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.alertmonths2 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.alertmilage2 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.alertwhat2 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.alertlastmilage1 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.alertmonths1 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.alertmilage1 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.alertwhat1 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.log_option = New System.Windows.Forms.TabPage
        Me.DataGridView_log = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.rep_option = New System.Windows.Forms.TabPage
        Me.DataGridView_rep = New System.Windows.Forms.DataGridView
        Me.season_start_option = New System.Windows.Forms.TabPage
        Me.DataGridView_season_start = New System.Windows.Forms.DataGridView
        Me.season_slut_option = New System.Windows.Forms.TabPage
        Me.DataGridView_season_slut = New System.Windows.Forms.DataGridView
        Me.mangler_option = New System.Windows.Forms.TabPage
        Me.DataGridView_mangler = New System.Windows.Forms.DataGridView
        Me.tankning_option = New System.Windows.Forms.TabPage
        Me.DataGridView_tankning = New System.Windows.Forms.DataGridView
        Me.arrangement_option = New System.Windows.Forms.TabPage
        Me.DataGridView_arrangement = New System.Windows.Forms.DataGridView
        Me.kontakt_option = New System.Windows.Forms.TabPage
        Me.DataGridView_kontakt = New System.Windows.Forms.DataGridView
        Me.syn_option = New System.Windows.Forms.TabPage
        Me.DataGridView_syn = New System.Windows.Forms.DataGridView
        Me.hist_option = New System.Windows.Forms.TabPage
        Me.DataGridView_historie = New System.Windows.Forms.DataGridView
        Me.alle_option = New System.Windows.Forms.TabPage
        Me.DataGridView_all = New System.Windows.Forms.DataGridView
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.forstreg = New System.Windows.Forms.DateTimePicker
        Me.kobdato = New System.Windows.Forms.DateTimePicker
        Me.alertlastdate1 = New System.Windows.Forms.DateTimePicker
        Me.alertlastdate2 = New System.Windows.Forms.DateTimePicker
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.log_option.SuspendLayout()
        CType(Me.DataGridView_log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.rep_option.SuspendLayout()
        CType(Me.DataGridView_rep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.season_start_option.SuspendLayout()
        CType(Me.DataGridView_season_start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.season_slut_option.SuspendLayout()
        CType(Me.DataGridView_season_slut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mangler_option.SuspendLayout()
        CType(Me.DataGridView_mangler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tankning_option.SuspendLayout()
        CType(Me.DataGridView_tankning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.arrangement_option.SuspendLayout()
        CType(Me.DataGridView_arrangement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kontakt_option.SuspendLayout()
        CType(Me.DataGridView_kontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.syn_option.SuspendLayout()
        CType(Me.DataGridView_syn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hist_option.SuspendLayout()
        CType(Me.DataGridView_historie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.alle_option.SuspendLayout()
        CType(Me.DataGridView_all, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(719, 317)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(24, 88)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(674, 374)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.forstreg)
        Me.TabPage1.Controls.Add(Me.RadioButton2)
        Me.TabPage1.Controls.Add(Me.RadioButton1)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.welcome1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.kmseason)
        Me.TabPage1.Controls.Add(Me.maxdate)
        Me.TabPage1.Controls.Add(Me.maxkm)
        Me.TabPage1.Controls.Add(Me.policeno)
        Me.TabPage1.Controls.Add(Me.forsikname)
        Me.TabPage1.Controls.Add(Me.Regno)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.markmodel)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(666, 345)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Identitet"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(335, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(63, 20)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Miles"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(282, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 20)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "KM"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(551, 249)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(109, 34)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(73, 249)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 16)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Label20"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(73, 223)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 16)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Label19"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(73, 197)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 16)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Label17"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(73, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Label11"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Label5"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(546, 305)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(109, 30)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Gennemse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Label4"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 290)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(530, 16)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Indsæt fuldt fil-navn til billede. Eller udvælg det ved at klikke på 'gennemse'"
        '
        'welcome1
        '
        Me.welcome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welcome1.Location = New System.Drawing.Point(6, 309)
        Me.welcome1.Name = "welcome1"
        Me.welcome1.Size = New System.Drawing.Size(534, 22)
        Me.welcome1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Label3"
        '
        'kmseason
        '
        Me.kmseason.BackColor = System.Drawing.SystemColors.ControlDark
        Me.kmseason.Location = New System.Drawing.Point(282, 249)
        Me.kmseason.Name = "kmseason"
        Me.kmseason.ReadOnly = True
        Me.kmseason.Size = New System.Drawing.Size(258, 23)
        Me.kmseason.TabIndex = 13
        '
        'maxdate
        '
        Me.maxdate.BackColor = System.Drawing.SystemColors.ControlDark
        Me.maxdate.Location = New System.Drawing.Point(282, 223)
        Me.maxdate.Name = "maxdate"
        Me.maxdate.ReadOnly = True
        Me.maxdate.Size = New System.Drawing.Size(258, 23)
        Me.maxdate.TabIndex = 12
        '
        'maxkm
        '
        Me.maxkm.BackColor = System.Drawing.SystemColors.ControlDark
        Me.maxkm.Location = New System.Drawing.Point(282, 197)
        Me.maxkm.Name = "maxkm"
        Me.maxkm.ReadOnly = True
        Me.maxkm.Size = New System.Drawing.Size(258, 23)
        Me.maxkm.TabIndex = 11
        '
        'policeno
        '
        Me.policeno.Location = New System.Drawing.Point(282, 119)
        Me.policeno.Name = "policeno"
        Me.policeno.Size = New System.Drawing.Size(258, 23)
        Me.policeno.TabIndex = 6
        '
        'forsikname
        '
        Me.forsikname.Location = New System.Drawing.Point(282, 93)
        Me.forsikname.Name = "forsikname"
        Me.forsikname.Size = New System.Drawing.Size(258, 23)
        Me.forsikname.TabIndex = 5
        '
        'Regno
        '
        Me.Regno.Location = New System.Drawing.Point(282, 67)
        Me.Regno.Name = "Regno"
        Me.Regno.Size = New System.Drawing.Size(258, 23)
        Me.Regno.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(73, 41)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 16)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Label22"
        '
        'markmodel
        '
        Me.markmodel.Location = New System.Drawing.Point(282, 15)
        Me.markmodel.Name = "markmodel"
        Me.markmodel.Size = New System.Drawing.Size(258, 23)
        Me.markmodel.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(73, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Label21"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.keyno3)
        Me.TabPage2.Controls.Add(Me.keyno2)
        Me.TabPage2.Controls.Add(Me.keyno1)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.motorno)
        Me.TabPage2.Controls.Add(Me.Gearboxno)
        Me.TabPage2.Controls.Add(Me.Chasno)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(666, 345)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Numre"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'keyno3
        '
        Me.keyno3.Location = New System.Drawing.Point(282, 235)
        Me.keyno3.Name = "keyno3"
        Me.keyno3.Size = New System.Drawing.Size(257, 23)
        Me.keyno3.TabIndex = 15
        '
        'keyno2
        '
        Me.keyno2.Location = New System.Drawing.Point(282, 210)
        Me.keyno2.Name = "keyno2"
        Me.keyno2.Size = New System.Drawing.Size(257, 23)
        Me.keyno2.TabIndex = 14
        '
        'keyno1
        '
        Me.keyno1.Location = New System.Drawing.Point(282, 186)
        Me.keyno1.Name = "keyno1"
        Me.keyno1.Size = New System.Drawing.Size(257, 23)
        Me.keyno1.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(79, 242)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 16)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Label23"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(79, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 16)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Label18"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(79, 189)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Label16"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(79, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Label6"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(79, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Label2"
        '
        'motorno
        '
        Me.motorno.Location = New System.Drawing.Point(282, 162)
        Me.motorno.Name = "motorno"
        Me.motorno.Size = New System.Drawing.Size(257, 23)
        Me.motorno.TabIndex = 12
        '
        'Gearboxno
        '
        Me.Gearboxno.Location = New System.Drawing.Point(282, 136)
        Me.Gearboxno.Name = "Gearboxno"
        Me.Gearboxno.Size = New System.Drawing.Size(257, 23)
        Me.Gearboxno.TabIndex = 11
        '
        'Chasno
        '
        Me.Chasno.Location = New System.Drawing.Point(282, 110)
        Me.Chasno.Name = "Chasno"
        Me.Chasno.Size = New System.Drawing.Size(257, 23)
        Me.Chasno.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.personomkst)
        Me.TabPage3.Controls.Add(Me.aktvurd)
        Me.TabPage3.Controls.Add(Me.omkperkm)
        Me.TabPage3.Controls.Add(Me.mineomkst)
        Me.TabPage3.Controls.Add(Me.minekm)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(666, 345)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Økonomi"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(77, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 16)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Label25"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(77, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 16)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(77, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Label14"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(77, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 16)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Label13"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(77, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Label12"
        '
        'personomkst
        '
        Me.personomkst.BackColor = System.Drawing.SystemColors.ControlDark
        Me.personomkst.Location = New System.Drawing.Point(282, 76)
        Me.personomkst.Name = "personomkst"
        Me.personomkst.ReadOnly = True
        Me.personomkst.Size = New System.Drawing.Size(254, 23)
        Me.personomkst.TabIndex = 12
        '
        'aktvurd
        '
        Me.aktvurd.Location = New System.Drawing.Point(282, 20)
        Me.aktvurd.Name = "aktvurd"
        Me.aktvurd.Size = New System.Drawing.Size(254, 23)
        Me.aktvurd.TabIndex = 16
        '
        'omkperkm
        '
        Me.omkperkm.BackColor = System.Drawing.SystemColors.ControlDark
        Me.omkperkm.Location = New System.Drawing.Point(282, 102)
        Me.omkperkm.Name = "omkperkm"
        Me.omkperkm.ReadOnly = True
        Me.omkperkm.Size = New System.Drawing.Size(254, 23)
        Me.omkperkm.TabIndex = 10
        '
        'mineomkst
        '
        Me.mineomkst.BackColor = System.Drawing.SystemColors.ControlDark
        Me.mineomkst.Location = New System.Drawing.Point(282, 154)
        Me.mineomkst.Name = "mineomkst"
        Me.mineomkst.ReadOnly = True
        Me.mineomkst.Size = New System.Drawing.Size(254, 23)
        Me.mineomkst.TabIndex = 9
        '
        'minekm
        '
        Me.minekm.BackColor = System.Drawing.SystemColors.ControlDark
        Me.minekm.Location = New System.Drawing.Point(282, 128)
        Me.minekm.Name = "minekm"
        Me.minekm.ReadOnly = True
        Me.minekm.Size = New System.Drawing.Size(254, 23)
        Me.minekm.TabIndex = 8
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.kobdato)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.kobspris)
        Me.TabPage4.Controls.Add(Me.kmvkob)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(666, 345)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Købsinfo"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(76, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Label10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(76, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Label9"
        '
        'kobspris
        '
        Me.kobspris.Location = New System.Drawing.Point(286, 84)
        Me.kobspris.Name = "kobspris"
        Me.kobspris.Size = New System.Drawing.Size(254, 23)
        Me.kobspris.TabIndex = 3
        '
        'kmvkob
        '
        Me.kmvkob.Location = New System.Drawing.Point(286, 58)
        Me.kmvkob.Name = "kmvkob"
        Me.kmvkob.Size = New System.Drawing.Size(254, 23)
        Me.kmvkob.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(76, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Label8"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button9)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.weigth2)
        Me.TabPage5.Controls.Add(Me.weigth1)
        Me.TabPage5.Controls.Add(Me.tyresize)
        Me.TabPage5.Controls.Add(Me.performance)
        Me.TabPage5.Controls.Add(Me.enginesize)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.enginetype)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(666, 345)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ydelse"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(76, 170)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 16)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "Label32"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(76, 141)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 16)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "Label31"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(76, 112)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 16)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Label30"
        '
        'weigth2
        '
        Me.weigth2.Location = New System.Drawing.Point(283, 167)
        Me.weigth2.Name = "weigth2"
        Me.weigth2.Size = New System.Drawing.Size(257, 23)
        Me.weigth2.TabIndex = 6
        '
        'weigth1
        '
        Me.weigth1.Location = New System.Drawing.Point(283, 138)
        Me.weigth1.Name = "weigth1"
        Me.weigth1.Size = New System.Drawing.Size(257, 23)
        Me.weigth1.TabIndex = 5
        '
        'tyresize
        '
        Me.tyresize.Location = New System.Drawing.Point(283, 109)
        Me.tyresize.Name = "tyresize"
        Me.tyresize.Size = New System.Drawing.Size(257, 23)
        Me.tyresize.TabIndex = 4
        '
        'performance
        '
        Me.performance.Location = New System.Drawing.Point(283, 80)
        Me.performance.Name = "performance"
        Me.performance.Size = New System.Drawing.Size(257, 23)
        Me.performance.TabIndex = 3
        '
        'enginesize
        '
        Me.enginesize.Location = New System.Drawing.Point(283, 54)
        Me.enginesize.Name = "enginesize"
        Me.enginesize.Size = New System.Drawing.Size(257, 23)
        Me.enginesize.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(76, 87)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 16)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Label29"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(76, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 16)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Label28"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(76, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 16)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Label27"
        '
        'enginetype
        '
        Me.enginetype.Location = New System.Drawing.Point(283, 29)
        Me.enginetype.Name = "enginetype"
        Me.enginetype.Size = New System.Drawing.Size(257, 23)
        Me.enginetype.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Button10)
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Controls.Add(Me.GroupBox1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(666, 345)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Periodiske jobs"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.alertlastdate2)
        Me.GroupBox2.Controls.Add(Me.alertlastmilage2)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.alertmonths2)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.alertmilage2)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.alertwhat2)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(546, 160)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2. job"
        '
        'alertlastmilage2
        '
        Me.alertlastmilage2.Location = New System.Drawing.Point(293, 133)
        Me.alertlastmilage2.Name = "alertlastmilage2"
        Me.alertlastmilage2.Size = New System.Drawing.Size(243, 23)
        Me.alertlastmilage2.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(38, 136)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(206, 16)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "Sidst udført ved km/miles :"
        '
        'alertmonths2
        '
        Me.alertmonths2.Location = New System.Drawing.Point(293, 51)
        Me.alertmonths2.Name = "alertmonths2"
        Me.alertmonths2.Size = New System.Drawing.Size(243, 23)
        Me.alertmonths2.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(38, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(219, 16)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "Sidst udført (dd/mm/åååå) :"
        '
        'alertmilage2
        '
        Me.alertmilage2.Location = New System.Drawing.Point(293, 78)
        Me.alertmilage2.Name = "alertmilage2"
        Me.alertmilage2.Size = New System.Drawing.Size(243, 23)
        Me.alertmilage2.TabIndex = 8
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(38, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(224, 16)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "Eller antal km/miles interval :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(38, 51)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(192, 16)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "Antal måneders interval :"
        '
        'alertwhat2
        '
        Me.alertwhat2.Location = New System.Drawing.Point(293, 22)
        Me.alertwhat2.Name = "alertwhat2"
        Me.alertwhat2.Size = New System.Drawing.Size(243, 23)
        Me.alertwhat2.TabIndex = 6
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(136, 16)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Hvad skal gøres ?"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.alertlastdate1)
        Me.GroupBox1.Controls.Add(Me.alertlastmilage1)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.alertmonths1)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.alertmilage1)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.alertwhat1)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(546, 154)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1. job"
        '
        'alertlastmilage1
        '
        Me.alertlastmilage1.Location = New System.Drawing.Point(293, 128)
        Me.alertlastmilage1.Name = "alertlastmilage1"
        Me.alertlastmilage1.Size = New System.Drawing.Size(243, 23)
        Me.alertlastmilage1.TabIndex = 5
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(38, 131)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(206, 16)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Sidst udført ved km/miles :"
        '
        'alertmonths1
        '
        Me.alertmonths1.Location = New System.Drawing.Point(293, 41)
        Me.alertmonths1.Name = "alertmonths1"
        Me.alertmonths1.Size = New System.Drawing.Size(243, 23)
        Me.alertmonths1.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(38, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(219, 16)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "Sidst udført (dd/mm/åååå) :"
        '
        'alertmilage1
        '
        Me.alertmilage1.Location = New System.Drawing.Point(293, 70)
        Me.alertmilage1.Name = "alertmilage1"
        Me.alertmilage1.Size = New System.Drawing.Size(243, 23)
        Me.alertmilage1.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(38, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(224, 16)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "Eller antal km/miles interval :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(38, 44)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(192, 16)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "Antal måneders interval :"
        '
        'alertwhat1
        '
        Me.alertwhat1.Location = New System.Drawing.Point(293, 12)
        Me.alertwhat1.Name = "alertwhat1"
        Me.alertwhat1.Size = New System.Drawing.Size(243, 23)
        Me.alertwhat1.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(136, 16)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Hvad skal gøres ?"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(79, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(803, 36)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(1014, 40)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Label24"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Pictures|*.jpg;*.gif;*.bmp)|All|*.*"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(881, 317)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(109, 37)
        Me.Button4.TabIndex = 27
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(901, 708)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 26)
        Me.Button5.TabIndex = 28
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.log_option)
        Me.TabControl2.Controls.Add(Me.rep_option)
        Me.TabControl2.Controls.Add(Me.season_start_option)
        Me.TabControl2.Controls.Add(Me.season_slut_option)
        Me.TabControl2.Controls.Add(Me.mangler_option)
        Me.TabControl2.Controls.Add(Me.tankning_option)
        Me.TabControl2.Controls.Add(Me.arrangement_option)
        Me.TabControl2.Controls.Add(Me.kontakt_option)
        Me.TabControl2.Controls.Add(Me.syn_option)
        Me.TabControl2.Controls.Add(Me.hist_option)
        Me.TabControl2.Controls.Add(Me.alle_option)
        Me.TabControl2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(24, 468)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(8, 3)
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(952, 232)
        Me.TabControl2.TabIndex = 33
        '
        'log_option
        '
        Me.log_option.Controls.Add(Me.DataGridView_log)
        Me.log_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.log_option.Location = New System.Drawing.Point(4, 50)
        Me.log_option.Name = "log_option"
        Me.log_option.Padding = New System.Windows.Forms.Padding(3)
        Me.log_option.Size = New System.Drawing.Size(944, 178)
        Me.log_option.TabIndex = 0
        Me.log_option.Text = "log"
        Me.log_option.UseVisualStyleBackColor = True
        '
        'DataGridView_log
        '
        Me.DataGridView_log.AllowUserToAddRows = False
        Me.DataGridView_log.AllowUserToDeleteRows = False
        Me.DataGridView_log.AllowUserToOrderColumns = True
        Me.DataGridView_log.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_log.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_log.Location = New System.Drawing.Point(33, 6)
        Me.DataGridView_log.MultiSelect = False
        Me.DataGridView_log.Name = "DataGridView_log"
        Me.DataGridView_log.ReadOnly = True
        Me.DataGridView_log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_log.Size = New System.Drawing.Size(859, 176)
        Me.DataGridView_log.TabIndex = 34
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(200, 92)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItem1.Text = "Detaljer for begivenhed"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItem4.Text = "Bileder til begivenhed"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItem2.Text = "Opret ny begivenhed"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItem3.Text = "Slet begivenhed"
        '
        'rep_option
        '
        Me.rep_option.Controls.Add(Me.DataGridView_rep)
        Me.rep_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rep_option.Location = New System.Drawing.Point(4, 50)
        Me.rep_option.Name = "rep_option"
        Me.rep_option.Padding = New System.Windows.Forms.Padding(3)
        Me.rep_option.Size = New System.Drawing.Size(944, 178)
        Me.rep_option.TabIndex = 1
        Me.rep_option.Text = "rep"
        Me.rep_option.UseVisualStyleBackColor = True
        '
        'DataGridView_rep
        '
        Me.DataGridView_rep.AllowUserToAddRows = False
        Me.DataGridView_rep.AllowUserToDeleteRows = False
        Me.DataGridView_rep.AllowUserToOrderColumns = True
        Me.DataGridView_rep.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_rep.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_rep.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_rep.Location = New System.Drawing.Point(34, 0)
        Me.DataGridView_rep.MultiSelect = False
        Me.DataGridView_rep.Name = "DataGridView_rep"
        Me.DataGridView_rep.ReadOnly = True
        Me.DataGridView_rep.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_rep.Size = New System.Drawing.Size(858, 176)
        Me.DataGridView_rep.TabIndex = 35
        '
        'season_start_option
        '
        Me.season_start_option.Controls.Add(Me.DataGridView_season_start)
        Me.season_start_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.season_start_option.Location = New System.Drawing.Point(4, 50)
        Me.season_start_option.Name = "season_start_option"
        Me.season_start_option.Padding = New System.Windows.Forms.Padding(3)
        Me.season_start_option.Size = New System.Drawing.Size(944, 178)
        Me.season_start_option.TabIndex = 2
        Me.season_start_option.Text = "season_start"
        Me.season_start_option.UseVisualStyleBackColor = True
        '
        'DataGridView_season_start
        '
        Me.DataGridView_season_start.AllowUserToAddRows = False
        Me.DataGridView_season_start.AllowUserToDeleteRows = False
        Me.DataGridView_season_start.AllowUserToOrderColumns = True
        Me.DataGridView_season_start.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_season_start.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_season_start.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_season_start.Location = New System.Drawing.Point(35, 0)
        Me.DataGridView_season_start.MultiSelect = False
        Me.DataGridView_season_start.Name = "DataGridView_season_start"
        Me.DataGridView_season_start.ReadOnly = True
        Me.DataGridView_season_start.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_season_start.Size = New System.Drawing.Size(857, 176)
        Me.DataGridView_season_start.TabIndex = 35
        '
        'season_slut_option
        '
        Me.season_slut_option.Controls.Add(Me.DataGridView_season_slut)
        Me.season_slut_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.season_slut_option.Location = New System.Drawing.Point(4, 50)
        Me.season_slut_option.Name = "season_slut_option"
        Me.season_slut_option.Padding = New System.Windows.Forms.Padding(3)
        Me.season_slut_option.Size = New System.Drawing.Size(944, 178)
        Me.season_slut_option.TabIndex = 3
        Me.season_slut_option.Text = "season_slut"
        Me.season_slut_option.UseVisualStyleBackColor = True
        '
        'DataGridView_season_slut
        '
        Me.DataGridView_season_slut.AllowUserToAddRows = False
        Me.DataGridView_season_slut.AllowUserToDeleteRows = False
        Me.DataGridView_season_slut.AllowUserToOrderColumns = True
        Me.DataGridView_season_slut.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_season_slut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_season_slut.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_season_slut.Location = New System.Drawing.Point(33, 0)
        Me.DataGridView_season_slut.MultiSelect = False
        Me.DataGridView_season_slut.Name = "DataGridView_season_slut"
        Me.DataGridView_season_slut.ReadOnly = True
        Me.DataGridView_season_slut.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_season_slut.Size = New System.Drawing.Size(859, 176)
        Me.DataGridView_season_slut.TabIndex = 35
        '
        'mangler_option
        '
        Me.mangler_option.Controls.Add(Me.DataGridView_mangler)
        Me.mangler_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mangler_option.Location = New System.Drawing.Point(4, 50)
        Me.mangler_option.Name = "mangler_option"
        Me.mangler_option.Padding = New System.Windows.Forms.Padding(3)
        Me.mangler_option.Size = New System.Drawing.Size(944, 178)
        Me.mangler_option.TabIndex = 4
        Me.mangler_option.Text = "mangler"
        Me.mangler_option.UseVisualStyleBackColor = True
        '
        'DataGridView_mangler
        '
        Me.DataGridView_mangler.AllowUserToAddRows = False
        Me.DataGridView_mangler.AllowUserToDeleteRows = False
        Me.DataGridView_mangler.AllowUserToOrderColumns = True
        Me.DataGridView_mangler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_mangler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_mangler.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_mangler.Location = New System.Drawing.Point(32, 0)
        Me.DataGridView_mangler.MultiSelect = False
        Me.DataGridView_mangler.Name = "DataGridView_mangler"
        Me.DataGridView_mangler.ReadOnly = True
        Me.DataGridView_mangler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_mangler.Size = New System.Drawing.Size(860, 176)
        Me.DataGridView_mangler.TabIndex = 35
        '
        'tankning_option
        '
        Me.tankning_option.Controls.Add(Me.DataGridView_tankning)
        Me.tankning_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tankning_option.Location = New System.Drawing.Point(4, 50)
        Me.tankning_option.Name = "tankning_option"
        Me.tankning_option.Padding = New System.Windows.Forms.Padding(3)
        Me.tankning_option.Size = New System.Drawing.Size(944, 178)
        Me.tankning_option.TabIndex = 5
        Me.tankning_option.Text = "tankning"
        Me.tankning_option.UseVisualStyleBackColor = True
        '
        'DataGridView_tankning
        '
        Me.DataGridView_tankning.AllowUserToAddRows = False
        Me.DataGridView_tankning.AllowUserToDeleteRows = False
        Me.DataGridView_tankning.AllowUserToOrderColumns = True
        Me.DataGridView_tankning.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_tankning.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_tankning.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_tankning.Location = New System.Drawing.Point(32, 0)
        Me.DataGridView_tankning.MultiSelect = False
        Me.DataGridView_tankning.Name = "DataGridView_tankning"
        Me.DataGridView_tankning.ReadOnly = True
        Me.DataGridView_tankning.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_tankning.Size = New System.Drawing.Size(860, 176)
        Me.DataGridView_tankning.TabIndex = 35
        '
        'arrangement_option
        '
        Me.arrangement_option.Controls.Add(Me.DataGridView_arrangement)
        Me.arrangement_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.arrangement_option.Location = New System.Drawing.Point(4, 50)
        Me.arrangement_option.Name = "arrangement_option"
        Me.arrangement_option.Padding = New System.Windows.Forms.Padding(3)
        Me.arrangement_option.Size = New System.Drawing.Size(944, 178)
        Me.arrangement_option.TabIndex = 6
        Me.arrangement_option.Text = "arrangement"
        Me.arrangement_option.UseVisualStyleBackColor = True
        '
        'DataGridView_arrangement
        '
        Me.DataGridView_arrangement.AllowUserToAddRows = False
        Me.DataGridView_arrangement.AllowUserToDeleteRows = False
        Me.DataGridView_arrangement.AllowUserToOrderColumns = True
        Me.DataGridView_arrangement.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_arrangement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_arrangement.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_arrangement.Location = New System.Drawing.Point(41, 0)
        Me.DataGridView_arrangement.MultiSelect = False
        Me.DataGridView_arrangement.Name = "DataGridView_arrangement"
        Me.DataGridView_arrangement.ReadOnly = True
        Me.DataGridView_arrangement.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_arrangement.Size = New System.Drawing.Size(851, 176)
        Me.DataGridView_arrangement.TabIndex = 35
        '
        'kontakt_option
        '
        Me.kontakt_option.Controls.Add(Me.DataGridView_kontakt)
        Me.kontakt_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kontakt_option.Location = New System.Drawing.Point(4, 50)
        Me.kontakt_option.Name = "kontakt_option"
        Me.kontakt_option.Padding = New System.Windows.Forms.Padding(3)
        Me.kontakt_option.Size = New System.Drawing.Size(944, 178)
        Me.kontakt_option.TabIndex = 7
        Me.kontakt_option.Text = "kontakt"
        Me.kontakt_option.UseVisualStyleBackColor = True
        '
        'DataGridView_kontakt
        '
        Me.DataGridView_kontakt.AllowUserToAddRows = False
        Me.DataGridView_kontakt.AllowUserToDeleteRows = False
        Me.DataGridView_kontakt.AllowUserToOrderColumns = True
        Me.DataGridView_kontakt.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_kontakt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_kontakt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_kontakt.Location = New System.Drawing.Point(36, 0)
        Me.DataGridView_kontakt.MultiSelect = False
        Me.DataGridView_kontakt.Name = "DataGridView_kontakt"
        Me.DataGridView_kontakt.ReadOnly = True
        Me.DataGridView_kontakt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_kontakt.Size = New System.Drawing.Size(856, 176)
        Me.DataGridView_kontakt.TabIndex = 35
        '
        'syn_option
        '
        Me.syn_option.Controls.Add(Me.DataGridView_syn)
        Me.syn_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.syn_option.Location = New System.Drawing.Point(4, 50)
        Me.syn_option.Name = "syn_option"
        Me.syn_option.Padding = New System.Windows.Forms.Padding(3)
        Me.syn_option.Size = New System.Drawing.Size(944, 178)
        Me.syn_option.TabIndex = 8
        Me.syn_option.Text = "syn"
        Me.syn_option.UseVisualStyleBackColor = True
        '
        'DataGridView_syn
        '
        Me.DataGridView_syn.AllowUserToAddRows = False
        Me.DataGridView_syn.AllowUserToDeleteRows = False
        Me.DataGridView_syn.AllowUserToOrderColumns = True
        Me.DataGridView_syn.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_syn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_syn.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_syn.Location = New System.Drawing.Point(34, -1)
        Me.DataGridView_syn.MultiSelect = False
        Me.DataGridView_syn.Name = "DataGridView_syn"
        Me.DataGridView_syn.ReadOnly = True
        Me.DataGridView_syn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_syn.Size = New System.Drawing.Size(858, 176)
        Me.DataGridView_syn.TabIndex = 35
        '
        'hist_option
        '
        Me.hist_option.Controls.Add(Me.DataGridView_historie)
        Me.hist_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hist_option.Location = New System.Drawing.Point(4, 50)
        Me.hist_option.Name = "hist_option"
        Me.hist_option.Padding = New System.Windows.Forms.Padding(3)
        Me.hist_option.Size = New System.Drawing.Size(944, 178)
        Me.hist_option.TabIndex = 9
        Me.hist_option.Text = "historie"
        Me.hist_option.UseVisualStyleBackColor = True
        '
        'DataGridView_historie
        '
        Me.DataGridView_historie.AllowUserToAddRows = False
        Me.DataGridView_historie.AllowUserToDeleteRows = False
        Me.DataGridView_historie.AllowUserToOrderColumns = True
        Me.DataGridView_historie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_historie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_historie.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_historie.Location = New System.Drawing.Point(35, 0)
        Me.DataGridView_historie.MultiSelect = False
        Me.DataGridView_historie.Name = "DataGridView_historie"
        Me.DataGridView_historie.ReadOnly = True
        Me.DataGridView_historie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_historie.Size = New System.Drawing.Size(857, 176)
        Me.DataGridView_historie.TabIndex = 35
        '
        'alle_option
        '
        Me.alle_option.Controls.Add(Me.DataGridView_all)
        Me.alle_option.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alle_option.Location = New System.Drawing.Point(4, 50)
        Me.alle_option.Name = "alle_option"
        Me.alle_option.Padding = New System.Windows.Forms.Padding(3)
        Me.alle_option.Size = New System.Drawing.Size(944, 178)
        Me.alle_option.TabIndex = 10
        Me.alle_option.Text = "alt"
        Me.alle_option.UseVisualStyleBackColor = True
        '
        'DataGridView_all
        '
        Me.DataGridView_all.AllowUserToAddRows = False
        Me.DataGridView_all.AllowUserToDeleteRows = False
        Me.DataGridView_all.AllowUserToOrderColumns = True
        Me.DataGridView_all.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_all.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_all.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView_all.Location = New System.Drawing.Point(37, 0)
        Me.DataGridView_all.MultiSelect = False
        Me.DataGridView_all.Name = "DataGridView_all"
        Me.DataGridView_all.ReadOnly = True
        Me.DataGridView_all.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_all.Size = New System.Drawing.Size(855, 176)
        Me.DataGridView_all.TabIndex = 35
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Blue
        Me.ProgressBar1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ProgressBar1.Location = New System.Drawing.Point(810, 366)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 19)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 34
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.Blue
        Me.ProgressBar2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ProgressBar2.Location = New System.Drawing.Point(810, 391)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(192, 19)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.TabIndex = 35
        '
        'ProgressBar3
        '
        Me.ProgressBar3.BackColor = System.Drawing.Color.Blue
        Me.ProgressBar3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ProgressBar3.Location = New System.Drawing.Point(810, 416)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(192, 19)
        Me.ProgressBar3.Step = 1
        Me.ProgressBar3.TabIndex = 36
        '
        'ProgressBar4
        '
        Me.ProgressBar4.BackColor = System.Drawing.Color.Blue
        Me.ProgressBar4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ProgressBar4.Location = New System.Drawing.Point(810, 443)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(192, 19)
        Me.ProgressBar4.Step = 1
        Me.ProgressBar4.TabIndex = 37
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(704, 366)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 18)
        Me.Label43.TabIndex = 38
        Me.Label43.Text = "Label43"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(704, 391)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 18)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "Label44"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(704, 418)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 18)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "Label45"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(704, 443)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 18)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "Label46"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(704, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(298, 223)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Image = My.Resources.Resources.arrow
        Me.PictureBox4.Location = New System.Drawing.Point(7, 48)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 34)
        Me.PictureBox4.TabIndex = 101
        Me.PictureBox4.TabStop = False
        '
        'forstreg
        '
        Me.forstreg.CustomFormat = "dd-MM-yyyy"
        Me.forstreg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.forstreg.Location = New System.Drawing.Point(282, 148)
        Me.forstreg.Name = "forstreg"
        Me.forstreg.Size = New System.Drawing.Size(258, 23)
        Me.forstreg.TabIndex = 7
        '
        'kobdato
        '
        Me.kobdato.CustomFormat = "dd-MM-yyyy"
        Me.kobdato.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.kobdato.Location = New System.Drawing.Point(286, 29)
        Me.kobdato.Name = "kobdato"
        Me.kobdato.Size = New System.Drawing.Size(254, 23)
        Me.kobdato.TabIndex = 1
        '
        'alertlastdate1
        '
        Me.alertlastdate1.CustomFormat = "dd-MM-yyyy"
        Me.alertlastdate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.alertlastdate1.Location = New System.Drawing.Point(293, 99)
        Me.alertlastdate1.Name = "alertlastdate1"
        Me.alertlastdate1.Size = New System.Drawing.Size(243, 23)
        Me.alertlastdate1.TabIndex = 4
        '
        'alertlastdate2
        '
        Me.alertlastdate2.CustomFormat = "dd-MM-yyyy"
        Me.alertlastdate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.alertlastdate2.Location = New System.Drawing.Point(293, 107)
        Me.alertlastdate2.Name = "alertlastdate2"
        Me.alertlastdate2.Size = New System.Drawing.Size(243, 23)
        Me.alertlastdate2.TabIndex = 9
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(551, 249)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(109, 34)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(551, 249)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(109, 34)
        Me.Button7.TabIndex = 22
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(551, 249)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(109, 34)
        Me.Button8.TabIndex = 21
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(551, 249)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(109, 34)
        Me.Button9.TabIndex = 20
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(551, 249)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(109, 34)
        Me.Button10.TabIndex = 22
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'stamform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(1014, 746)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ProgressBar4)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.KeyPreview = True
        Me.Name = "stamform"
        Me.Text = "stamform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.log_option.ResumeLayout(False)
        CType(Me.DataGridView_log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.rep_option.ResumeLayout(False)
        CType(Me.DataGridView_rep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.season_start_option.ResumeLayout(False)
        CType(Me.DataGridView_season_start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.season_slut_option.ResumeLayout(False)
        CType(Me.DataGridView_season_slut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mangler_option.ResumeLayout(False)
        CType(Me.DataGridView_mangler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tankning_option.ResumeLayout(False)
        CType(Me.DataGridView_tankning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.arrangement_option.ResumeLayout(False)
        CType(Me.DataGridView_arrangement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kontakt_option.ResumeLayout(False)
        CType(Me.DataGridView_kontakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.syn_option.ResumeLayout(False)
        CType(Me.DataGridView_syn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hist_option.ResumeLayout(False)
        CType(Me.DataGridView_historie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.alle_option.ResumeLayout(False)
        CType(Me.DataGridView_all, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
