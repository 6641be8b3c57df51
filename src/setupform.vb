''' <summary>
''' Setup: language, licence name and key, and the picture of the main window, kept in the STAM
''' event of setup.xxml in the program folder. It stores what is typed; the key is checked by
''' MainForm alone.
''' </summary>
Public Class setupform

    ''' <summary>
    ''' The four boxes start from what setup.xxml holds now; if the file is missing or fails to
    ''' load, they keep their designer values and only the captions and tooltips below change.
    ''' </summary>
    Private Sub setupform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReleaseObjects()
        xmldoc = New MSXML2.DOMDocument()
        ' The setup file is read without resolving external entities or DTDs.
        xmldoc.resolveExternals = False
        If xmldoc.load(My.Application.Info.DirectoryPath + "\" + "setup.xxml") Then
            ' Each value is looked up by field name under the STAM event of the loaded document.
            language.Text = FindNodeText("/ROOT/EVENT", "STAM", "LANGUAGE", "?")
            licensename.Text = FindNodeText("/ROOT/EVENT", "STAM", "LICENSENAME", "?")
            licensekey.Text = FindNodeText("/ROOT/EVENT", "STAM", "LICENSEKEY", "?")
            welcome1.Text = FindNodeText("/ROOT/EVENT", "STAM", "WELCOME", "?")
        End If

        ' Captions follow MY_Language, the language already in use, not the value just loaded into
        ' the language box.
        If Mid(MY_Language, 1, 2) = "Da" Then
            ToolTip1.SetToolTip(Label1, "Vælg sproget for alle skærmbilleder")
            ' Each input box copies its label's tooltip, so the label's tooltip must be set first
            ' for GetToolTip to return it.
            ToolTip1.SetToolTip(language, ToolTip1.GetToolTip(Label1))
            ToolTip1.SetToolTip(Label2, "Her indtastes navnet, som licensen er udstedt til")
            ToolTip1.SetToolTip(licensename, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label3, "Her indtastes licensnøglen. DEMO kan bruges for at afprøve programmet")
            ToolTip1.SetToolTip(licensekey, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label4, "Her indtastes filnavnet på billedet til hovedskærmen. Et navn uden sti søges i programmets mappe")
            ToolTip1.SetToolTip(welcome1, ToolTip1.GetToolTip(Label4))
            ToolTip1.SetToolTip(Button2, "Klik her for at navigere til det rette billede")
            ToolTip1.SetToolTip(command1, "Klik her for at gemme opsætningen")
            ToolTip1.SetToolTip(command2, "Klik her for at lukke uden at gemme")
            Me.Text = "Opsætning"
            Label10.Text = "Opsætning"
            Label1.Text = "Sprog :"
            Label2.Text = "Licensnavn :"
            Label3.Text = "Licensnøgle :"
            Label4.Text = "Billede på hovedskærmen :"
            Button2.Text = "Gennemse"
            command1.Text = "&Gem"
            command2.Text = "&Luk"
        Else
            ToolTip1.SetToolTip(Label1, "Pick the language of all panels")
            ToolTip1.SetToolTip(language, ToolTip1.GetToolTip(Label1))
            ToolTip1.SetToolTip(Label2, "Here you type in the name the license is issued to")
            ToolTip1.SetToolTip(licensename, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label3, "Here you type in the licensekey. You can use DEMO to verify the program")
            ToolTip1.SetToolTip(licensekey, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label4, "Here you type in the file-name of the picture for the main panel. A name without a path is looked up in the program folder")
            ToolTip1.SetToolTip(welcome1, ToolTip1.GetToolTip(Label4))
            ToolTip1.SetToolTip(Button2, "Click to navigate to a picture")
            ToolTip1.SetToolTip(command1, "Click here to save the setup")
            ToolTip1.SetToolTip(command2, "Click here to close without saving")
            Me.Text = "Setup"
            Label10.Text = "Setup"
            Label1.Text = "Language :"
            Label2.Text = "License name :"
            Label3.Text = "License key :"
            Label4.Text = "Picture on the main panel :"
            Button2.Text = "Browse"
            command1.Text = "&Save"
            command2.Text = "&Close"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Mid(MY_Language, 1, 2) = "Da" Then
            ' The filter has two entries, pictures then all files, so the picture types are
            ' offered first.
            OpenFileDialog1.Filter = "billeder|*.gif;*.jpg;*.bmp;*.tif" & "|Alle filer|*.*"
        Else
            OpenFileDialog1.Filter = "pictures|*.gif;*.jpg;*.bmp;*.tif" & "|All files|*.*"
        End If
        ' Cancelling the dialog leaves the picture name as it was.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The name is stored exactly as the dialog returns it, a full path.
        welcome1.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Writes the four values into setup.xxml, making the file first as MainForm makes a vehicle
    ''' file, then has MainForm reload language, picture and licence when it is activated again.
    ''' </summary>
    Private Sub command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command1.Click
        ' setup.xxml always lives in the program folder, so saving needs write access there.
        Dim setupfile As String = My.Application.Info.DirectoryPath + "\" + "setup.xxml"
        ReleaseObjects()
        xmldoc = New MSXML2.DOMDocument()
        xmldoc.resolveExternals = False
        ' An existing file that does not parse is treated like a missing one, so the fresh
        ' document replaces it at the save below.
        If Not xmldoc.load(setupfile) Then
            xmldoc.loadXML("<?xml version='1.0'?><ROOT></ROOT>")
            insertnewnode("EVENT", "EVENTTYPE", "EVENTID", "STAM", "STAMP", "STAM")
        End If
        InsertNewSub("/ROOT/EVENT", "STAM", "LANGUAGE", "", "", language.Text)
        InsertNewSub("/ROOT/EVENT", "STAM", "LICENSENAME", "", "", licensename.Text)
        InsertNewSub("/ROOT/EVENT", "STAM", "LICENSEKEY", "", "", licensekey.Text)
        InsertNewSub("/ROOT/EVENT", "STAM", "WELCOME", "", "", welcome1.Text)
        ' The four values reach disk together in this single save; until it runs, the file on disk
        ' is unchanged.
        xmldoc.save(setupfile)

        ' The message follows the language just typed, not MY_Language. Typing "Danish" gives the
        ' Danish message even while the program runs in English.
        If Mid(language.Text, 1, 2) = "Da" Then
            MsgBox("Opsætningen er nu gemt !")
        Else
            MsgBox("Setup has been saved !")
        End If
        ' Set before Close so the flag is already in place when focus returns to the main window.
        main_panel_control = "X"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing; edits in the boxes are dropped and setup.xxml is left as it was.
    ''' </summary>
    Private Sub command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command2.Click
        Me.Close()
    End Sub

End Class
