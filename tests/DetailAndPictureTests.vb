''' <summary>
''' Detail lines and pictures of an event, opened from the event and vehicle screens.
''' </summary>
Public Class DetailAndPictureTests
    Inherits UiTest

    ''' <summary>
    ''' Pads is the end of the event after its price: empty QUANTITY and MILAGE_START, then one
    ''' detail line whose five elements all end in _1. Tests that add a line expect the next one to
    ''' take the suffix _2, placed right after DETAIL_PRICE_1.
    ''' </summary>
    Private Const Pads As String = "<QUANTITY></QUANTITY><MILAGE_START></MILAGE_START><DETAIL_LINES><DETAIL_TEXT_1>Pads</DETAIL_TEXT_1><DETAIL_PARTNMB_1>P-1</DETAIL_PARTNMB_1>" &
        "<DETAIL_SUPP_1>Moss</DETAIL_SUPP_1><DETAIL_NMB_1>4</DETAIL_NMB_1><DETAIL_PRICE_1>120</DETAIL_PRICE_1></DETAIL_LINES>"

    ''' <summary>The detail lines of the repair, from its event screen in edit mode.</summary>
    Private Function OpenDetails() As DetailForm
        ' Builds a vehicle file with one REPAIR event that carries Pads, selects that event in the
        ' repair grid, opens its event screen and raises command6_click there. Single fails the
        ' test unless exactly one DetailForm is open.
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("REPAIR", "01-06-2021", "42000", "Brakes", "250", Pads))
        ClickRow(vehicle, vehicle.DataGridView_rep, 0)
        Raise(OpenEvent(vehicle, "ToolStripMenuItem1_Click"), "command6_click")
        Return Application.OpenForms.OfType(Of DetailForm).Single()
    End Function

    ''' <summary>
    ''' Part number and supplier are always B-7 and Moss, so the tests change only text, quantity
    ''' and price.
    ''' </summary>
    Private Sub Fill(ByVal details As DetailForm, ByVal text As String, ByVal quantity As String, ByVal price As String)
        details.det_text.Text = text
        details.det_vnr.Text = "B-7"
        details.det_lev.Text = "Moss"
        details.det_antal.Text = quantity
        details.det_pris.Text = price
    End Sub

    ''' <summary>The picture screen of the log event, from the vehicle screen's grid menu.</summary>
    Private Function OpenPictures() As urlform
        ' The LOG event starts with one picture in URLPATH1 and is chosen from the log grid, not
        ' the repair grid.
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100", "<URLPATH1>car.jpg</URLPATH1>"))
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        Raise(vehicle, "ToolStripMenuItem4_Click")
        Return Application.OpenForms.OfType(Of urlform).Single()
    End Function

    <Test>
    Public Sub AddWritesTheFiveElementsOfTheNextLineAndListsIt()
        Dim details As DetailForm = OpenDetails()
        Assert.AreEqual({"Pads   ¤1"}, details.list2.Items)
        Fill(details, "Brake fluid", "1", "45")
        Raise(details, "command5_Click")
        Assert.AreEqual({"Detail-line has been added"}, Messages)
        ' The added line goes after the last existing one inside DETAIL_LINES, with its elements
        ' in the order text, part number, supplier, quantity, price.
        StringAssert.Contains("<DETAIL_PRICE_1>120</DETAIL_PRICE_1><DETAIL_TEXT_2>Brake fluid</DETAIL_TEXT_2><DETAIL_PARTNMB_2>B-7</DETAIL_PARTNMB_2>" &
                              "<DETAIL_SUPP_2>Moss</DETAIL_SUPP_2><DETAIL_NMB_2>1</DETAIL_NMB_2><DETAIL_PRICE_2>45</DETAIL_PRICE_2></DETAIL_LINES>", ReadFile("MGA.xml"))
        Assert.AreEqual({"Pads   ¤1", "Brake fluid   ¤2"}, details.list2.Items)
        ' The event screen's detail count follows the add, going from 1 to 2.
        Assert.AreEqual("2", ClassicVehicleLogGUI.My.Forms.EventForm.antal_det.Text)
    End Sub

    <Test>
    Public Sub AddRefusesABlankTextAndAQuantityOrPriceThatIsNotWholeDigits()
        Dim details As DetailForm = OpenDetails()
        ' This snapshot shows that none of the three refused adds wrote to the file.
        Dim before As String = ReadFile("MGA.xml")
        Fill(details, " ", "1", "45")
        Raise(details, "command5_Click")
        ' "1.5" fails for its decimal point and "45,50" fails for its comma. Each refusal gives
        ' its own message, in the same order as the tries.
        Fill(details, "Brake fluid", "1.5", "45")
        Raise(details, "command5_Click")
        Fill(details, "Brake fluid", "1", "45,50")
        Raise(details, "command5_Click")
        Assert.AreEqual({"You have type in a text for a detail-line to be able to add", "Error in quantity. Must be a whole number without decimalpoint.",
                         "Error in price. Must be a whole number without decimalpoint and thousand-separators."}, Messages)
        Assert.AreEqual(before, ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub SelectingALineFillsItsFieldsAndUpdateAndDeleteChangeTheFile()
        Dim details As DetailForm = OpenDetails()
        details.list2.SelectedIndex = 0
        ' Label8 shows the number of the selected line, 1 here, alongside its five fields.
        Assert.AreEqual({"Pads", "P-1", "Moss", "4", "120", "1"},
                        {details.det_text.Text, details.det_vnr.Text, details.det_lev.Text, details.det_antal.Text, details.det_pris.Text, details.Label8.Text})
        details.det_antal.Text = "2"
        Raise(details, "command1_Click")
        StringAssert.Contains("<DETAIL_NMB_1>2</DETAIL_NMB_1>", ReadFile("MGA.xml"))

        details.list2.SelectedIndex = 0
        ' The queued Yes answers the confirmation question, which shows in Messages between the
        ' update and delete messages.
        Answers.Enqueue(DialogResult.Yes)
        Raise(details, "command3_Click")
        Assert.AreEqual({"Detail-line has been updated", "Are you sure that you will delete this detail-line ?", "Detail-line has been deleted"}, Messages)
        ' Deleting the only line leaves an empty DETAIL_LINES element and the elements before it
        ' in place.
        StringAssert.Contains("<PRICE>250</PRICE><QUANTITY></QUANTITY><MILAGE_START></MILAGE_START><DETAIL_LINES></DETAIL_LINES>", ReadFile("MGA.xml"))
        Assert.IsEmpty(details.list2.Items)
    End Sub

    <Test>
    Public Sub UpdateAndDeleteRefuseWithNoLineSelected()
        Dim details As DetailForm = OpenDetails()
        ' With nothing selected in list2, both commands refuse with their own message and the file
        ' still holds Pads unchanged.
        Raise(details, "command1_Click")
        Raise(details, "command3_Click")
        Assert.AreEqual({"You have to select an existing detail-line by clicking it, before it can be updated",
                         "You have to select an existing detail-line by clicking it, before it can be deleted"}, Messages)
        StringAssert.Contains(Pads, ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub AToDoEventsLinesAreCountedListedAndAddedUnderItsKey()
        ' A to-do event is stored with date 01-01-0001 and mileage "?" and is reached through the
        ' mangler grid. Its detail count of 1 comes from Pads.
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("MISSING_TO_DO", "01-01-0001", "?", "Find hubcaps", "", Pads))
        ClickRow(vehicle, vehicle.DataGridView_mangler, 0)
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem1_Click")
        Assert.AreEqual("1", screen.antal_det.Text)
        Raise(screen, "command6_click")
        Dim details As DetailForm = Application.OpenForms.OfType(Of DetailForm).Single()
        Assert.AreEqual({"Pads   ¤1"}, details.list2.Items)
        Fill(details, "Spare wheel", "1", "45")
        Raise(details, "command5_Click")
        StringAssert.Contains("<DETAIL_PRICE_1>120</DETAIL_PRICE_1><DETAIL_TEXT_2>Spare wheel</DETAIL_TEXT_2>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub AddStoresThePictureInTheFirstFreeSlotAndListsIt()
        Dim pictures As urlform = OpenPictures()
        Assert.AreEqual({"car.jpg"}, pictures.list2.Items)
        ' The picture is given as a full path under Folder, but the file keeps only the name
        ' wheel.jpg. It goes into URLPATH2 because URLPATH1 is taken.
        pictures.eventurl.Text = Folder & IO.Path.DirectorySeparatorChar & "wheel.jpg"
        Raise(pictures, "command5_Click")
        Assert.AreEqual({"Picture is added to event !"}, Messages)
        StringAssert.Contains("<URLPATH1>car.jpg</URLPATH1><URLPATH2>wheel.jpg</URLPATH2></EVENT>", ReadFile("MGA.xml"))
        Assert.AreEqual({"car.jpg", "wheel.jpg"}, pictures.list2.Items)
    End Sub

    <Test>
    Public Sub RemoveBlanksTheSelectedSlot()
        Dim pictures As urlform = OpenPictures()
        pictures.list2.SelectedIndex = 0
        Answers.Enqueue(DialogResult.Yes)
        Raise(pictures, "command7_Click")
        Assert.AreEqual({"Are you sure that you will remove this picture from the event ?", "Picture is now removed from the event !"}, Messages)
        ' Removing writes a single space into the slot instead of deleting the element, and the
        ' list no longer shows that slot.
        StringAssert.Contains("<URLPATH1> </URLPATH1>", ReadFile("MGA.xml"))
        Assert.IsEmpty(pictures.list2.Items)
    End Sub

    <Test>
    Public Sub AddAndRemoveRefuseWithoutAPicture()
        Dim pictures As urlform = OpenPictures()
        ' Add is raised with an empty eventurl. Remove is raised with text in eventurl but no list
        ' selection. Both are refused.
        Raise(pictures, "command5_Click")
        pictures.eventurl.Text = "car.jpg"
        Raise(pictures, "command7_Click")
        Assert.AreEqual({"You have to select a picture, before it can be added !",
                         "You have to select a picture from the dropdown-list, before it can be removed !"}, Messages)
        StringAssert.Contains("<URLPATH1>car.jpg</URLPATH1></EVENT>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub ShowPictureHandsThePictureOfThatPreviewToTheViewer()
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100", "<URLPATH1>car.jpg</URLPATH1><URLPATH2>wheel.jpg</URLPATH2>"))
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem1_Click")
        Assert.AreEqual("2", screen.antal_urls.Text)
        ' Each menu item opens its own picture: ToolStripMenuItem1 opens URLPATH1 and
        ' VisBilledeToolStripMenuItem opens URLPATH2. Each hands rundll32 the path made from
        ' Folder, a slash and the file name.
        Assert.AreEqual({"rundll32 " & Folder & "/car.jpg"}, StandInCalls(Sub() Raise(screen, "ToolStripMenuItem1_Click")))
        Assert.AreEqual({"rundll32 " & Folder & "/wheel.jpg"}, StandInCalls(Sub() Raise(screen, "VisBilledeToolStripMenuItem_Click")))
    End Sub
End Class
