' Runs the start window of a vehicle logbook that keeps each vehicle in its own XML file in the
' program folder. On load it lists those files and reads a setup XML file for the language, the
' welcome picture, and the license name and key. It then sets every caption and tooltip in Danish
' or English, and marks the copy illegal when the key does not match a checksum of the license
' name. The shared xmldoc and odoc documents are released through ReleaseObjects and replaced
' before each load, so every handler starts from a fresh document. Single-clicking a vehicle shows
' its picture, double-clicking opens it in stamform unless the copy is marked illegal, and the Add
' button creates a new vehicle file.
Imports System.Data.OleDb
Imports System.IO
Public Class MainForm

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub


    ''' <summary>
    ''' Activated fires every time the window regains focus. Resetting main_panel_control before
    ''' calling Form1_Load means the list rebuild and setup reread happen once for each "X", not on
    ''' every activation.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If main_panel_control = "X" Then
            main_panel_control = "0"
            Form1_Load(Me, New System.EventArgs())
        End If

    End Sub

    Private Sub Form1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim setupfile As String
        Dim filename As String
        Dim answer As String
        Dim licensekey As Double
        Dim MYlicensekey As Double
        Dim wow As String

        max_urls = 500
        File1.Items.Clear()

        ' Dir$ with a pattern returns the first matching name without its folder, and each Dir$()
        ' call with no argument returns the next one, ending with an empty string. A folder with
        ' no XML files leaves the list empty.
        filename = Dir$(My.Application.Info.DirectoryPath + "\" + "*.xml")
        Do Until Len(filename) = 0
            Me.File1.Items.Add(filename)
            filename = Dir$()
        Loop

        File1.Refresh()

        ' Check for setup !

        setupfile = My.Application.Info.DirectoryPath + "\" + "setup.xxml"

        Dim welcome As String
        Dim picfile As String

        ' The earlier document is released before xmldoc is replaced. With resolveExternals off,
        ' the load does not fetch external references named in the file.
        ReleaseObjects()
        xmldoc = New MSXML2.DOMDocument()
        xmldoc.resolveExternals = False

        ' wow stays "Y" only while the setup file loads and its language starts with "Da" or "En".
        ' It gates the illegal-copy messages at the end, so they do not pile on top of the setup
        ' prompts.
        wow = "Y"

        If xmldoc.load(setupfile) Then

            MY_Language = FindNodeText("/ROOT/EVENT", "STAM", "LANGUAGE", "?")
            welcome = FindNodeText("/ROOT/EVENT", "STAM", "WELCOME", "?")

            Label6.Text = (FindNodeText("/ROOT/EVENT", "STAM", "LICENSENAME", "?"))
            MY_licensename = Label6.Text

            ' Val reads only the leading number of the key text, so words such as "DEMO" or "BETA"
            ' give 0 and fail the checksum below. MY_licenseKey keeps the upper-cased text for the
            ' word checks that follow.
            MYlicensekey = Val(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?"))
            MY_licenseKey = UCase(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?"))

            ' A WELCOME value with no path separator (a backslash on Windows) is taken as relative to
            ' the program folder. For example, "car.jpg" becomes the program folder plus "\car.jpg".
            If InStr(welcome, IO.Path.DirectorySeparatorChar) = 0 Then
                picfile = My.Application.Info.DirectoryPath + IO.Path.DirectorySeparatorChar + welcome
            Else
                picfile = welcome
            End If

            ' MyFile comes back empty when the picture file is not there, and that leads to the
            ' branch that clears the picture box.
            MyFile = Dir$(picfile)

            ' The handler stays in force for the rest of this Sub. A failing picture load leaves
            ' the box blank and goes on to the language check.
            On Error GoTo nopicfile

            If MyFile <> "" Then
                ' Image.FromFile keeps the picture file open while the image is shown, so the
                ' picture shown before is released first.
                If (PictureBox1.Image IsNot Nothing) Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
                PictureBox1.Image = Image.FromFile(picfile)

            Else
                ' Nolonger exists
                If (PictureBox1.Image IsNot Nothing) Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If
            End If
nopicfile:

            If MyFile <> "" Then

            Else

            End If

            ' Only languages whose first two characters are exactly "Da" or "En" pass. Any other
            ' value, including an empty LANGUAGE node, clears wow and offers to open the setup
            ' form.
            If Mid(MY_Language, 1, 2) <> "Da" And Mid(MY_Language, 1, 2) <> "En" Then
                wow = "N"
                answer = MsgBox("Du mangler at sætte sproget under menuen 'Opsætning' Det skal du gøre nu !" + Chr(13) + Chr(13) + "You have to set the language in 'SETUP' !. You will be guided into it now", MsgBoxStyle.YesNo)
                If answer = MsgBoxResult.Yes Then
                    setupform.Show()
                End If

            End If

        Else
            ' Without a loaded setup file, MY_Language keeps whatever value it had before, and
            ' Form1_Shown is the handler that asks for setup.
            wow = "N"


        End If

        ' Set headlines and more

        If Mid(UCase(MY_Language), 1, 2) = "DA" Then
            Me.ToolTip1.SetToolTip(Me.Label1, "Her kan et nyt køretøj oprettes. Indtast navn på køretøjet")
            Me.ToolTip1.SetToolTip(Me.Text1, Me.ToolTip1.GetToolTip(Me.Label1))
            Me.ToolTip1.SetToolTip(Me.Label4, "Vælg et exsisterende køretøj ved at klikke på det i listen")
            Me.ToolTip1.SetToolTip(Me.File1, Me.ToolTip1.GetToolTip(Me.Label4))
            Me.ToolTip1.SetToolTip(Me.Command3, "Klik her for at tilføje et nyt køretøj med navnet fra feltet ovenfor")
            Me.ToolTip1.SetToolTip(Me.Label3, "Henvendelse til denne email-adresse ved spørgsmål, kommentarer eller ønsker")
            Me.ToolTip1.SetToolTip(Me.udigen, "Klik her for at forlade systemet.")
            Me.ToolTip1.SetToolTip(Me.Label5, "Her er licensoplysninger fra setup-vinduet")
            Me.ToolTip1.SetToolTip(Me.Label6, Me.ToolTip1.GetToolTip(Me.Label5))
            Me.Label1.Text = "Eller du kan oprette et nyt køretøj ved at indtaste et navn og klikke på Opret-knappen :"
            Me.Label4.Text = "Du kan enten vælge et eksisterende køretøj ved at dobbelt-klikke på det i listen. Enkelt-klik vil vise det billede, der er lagt ind på de enkelte køretøjer:"
            Me.Label3.Text = "Skrevet af Ole Jensen 2006" + Chr(13) + "E-mail : ole.jensen@carlog.example   "
            Me.Label2.Text = "KlassikerLog"
            Me.Label7.Text = "En elektronisk kørebog designet til klassiske køretøjer ."
            Me.Label5.Text = "Denne kopi er licenceret til :"
            Me.Command3.Text = "&Opret"
            Me.udigen.Text = "&Afslut"
            HelpToolStripMenuItem.Text = "&Hjælp"
            ExitToolStripMenuItem.Text = "&Afslut"
            SetupToolStripMenuItem.Text = "&Opsætning"
            VisDokToolStripMenuItem.Text = "&Vis hjælp"
            OmToolStripMenuItem.Text = "&Om programmet"
            FutureToolStripMenuItem.Text = "Om fremtiden"
            demandsToolStripMenuItem.Text = "&Systemkrav"

        Else
            Me.ToolTip1.SetToolTip(Me.Label1, "Here you can create a file to contain information about a new vehicle. Type in the name of the vehicle")
            Me.ToolTip1.SetToolTip(Me.Text1, Me.ToolTip1.GetToolTip(Me.Label1))
            Me.ToolTip1.SetToolTip(Me.Label4, "Pick an existing vehicle by double-clicking it in the list.")
            Me.ToolTip1.SetToolTip(Me.File1, Me.ToolTip1.GetToolTip(Me.Label4))
            Me.ToolTip1.SetToolTip(Me.Command3, "Click here to add a new vehicle with the name from the field above")
            Me.ToolTip1.SetToolTip(Me.Label3, "Contact this address with questions, comments or wishes")
            Me.ToolTip1.SetToolTip(Me.udigen, "Click here to exit the system.")
            Me.ToolTip1.SetToolTip(Me.Label5, "Here is the licensinformation from the setup-panel")
            Me.ToolTip1.SetToolTip(Me.Label6, Me.ToolTip1.GetToolTip(Me.Label5))
            Me.Label1.Text = "Or you can add a new vehicle by typing in the desired name and clicking on the ADD-button :"
            Me.Label4.Text = "You can choose an existing vehicle by double-clicking in the list. Single-click will display the picture added under the vehicles."
            Me.Command3.Text = "&Add"
            Me.udigen.Text = "&Exit program"
            Me.Label3.Text = "Written by Ole Jensen 2006" + Chr(13) + "E-mail : ole.jensen@carlog.example   "
            Me.Label2.Text = "ClassicVehicleLog"
            Me.Label7.Text = "An electronic logbook written by an enthusiast for enthusiasts"
            Me.Label5.Text = "This program is licensed to :"
            HelpToolStripMenuItem.Text = "Help"
            ExitToolStripMenuItem.Text = "&Exit program"
            SetupToolStripMenuItem.Text = "&Setup"
            VisDokToolStripMenuItem.Text = "Sho&w helptext"
            OmToolStripMenuItem.Text = "&About ClassicCarLog"
            FutureToolStripMenuItem.Text = "The future"
            demandsToolStripMenuItem.Text = "System &Requirements"

        End If

        ' The expected key is twice the sum of the character codes of the license name. For
        ' example, the name "AB" gives 65 + 66 = 131, so the key must read 262.
        licensekey = 0
        For n = 1 To Len(Label6.Text)
            licensekey = licensekey + Asc(Mid(Label6.Text, n, 1))

        Next n

        ' An empty name is refused on its own, because its sum of 0, doubled, would otherwise
        ' match a key of 0 or any non-numeric key.
        If MYlicensekey <> licensekey * 2 Or Len(Label6.Text) = 0 Then
            ' Illegal copy
            Label6.Text = " Illegal copy "
            MY_licenseKey = "ILLEGAL"

        End If

        ' BETA and DEMO keys undo the illegal mark: the label shows the license name again and
        ' MY_licenseKey takes the word. A BETA copy can still be marked illegal again below.
        If UCase(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?")) = "BETA" Or UCase(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?")) = "DEMO" Then
            Label6.Text = MY_licensename
            MY_licenseKey = UCase(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?"))

        End If

        ' With the key KALKULE, the expected numeric key for the current license name is shown in
        ' a message box.
        If UCase(FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?")) = "KALKULE" Then
            MsgBox(licensekey * 2)

        End If


        ' A key that reads 4711 writes the expected key into the label. Because this runs after
        ' the checks, the label no longer holds " Illegal copy ", so the warnings below and the
        ' block in File1_DoubleClick do not apply.
        If MYlicensekey = 4711 Then
            Label6.Text = licensekey * 2

        End If

        If MY_licenseKey = "BETA" Then
            ' The string is built from characters 7 to 10, 4 to 5 and 1 to 2 of the current
            ' date-time text. It holds year, month and day digits only when that text is laid out
            ' day, month, year.
            If Mid(Now, 7, 4) & Mid(Now, 4, 2) & Mid(Now, 1, 2) > 20070801 Then
                MsgBox("Beta-test er udløbet/Beta-testing has expired")
                Label6.Text = " Illegal copy "

            End If

        End If

        ' The exact text " Illegal copy ", spaces included, is the marker File1_DoubleClick tests,
        ' so changing it here needs the same change there. The four messages appear only while wow
        ' is "Y".
        If Label6.Text = " Illegal copy " And wow = "Y" Then

            MsgBox("Dette er en illegal kopi/This is an illegal copy")
            MsgBox("Du kan gå ind i opsætning og sætte licensnøgle/You can enter SETUP to type in licensekey")
            MsgBox("Al anden funktionalitet er blokeret/All other functionality is disabled")
            MsgBox("Husk at du kan indtaste DEMO som licensnøgle for at afprøve programmet/Remember you can use licensekey DEMO to verify")

        End If
        Me.Refresh()

    End Sub


    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub


    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        ' User wishes to add new vehicle


        Text1.Text = UCase(Text1.Text)
        ' The trimmed name is only used to reject a blank name. The file name below is built from
        ' Text1.Text, which is already upper-cased.
        If LTrim(RTrim(Me.Text1.Text)) = "" Then

            ' Text1 has just been upper-cased, so the name stored on disk is always in capitals.
            If Mid(UCase(MY_Language), 1, 2) = "DA" Then
                MsgBox("Indtast navnet for det nye køretøj")
            Else
                MsgBox("Type in the name of the new vehicle")
            End If

            Text1.Focus()
            Exit Sub

        End If

        ' Setup filename

        XMLOUTPATH = My.Application.Info.DirectoryPath + "\" + Text1.Text + ".xml"

        ' Check if it already exists
        ReleaseObjects()
        ' XMLOUTPATH now holds the folder plus the name plus ".xml", so "mg tc" gives "MG TC.xml".
        ' odoc is loaded here only to test that path.
        odoc = New MSXML2.DOMDocument()
        ' A file that is there but does not load counts as existing too, so it is not overwritten.
        If odoc.load(XMLOUTPATH) Or Dir$(XMLOUTPATH) <> "" Then

            ' vehicle aleady exists

            If Mid(UCase(MY_Language), 1, 2) = "DA" Then

                MsgBox("Køretøj eksisterer allerede- kan ikke oprettes")

            Else
                MsgBox("Vehicle exists - You can not add it !!")
            End If

            Text1.Focus()
            Exit Sub

        Else

            ReleaseObjects()
            ' The new vehicle starts as a bare ROOT element, and insertnewnode then adds the EVENT
            ' entry with the STAM values before the document is saved.
            xmldoc = CreateObject("MSXML2.DOMDocument.3.0")

            xmldoc.loadXML("<?xml version='1.0'?><ROOT></ROOT>")

            insertnewnode("EVENT", "EVENTTYPE", "EVENTID", "STAM", "STAMP", "STAM")

            'Save the file
            xmldoc.save(XMLOUTPATH)

            ' Refresh the listbox

            File1.Items.Add(Text1.Text + ".xml")
            ' The list is extended directly instead of rescanning the folder, and Text1 is cleared
            ' only after its name has gone into the list.
            Text1.Text = ""
            File1.Refresh()

            ' This message uses an exact "Da" match, unlike the upper-cased tests earlier in this
            ' handler.
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Køretøj er nu oprettet !" + Chr(13) + "For at starte med at arbejde på det, skal du dobbeltklikke på det i listen foroven !")
            Else
                MsgBox("Vehicle has been added !" + Chr(13) + "To start working at it, double-click at it in the list above !")
            End If

        End If

    End Sub

    Private Sub MainForm_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown

    End Sub

    ''' <summary>
    ''' Shown runs once, after the first Load. A setup file that fails to load opens setupform,
    ''' which covers the case where Form1_Load only set wow to "N".
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Check if setup has been done

        Dim setupfile As String


        setupfile = My.Application.Info.DirectoryPath + "\" + "setup.xxml"
        ReleaseObjects()
        xmldoc = New MSXML2.DOMDocument()
        xmldoc.resolveExternals = False

        If xmldoc.load(setupfile) Then

        Else
            MsgBox("Der er ikke foretaget opsætning af systemet. Det skal du gøre nu" & Chr(13) & "SetUp has not been done yet. You will be guided into it now")
            setupform.Show()


        End If

    End Sub



    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' End stops the whole program at once, without the forms' normal closing events.
    ''' </summary>
    Private Sub udigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udigen.Click
        End
    End Sub


    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        setupform.Show()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The menu's Exit reuses the button handler, so both ways out behave the same.
        udigen_Click(udigen, New System.EventArgs())

    End Sub

    Private Sub demandsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles demandsToolStripMenuItem.Click
        ' An exact "Da" match picks the Danish text; every other language gets English.
        If Mid(MY_Language, 1, 2) = "Da" Then
            MsgBox("Systemet kræver ikke særlig mange resourcer : " + Chr(13) + "Windows XP (virker måske også på lavere versioner ??)" + Chr(13) + "Skærmopløsning mindst 1024*768")
        Else
            MsgBox("This system does not require many resources : " + Chr(13) + "Windows XP (it might work with older versions ??)" + Chr(13) + "Screen-resolution at least 1024*768")
        End If

    End Sub

    Private Sub File1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles File1.Click
        Dim welcome As String
        Dim xmlpath As String

        ' Only the selected file is read here; it goes into xmldoc, and odoc and XMLOUTPATH are
        ' left alone, so a single click never prepares stamform.
        xmlpath = My.Application.Info.DirectoryPath + "\" & File1.SelectedItem
        ReleaseObjects()
        xmldoc = New MSXML2.DOMDocument()
        xmldoc.resolveExternals = False
        If xmldoc.load(xmlpath) Then
            VehichleName = Me.File1.SelectedItem
            ' VehichleNameX drops the last four characters, the ".xml" extension, so "MG TC.xml"
            ' gives "MG TC".
            VehichleNameX = Mid(VehichleName, 1, Len(VehichleName) - 4)
            MyFile = ""

            welcome = FindNodeText("/ROOT/EVENT", "STAM", "WELCOME", "?")

            ' A WELCOME value with no path separator is taken as relative to the program folder.
            ' An empty value stays empty, so MyFile stays "" and the picture box is cleared.
            If InStr(welcome, IO.Path.DirectorySeparatorChar) = 0 And Len(welcome) > 0 Then
                welcome = My.Application.Info.DirectoryPath + IO.Path.DirectorySeparatorChar + welcome
            End If


            If LTrim(RTrim(welcome)) <> "" Then
                MyFile = Dir$(welcome)
            End If

            ' From here on, any error jumps to nopicfile, which only repaints the box, leaving it
            ' blank when the failure came after the old picture was released.
            On Error GoTo nopicfile

            If MyFile <> "" Then
                ' The picture shown before is released first, so one that fails to load leaves the
                ' box blank.
                If (PictureBox1.Image IsNot Nothing) Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
                PictureBox1.Image = Image.FromFile(welcome)
            Else
                If (PictureBox1.Image IsNot Nothing) Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If

            End If

            ' This Exit Sub keeps the normal path from falling into the label, so the repaint
            ' below runs only after an error.
            Exit Sub

nopicfile:


            PictureBox1.Refresh()
        Else
            If Mid(UCase(MY_Language), 1, 2) = "DA" Then
                MsgBox("Ukendt køretøj")
            Else
                MsgBox("Unknown vehicle")
            End If

        End If

    End Sub

    Private Sub File1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles File1.DoubleClick

        ' A copy marked illegal makes the double-click do nothing, with no message.
        If Label6.Text <> " Illegal copy " Then
            XMLOUTPATH = My.Application.Info.DirectoryPath + "\" & File1.SelectedItem
            ReleaseObjects()
            odoc = New MSXML2.DOMDocument()
            odoc.resolveExternals = False
            ' On success, XMLOUTPATH, odoc and VehichleName are all set for the selected vehicle
            ' before stamform is shown.
            If odoc.load(XMLOUTPATH) Then
                VehichleName = Me.File1.SelectedItem
                stamform.Show()

            Else
                If Mid(UCase(MY_Language), 1, 2) = "DA" Then
                    MsgBox("Ukendt køretøj")
                Else
                    MsgBox("Unknown vehicle")
                End If

            End If

        End If
    End Sub

    Private Sub File1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles File1.DragEnter

    End Sub



    Private Sub File1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles File1.MouseClick

    End Sub

    Private Sub File1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles File1.MouseDown

    End Sub

    Private Sub File1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1.SelectedIndexChanged

    End Sub

    Private Sub MainForm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub OmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OmToolStripMenuItem.Click
        ' omform opens without waiting, so this window stays usable while it is shown.
        omform.Show()

    End Sub

    Private Sub FutureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FutureToolStripMenuItem.Click
        ' An exact "Da" match picks the Danish messages, shown as two boxes one after the other.
        If Mid(MY_Language, 1, 2) = "Da" Then
            MsgBox("Det overvejes pt at lave :" + Chr(13) + "- Print mulighed" + Chr(13) + "- Bedre hjælpe-funktion" + Chr(13) + "- Ethvert ønske modtages gerne og overvejes")
            MsgBox("Søgemuligheder komme snarest")
        Else
            MsgBox("Currently I am considering to make :" + Chr(13) + "- Print functionality" + Chr(13) + "- Better help-functionality" + Chr(13) + "- Any input is gladly received")
            MsgBox("Search facilities will be coded very soon")
        End If

    End Sub

    Private Sub VisDokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisDokToolStripMenuItem.Click
        Dim myApp As String

        ' The first two characters of the language choose the help file, so "English" gives
        ' helpdok_En.txt in the program folder. Notepad receives that path as its argument.
        myApp = "notepad " + My.Application.Info.DirectoryPath + "\" + "helpdok_" + Mid(MY_Language, 1, 2) + ".txt"

        Shell(myApp, AppWinStyle.NormalFocus)

    End Sub

End Class
