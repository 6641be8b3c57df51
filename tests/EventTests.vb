''' <summary>
''' The event screen, opened from the vehicle screen's grid menu as a user opens it.
''' </summary>
Public Class EventTests
    Inherits UiTest

    ''' <summary>
    ''' The vehicle body the tests start from: the Stam event, then a LOG of 01-03-2020 and a REPAIR
    ''' of 01-06-2021, in date order, so a new event's place in the file can be read from its
    ''' neighbours.
    ''' </summary>
    Private ReadOnly Events As String = Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & EventXml("REPAIR", "01-06-2021", "42000", "Brakes", "250")

    ''' <summary>The event screen in create mode, from a click on the first Log row.</summary>
    Private Function CreateLog(ByVal vehicle As stamform) As EventForm
        ' The create menu item works on the selected row, so a Log row is clicked first; the
        ' clicked grid decides which type option starts checked.
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        Return OpenEvent(vehicle, "ToolStripMenuItem2_Click_1")
    End Function

    ''' <summary>
    ''' Sets the four inputs every event has; tests call it again on the same open screen to retry
    ''' with one field changed.
    ''' </summary>
    Private Sub Fill(ByVal screen As EventForm, ByVal day As Date, ByVal mileage As String, ByVal text As String, ByVal price As String)
        screen.eventdate.Value = day
        screen.eventkm.Text = mileage
        screen.eventtext.Text = text
        screen.eventpris.Text = price
    End Sub

    <Test>
    Public Sub CreateWritesTheEventPlacedByDateAndTheVehicleShowsIt()
        Dim vehicle As stamform = OpenVehicle(Events)
        Dim screen As EventForm = CreateLog(vehicle)
        Assert.IsTrue(screen.log_option.Checked)
        ' 10-01-2021 lies between the LOG of 01-03-2020 and the REPAIR of 01-06-2021, so the event
        ' must be written between them, its date stored as dd-MM-yyyy.
        Fill(screen, New Date(2021, 1, 10), "41000", "Winter drive", "120")
        Raise(screen, "command2_Click")

        Assert.AreEqual({"Event has been added !"}, Messages)
        Assert.IsTrue(screen.IsDisposed)
        StringAssert.Contains(EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & EventXml("LOG", "10-01-2021", "41000", "Winter drive", "120") &
                              "<EVENT EVENTID=""REPAIR"">", ReadFile("MGA.xml"))
        ' Raising Activated refills the grids; row 1 is the new LOG because it follows the 2020
        ' one, and cell 2 holds the text.
        Raise(vehicle, "stamform_Activated")
        Assert.AreEqual("Winter drive", vehicle.DataGridView_log.Rows(1).Cells(2).Value)
        ' Two starting events plus the new one.
        Assert.AreEqual(3, MY_antalevents)
    End Sub

    <Test>
    Public Sub CreateRefusesADuplicateABlankTextADecimalPriceAndNoMileage()
        Dim vehicle As stamform = OpenVehicle(Events)
        Dim screen As EventForm = CreateLog(vehicle)
        ' Four tries, each with one bad field: the date and mileage of the existing LOG, a blank
        ' text, a price of 12.50, then a mileage of 0; each gives one message and writes nothing.
        Fill(screen, New Date(2020, 3, 1), "39000", "Again", "100")
        Raise(screen, "command2_Click")
        Fill(screen, New Date(2021, 1, 10), "41000", "", "100")
        Raise(screen, "command2_Click")
        Fill(screen, New Date(2021, 1, 10), "41000", "Oil", "12.50")
        Raise(screen, "command2_Click")
        Fill(screen, New Date(2021, 1, 10), "0", "Oil", "12")
        Raise(screen, "command2_Click")
        ' A duplicate created first for its pictures opens no picture screen.
        Fill(screen, New Date(2020, 3, 1), "39000", "Again", "100")
        ' Yes accepts creating the event before the picture screen; that question is the fifth
        ' message, and the create it triggers meets the duplicate, the sixth.
        Answers.Enqueue(DialogResult.Yes)
        Raise(screen, "command8_Click")

        Assert.AreEqual({"There is already an event of the same type at the same date and mileage", "Text can not be blank",
                         "Error in price. Must be a whole number. No decimals or thousand-separator",
                         "Error in mileage (0). Must be a whole number. No decimals or thousand-separators. If the milage is unknown, you can use the value ?",
                         "To go to the screen for handling pictures, this new event has to be created firstly. It this ok ?",
                         "There is already an event of the same type at the same date and mileage"}, Messages)
        Assert.IsEmpty(Application.OpenForms.OfType(Of urlform))
        ' The file is exactly as written, so none of the five attempts saved anything.
        Assert.AreEqual("<ROOT>" & Events & "</ROOT>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub EditModeShowsTheEventAndUpdateWritesTheChangedText()
        Dim vehicle As stamform = OpenVehicle(Events)
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        ' ToolStripMenuItem1 opens the selected row in edit mode: the fields show the stored
        ' event, and the create button is hidden.
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem1_Click")
        Assert.AreEqual(New Date(2020, 3, 1), screen.eventdate.Value.Date)
        Assert.AreEqual({"39000", "Bought it", "100"}, {screen.eventkm.Text, screen.eventtext.Text, screen.eventpris.Text})
        Assert.IsFalse(screen.command2.Visible)

        screen.eventtext.Text = "Bought it in Leeds"
        Raise(screen, "command3_Click")
        Assert.AreEqual({"Event has been updated !"}, Messages)
        ' Only TEXT changes; PRICE keeps its 100 right after it.
        StringAssert.Contains("<TEXT>Bought it in Leeds</TEXT><PRICE>100</PRICE>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub DeleteModeRemovesTheEvent()
        Dim vehicle As stamform = OpenVehicle(Events)
        ' The delete menu item acts on the clicked repair row, the Brakes event.
        ClickRow(vehicle, vehicle.DataGridView_rep, 0)
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem3_Click")
        Assert.AreEqual("Brakes", screen.eventtext.Text)
        Answers.Enqueue(DialogResult.Yes)
        Raise(screen, "command4_Click")
        Assert.AreEqual({"Are you sure that you will delete this event ?", "Event is deleted !"}, Messages)
        ' Only Stam and the LOG remain.
        StringAssert.EndsWith("<ROOT>" & Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & "</ROOT>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub EditModeShowsTheEventsPictureInTheFirstPreview()
        ' The image sits in the program folder and URLPATH1 below names it by bare file name.
        WritePicture(IO.Path.Combine(Folder, "preview.jpg"), 48, 36)
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100", "<URLPATH1>preview.jpg</URLPATH1>") &
                                              EventXml("REPAIR", "01-06-2021", "42000", "Brakes", "250"))
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem1_Click")
        Assert.AreEqual(New Drawing.Size(48, 36), screen.PictureBox1.Image.Size)
        screen.Close()

        ' After the log's picture screen, an event without pictures shows none.
        Raise(vehicle, "ToolStripMenuItem4_Click")
        ' ToolStripMenuItem4 opened exactly one picture screen; Single fails on none or more.
        Application.OpenForms.OfType(Of urlform).Single().Close()
        ClickRow(vehicle, vehicle.DataGridView_rep, 0)
        ' The repair has no URLPATH element, so its preview stays empty instead of keeping the
        ' log's picture.
        Assert.IsNull(OpenEvent(vehicle, "ToolStripMenuItem1_Click").PictureBox1.Image)
    End Sub

    ''' <summary>
    ''' A new REPAIR from the Log grid's create mode, created first by a detail-line or picture button.
    ''' </summary>
    Private Sub CreateRepairFirst(ByVal screen As EventForm, ByVal handler As String)
        ' Checking the repair option stores the event as REPAIR although the screen came from the
        ' Log grid.
        screen.rep_option.Checked = True
        Fill(screen, New Date(2021, 6, 1), "12500", "New clutch", "3000")
        ' The handler first asks whether the new event may be created; Yes lets it create the
        ' event and then open its sub-screen.
        Answers.Enqueue(DialogResult.Yes)
        Raise(screen, handler)
    End Sub

    <Test>
    Public Sub ADetailLineOfAnEventCreatedFirstIsStoredUnderItsType()
        CreateRepairFirst(CreateLog(OpenVehicle(Events)), "command6_click")
        Dim details As DetailForm = Application.OpenForms.OfType(Of DetailForm).Single()
        details.det_text.Text = "Clutch plate"
        details.det_antal.Text = "1"
        details.det_pris.Text = "1500"
        Raise(details, "command5_Click")
        Assert.AreEqual("Detail-line has been added", Messages.Last())
        StringAssert.Contains(EventXml("REPAIR", "01-06-2021", "12500", "New clutch", "3000", "<QUANTITY></QUANTITY><MILAGE_START></MILAGE_START><DETAIL_LINES><DETAIL_TEXT_1>Clutch plate</DETAIL_TEXT_1>" &
                              "<DETAIL_PARTNMB_1></DETAIL_PARTNMB_1><DETAIL_SUPP_1></DETAIL_SUPP_1><DETAIL_NMB_1>1</DETAIL_NMB_1><DETAIL_PRICE_1>1500</DETAIL_PRICE_1></DETAIL_LINES>"), ReadFile("MGA.xml"))
        Assert.AreEqual({"Clutch plate   ¤1"}, details.list2.Items)
    End Sub

    <Test>
    Public Sub APictureOfAnEventCreatedFirstIsStoredUnderItsType()
        CreateRepairFirst(CreateLog(OpenVehicle(Events)), "command8_Click")
        Dim pictures As urlform = Application.OpenForms.OfType(Of urlform).Single()
        pictures.eventurl.Text = "car.jpg"
        Raise(pictures, "command5_Click")
        Assert.AreEqual("Picture is added to event !", Messages.Last())
        ' URLPATH1 is appended after the empty QUANTITY and MILAGE_START.
        StringAssert.Contains(EventXml("REPAIR", "01-06-2021", "12500", "New clutch", "3000", "<QUANTITY></QUANTITY><MILAGE_START></MILAGE_START><URLPATH1>car.jpg</URLPATH1>"), ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub FuellingShowsTheConsumptionSuggestsTheStartMileageAndSavesWithoutLitres()
        ' The first fuelling used 30 litres between 42700 and 43000; the second has the unknown
        ' mileage ?.
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("FUELLING", "15-07-2021", "43000", "Tank", "300", "<QUANTITY>30</QUANTITY><MILAGE_START>42700</MILAGE_START>") &
                                              EventXml("FUELLING", "01-08-2021", "?", "Tank", "280"))
        ClickRow(vehicle, vehicle.DataGridView_tankning, 0)
        Dim screen As EventForm = OpenEvent(vehicle, "ToolStripMenuItem1_Click")
        ' (43000 - 42700) / 30 = 10 km per litre, shown with two decimals in the current culture.
        Assert.AreEqual((10).ToString("0.00"), screen.km_per_liter.Text)
        ' The update still accepts empty litres, as the first expected message shows.
        screen.antal_litre.Text = ""
        Raise(screen, "command3_Click")

        ' No row is clicked again, so create mode starts from the fuelling grid.
        screen = OpenEvent(vehicle, "ToolStripMenuItem2_Click_1")
        Assert.IsTrue(screen.tankning_option.Checked)
        Raise(screen, "antal_litre_GotFocus")
        ' The suggested start mileage is 43000, the first fuelling's, since the later one is ?.
        Assert.AreEqual("43000", screen.km_start.Text)
        Fill(screen, New Date(2021, 9, 1), "43400", "Top up", "50")
        Raise(screen, "command2_Click")
        Assert.AreEqual({"Event has been updated !", "Event has been added !"}, Messages)
        StringAssert.Contains("<TEXT>Top up</TEXT><PRICE>50</PRICE><QUANTITY></QUANTITY><MILAGE_START>43000</MILAGE_START>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub TheTrialKeyRefusesAnEleventhEvent()
        ' Ten LOG events on 01 to 10 March 2020, mileages 39001 to 39010, all priced 0.
        Dim tenEvents As String = String.Concat(Enumerable.Range(1, 10).Select(Function(day) EventXml("LOG", day.ToString("00") & "-03-2020", CStr(39000 + day), "Day", "0")))
        Dim vehicle As stamform = OpenVehicle(Stam & tenEvents)
        Dim screen As EventForm = CreateLog(vehicle)
        Fill(screen, New Date(2021, 1, 10), "41000", "One more", "0")
        Raise(screen, "command2_Click")
        Assert.AreEqual({"Sorry, max 10 events in this DEMO-version. Consider a full version !"}, Messages)
        Assert.AreEqual("<ROOT>" & Stam & tenEvents & "</ROOT>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub AnIllegalCopyRefusesASecondEvent()
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100"))
        ' Set after the vehicle is open; with one event the ten-event limit is not reached, so the
        ' refusal comes from the key alone.
        MY_licenseKey = "ILLEGAL"
        Dim screen As EventForm = CreateLog(vehicle)
        Fill(screen, New Date(2021, 1, 10), "41000", "One more", "0")
        Raise(screen, "command2_Click")
        ' The key itself is shown first, then the licence refusal.
        Assert.AreEqual({"ILLEGAL", "Sorry, there is no valid licensing information entered in setup. You need to obtain a license"}, Messages)
        StringAssert.DoesNotContain("One more", ReadFile("MGA.xml"))
    End Sub
End Class
