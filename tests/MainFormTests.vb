''' <summary>
''' Checks MainForm through its event handlers, working on the vehicle files in the program folder.
''' At start it lists each vehicle file and shows the licence name and picture from setup. Command3
''' turns a typed name into an upper-case vehicle file holding a Stam event, and refuses a blank or
''' existing name. MainFormClickTests, also here, check what a click on a file does. It shows the
''' vehicle's WELCOME picture, found by bare name in the program folder or by full path elsewhere;
''' it clears the picture when that file is gone, and it reports a file that is not a vehicle.
''' </summary>
Public Class MainFormTests
    Inherits UiTest

    <Test>
    Public Sub StartListsTheVehiclesAndShowsTheLicenceName()
        WriteFile("MGA.xml", "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /></EVENT></ROOT>")
        Dim main As MainForm = StartMain()
        CollectionAssert.AreEquivalent({"MGA.xml"}, main.File1.Items)
        Assert.AreEqual("Test Owner", main.Label6.Text)
        Assert.AreEqual("DEMO", MY_licenseKey)
        Assert.IsEmpty(Messages)
    End Sub

    <Test>
    Public Sub AddWritesTheVehicleFileWithItsStamEventAndListsIt()
        Dim main As MainForm = StartMain()
        ' Typed as mga, stored as MGA.xml.
        main.Text1.Text = "mga"
        Raise(main, "Command3_Click")
        StringAssert.Contains("<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /></EVENT>", ReadFile("MGA.xml"))
        CollectionAssert.Contains(main.File1.Items, "MGA.xml")
        ' The name field is emptied after the add.
        Assert.AreEqual("", main.Text1.Text)
    End Sub

    <Test>
    Public Sub AddRefusesABlankNameAndAnExistingVehicle()
        WriteFile("MGA.xml", "<ROOT />")
        Dim main As MainForm = StartMain()
        ' Spaces alone count as a blank name.
        main.Text1.Text = "  "
        Raise(main, "Command3_Click")
        main.Text1.Text = "MGA"
        Raise(main, "Command3_Click")
        Assert.AreEqual({"Type in the name of the new vehicle", "Vehicle exists - You can not add it !!"}, Messages)
        Assert.AreEqual("<ROOT />", ReadFile("MGA.xml"))
        ' No second file and no second list entry appear.
        Assert.AreEqual(1, IO.Directory.GetFiles(Folder, "*.xml").Length)
        Assert.AreEqual(1, main.File1.Items.Count)
    End Sub
End Class

Public Class MainFormClickTests
    Inherits UiTest

    <Test>
    Public Sub AClickOnAVehicleWhosePictureIsGoneClearsThePicture()
        WriteFile("MGA.xml", "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><WELCOME>gone.jpg</WELCOME></EVENT></ROOT>")
        Dim main As MainForm = StartMain()
        ' A preset image makes the clearing visible.
        main.PictureBox1.Image = New Drawing.Bitmap(4, 4)
        main.File1.SelectedItem = "MGA.xml"
        Raise(main, "File1_Click")
        Assert.IsNull(main.PictureBox1.Image)
        ' VehichleNameX holds the file name without .xml.
        Assert.AreEqual("MGA", VehichleNameX)
    End Sub

    <Test>
    Public Sub StartShowsTheSetupsPictureGivenByANameInTheProgramFolder()
        WritePicture(IO.Path.Combine(Folder, "start.jpg"), 40, 30)
        Dim main As MainForm = StartMain(welcome:="start.jpg")
        Assert.AreEqual(New Drawing.Size(40, 30), main.PictureBox1.Image.Size)
    End Sub

    <Test>
    Public Sub AClickShowsAVehiclesPictureGivenByAFullPathOutsideTheProgramFolder()
        ' A full path outside the program folder is used as given.
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath(), "mga-click.jpg")
        WritePicture(picture, 32, 24)
        WriteFile("MGA.xml", "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><WELCOME>" & picture & "</WELCOME></EVENT></ROOT>")
        Dim main As MainForm = StartMain()
        main.File1.SelectedItem = "MGA.xml"
        Raise(main, "File1_Click")
        Assert.AreEqual(New Drawing.Size(32, 24), main.PictureBox1.Image.Size)
    End Sub

    <Test>
    Public Sub AClickOnAFileThatIsNotAVehicleSaysUnknownVehicle()
        ' A file whose text is not XML.
        WriteFile("NOTES.xml", "shopping list")
        Dim main As MainForm = StartMain()
        main.File1.SelectedItem = "NOTES.xml"
        Raise(main, "File1_Click")
        Assert.AreEqual({"Unknown vehicle"}, Messages)
    End Sub
End Class
