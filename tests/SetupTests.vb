''' <summary>
''' First run, the Setup menu and the Help menu, through MainForm as the program starts it.
''' </summary>
Public Class SetupTests
    Inherits UiTest

    Private Function OpenSetup(ByVal main As MainForm) As setupform
        Raise(main, "SetupToolStripMenuItem_Click")
        ' The default instance is the one the menu handler shows.
        Return ClassicVehicleLogGUI.My.Forms.setupform
    End Function

    Private Sub Save(ByVal setup As setupform, ByVal language As String, ByVal name As String, ByVal key As String)
        setup.language.Text = language
        setup.licensename.Text = name
        setup.licensekey.Text = key
        ' command1 saves the three fields to setup.xxml.
        Raise(setup, "command1_Click")
        ' MainForm reloads when it is activated again.
        Raise(ClassicVehicleLogGUI.My.Forms.MainForm, "Form1_Activated")
    End Sub

    <Test>
    Public Sub FirstRunSetupWritesSetupAndMainFormShowsTheLicenceName()
        ' With no setup.xxml yet, opening MainForm shows the two-language first-run message and
        ' then the setup screen.
        Dim main As MainForm = Open(ClassicVehicleLogGUI.My.Forms.MainForm)
        Assert.AreEqual({"Der er ikke foretaget opsætning af systemet. Det skal du gøre nu" & Chr(13) & "SetUp has not been done yet. You will be guided into it now"}, Messages)
        Dim setup As setupform = ClassicVehicleLogGUI.My.Forms.setupform
        Assert.IsTrue(setup.Visible)

        Save(setup, "English", "Test Owner", "DEMO")
        Assert.IsTrue(setup.IsDisposed)
        ' Setup is kept as a Stam event: language, licence name, key and an empty WELCOME.
        StringAssert.Contains("<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><LANGUAGE>English</LANGUAGE><LICENSENAME>Test Owner</LICENSENAME><LICENSEKEY>DEMO</LICENSEKEY><WELCOME></WELCOME></EVENT>", ReadFile("setup.xxml"))
        Assert.AreEqual("Test Owner", main.Label6.Text)
        ' After the reload the button labels follow the chosen English.
        Assert.AreEqual("&Add", main.Command3.Text)
        Assert.AreEqual("Setup has been saved !", Messages.Last())

        ' Reopening setup reads the saved values back into its fields.
        setup = OpenSetup(main)
        Assert.AreEqual({"English", "Test Owner", "DEMO"}, {setup.language.Text, setup.licensename.Text, setup.licensekey.Text})
    End Sub

    <Test>
    Public Sub AKeyThatDoesNotFitTheNameLeavesAnIllegalCopy()
        WriteFile("MGA.xml", "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /></EVENT></ROOT>")
        Dim main As MainForm = StartMain()
        ' WRONG does not fit the name Test Owner, so the licence check fails.
        Save(OpenSetup(main), "English", "Test Owner", "WRONG")
        Assert.AreEqual(" Illegal copy ", main.Label6.Text)
        ' The key is replaced by ILLEGAL, which later adds refuse.
        Assert.AreEqual("ILLEGAL", MY_licenseKey)
        Assert.Contains("Dette er en illegal kopi/This is an illegal copy", Messages)

        main.File1.SelectedIndex = 0
        ' Under an illegal copy a double-click on a vehicle opens no vehicle screen.
        Raise(main, "File1_DoubleClick")
        Assert.IsFalse(Application.OpenForms.OfType(Of stamform).Any())
    End Sub

    <Test>
    Public Sub AboutShowsNameLineAndVersion()
        Raise(StartMain(), "OmToolStripMenuItem_Click")
        Dim about As omform = Application.OpenForms.OfType(Of omform).Single()
        Assert.AreEqual("ClassicVehicleLog", about.Label2.Text)
        Assert.AreEqual("An electronic logbook written by an enthusiast for enthusiasts", about.Label7.Text)
        ' The version line comes from the assembly version.
        Assert.AreEqual("Version " & ClassicVehicleLogGUI.My.Application.Info.Version.ToString(), about.Label1.Text)
    End Sub

    <Test>
    Public Sub HelpHandsTheHelpFileOfTheLanguageToNotepad()
        Dim main As MainForm = StartMain()
        ' Each array holds the command lines one click produced.
        Dim english As String() = StandInCalls(Sub() Raise(main, "VisDokToolStripMenuItem_Click"))
        ' MY_Language is read at the next click; no setup or restart is needed.
        MY_Language = "Dansk"
        Dim danish As String() = StandInCalls(Sub() Raise(main, "VisDokToolStripMenuItem_Click"))
        Assert.AreEqual({"notepad " & Folder & "/helpdok_En.txt"}, english)
        Assert.AreEqual({"notepad " & Folder & "/helpdok_Da.txt"}, danish)
        ' Both help files lie in the program folder and begin with the program's name in their
        ' language.
        StringAssert.StartsWith("ClassicVehicleLog", ReadFile("helpdok_En.txt"))
        StringAssert.StartsWith("KlassikerLog", ReadFile("helpdok_Da.txt"))
    End Sub

    <Test>
    Public Sub TheFutureShowsItsTwoMessagesInTheLanguageOfTheSetup()
        Dim main As MainForm = StartMain()
        ' Each click shows two messages, their language taken from MY_Language at that moment.
        Raise(main, "FutureToolStripMenuItem_Click")
        MY_Language = "Dansk"
        Raise(main, "FutureToolStripMenuItem_Click")
        Assert.AreEqual({"Currently I am considering to make :" & Chr(13) & "- Print functionality" & Chr(13) & "- Better help-functionality" & Chr(13) & "- Any input is gladly received",
                         "Search facilities will be coded very soon",
                         "Det overvejes pt at lave :" & Chr(13) & "- Print mulighed" & Chr(13) & "- Bedre hjælpe-funktion" & Chr(13) & "- Ethvert ønske modtages gerne og overvejes",
                         "Søgemuligheder komme snarest"}, Messages)
    End Sub

    <Test>
    Public Sub SystemRequirementsShowsItsMessageInTheLanguageOfTheSetup()
        Dim main As MainForm = StartMain()
        ' One message per click, its language again read at click time.
        Raise(main, "demandsToolStripMenuItem_Click")
        MY_Language = "Dansk"
        Raise(main, "demandsToolStripMenuItem_Click")
        Assert.AreEqual({"This system does not require many resources : " & Chr(13) & "Windows XP (it might work with older versions ??)" & Chr(13) & "Screen-resolution at least 1024*768",
                         "Systemet kræver ikke særlig mange resourcer : " & Chr(13) & "Windows XP (virker måske også på lavere versioner ??)" & Chr(13) & "Skærmopløsning mindst 1024*768"}, Messages)
    End Sub
End Class
