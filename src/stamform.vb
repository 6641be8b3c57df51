' Declares the control fields, data tables and flags of a Windows Forms window, with a constructor
' that builds the controls through InitializeComponent and a Dispose that releases the components
' container before the base form cleans up. The controls include two parallel groups of alert text
' boxes (what, months, mileage, last mileage), each with its own last-date picker, plus progress
' bars, radio buttons, buttons and labels. Each DataTable starts empty under a fixed name, next to
' integer and string flags with fixed starting values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class stamform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles on these fields attach automatically, and
    ''' re-attach whenever a field is given a new control; Friend makes every control reachable from
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents weigth2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents alertwhat1 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents alertlastmilage1 As System.Windows.Forms.TextBox
    Friend WithEvents alertmilage1 As System.Windows.Forms.TextBox
    Friend WithEvents alertmonths1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents alertlastmilage2 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents alertmonths2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents alertmilage2 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents alertwhat2 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents forstreg As System.Windows.Forms.DateTimePicker
    Friend WithEvents kobdato As System.Windows.Forms.DateTimePicker
    Friend WithEvents alertlastdate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents alertlastdate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button

    ''' <summary>
    ''' Held as a one-letter string rather than a Boolean, so it starts at "N" and can hold any
    ''' other text code assigns.
    ''' </summary>
    Dim key_pressed As String = "N"
    ''' <summary>
    ''' These initialisers run after the base Form constructor and before InitializeComponent, so
    ''' every table exists before any control is created. Each string becomes the table's TableName,
    ''' and anything that finds a table by name must use it exactly as written here, such as
    ''' "Tankning" for dt_tankning.
    ''' </summary>
    Dim dt_all As New DataTable("All")
    Dim dt_rep As New DataTable("Rep")
    Dim dt_season_start As New DataTable("Season_start")
    Dim dt_season_slut As New DataTable("Season_slut")
    Dim dt_mangler As New DataTable("Mangler")
    ''' <summary>
    ''' Has no initialiser, so it starts at 0, as do the other is_there_ counters.
    ''' </summary>
    Dim is_there_mangler As Integer
    Dim dt_tankning As New DataTable("Tankning")
    Dim dt_arrangement As New DataTable("Arrangement")
    Dim dt_kontakt As New DataTable("Kontakt")
    Dim is_there_kontakt As Integer
    Dim dt_syn As New DataTable("Syn")
    Dim dt_historie As New DataTable("Historie")
    Dim is_there_historie As Integer
    Dim dt_log As New DataTable("Log")
    ''' <summary>
    ''' Starts at "N" for every new form instance, so one instance's errors never carry over to
    ''' another.
    ''' </summary>
    Dim error_flag As String = "N"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the finalizer calls this, and managed components must not be
        ' touched then; AndAlso skips the call when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
