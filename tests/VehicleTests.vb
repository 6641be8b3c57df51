''' <summary>
''' The vehicle screen, opened from the main window's list.
''' </summary>
Public Class VehicleTests
    Inherits UiTest

    ''' <summary>
    ''' The four events each have their own type, so each type grid gets exactly one row, and the
    ''' combined grid holds all four.
    ''' </summary>
    <Test>
    Public Sub OpensWithItsSavedDatesDerivedFiguresAndEvents()
        ' Taking the first of the month before going back two months keeps the date valid in every
        ' month, and AddMonths carries across a year end, so January gives November of the year
        ' before.
        Dim twoMonthsAgo As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-2)
        Dim vehicle As stamform = OpenVehicle("<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><MARK_MODEL>MG A 1600</MARK_MODEL><KM_OR_MILES>K</KM_OR_MILES>" &
            "<DATE_BOUGTH>15-06-2020</DATE_BOUGTH><MILAGE_WHEN_BOUGHT>40000</MILAGE_WHEN_BOUGHT><FIRST_REG_DATO>01-04-1958</FIRST_REG_DATO>" &
            "<ALERTWHAT1>Oil change</ALERTWHAT1><ALERTMONTHS1>12</ALERTMONTHS1><ALERTMILAGE1>5000</ALERTMILAGE1><ALERTLASTDATE1>01-01-2020</ALERTLASTDATE1><ALERTLASTMILAGE1>40000</ALERTLASTMILAGE1>" &
            "<ALERTWHAT2>Tyres</ALERTWHAT2><ALERTMONTHS2>24</ALERTMONTHS2><ALERTMILAGE2>20000</ALERTMILAGE2><ALERTLASTDATE2>" & twoMonthsAgo.ToString("dd-MM-yyyy") &
            "</ALERTLASTDATE2><ALERTLASTMILAGE2>41000</ALERTLASTMILAGE2></EVENT>" &
            EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & EventXml("SEASON_BEGIN", "01-04-2021", "41000", "Spring", "0") &
            EventXml("REPAIR", "01-06-2021", "42000", "Brakes", "250") & EventXml("FUELLING", "15-07-2021", "43000", "Tank", "300"))

        ' No message box may open while the vehicle loads, even though the Oil change interval is
        ' long past due.
        Assert.IsEmpty(Messages)
        Assert.AreEqual({New Date(2020, 6, 15), New Date(1958, 4, 1), New Date(2020, 1, 1), twoMonthsAgo},
                        {vehicle.kobdato.Value.Date, vehicle.forstreg.Value.Date, vehicle.alertlastdate1.Value.Date, vehicle.alertlastdate2.Value.Date})
        Assert.AreEqual("MG A 1600", vehicle.markmodel.Text)
        Assert.IsTrue(vehicle.RadioButton1.Checked)
        ' The expected figures follow from the events. The top mileage is 43000, and 3000 is that
        ' less the 40000 at purchase. 650 is 100+0+250+300, and 550 is that without the 100 of the
        ' LOG event. The per-km figure is 550/3000, about 0.18, and 2000 is 43000 less the 41000
        ' at season start.
        Assert.AreEqual({"43000", "15-07-2021", "3000", "650", "550", (550 / 3000).ToString("0.00"), "2000"},
                        {vehicle.maxkm.Text, vehicle.maxdate.Text, vehicle.minekm.Text, vehicle.mineomkst.Text, vehicle.personomkst.Text, vehicle.omkperkm.Text, vehicle.kmseason.Text})
        ' The bar runs from the last service mileage, 40000, to 40000+5000, and stands at the top
        ' mileage of 43000.
        Assert.AreEqual({40000, 45000, 43000}, {vehicle.ProgressBar1.Minimum, vehicle.ProgressBar1.Maximum, vehicle.ProgressBar1.Value})
        ' Same scheme for Tyres: 41000 to 41000+20000.
        Assert.AreEqual({41000, 61000, 43000}, {vehicle.ProgressBar3.Minimum, vehicle.ProgressBar3.Maximum, vehicle.ProgressBar3.Value})
        ' Months are counted as year*12+month, so January 2020 is 2020*12+1, plus the 12-month
        ' interval gives 2020*12+13.
        Assert.AreEqual(2020 * 12 + 13, vehicle.ProgressBar2.Value)
        ' Two whole months separate twoMonthsAgo from the current month, whatever today's day is.
        Assert.AreEqual(2, vehicle.ProgressBar4.Value - vehicle.ProgressBar4.Minimum)
        ' The STAM record holding the vehicle's settings is not counted among the events.
        Assert.AreEqual(4, MY_antalevents)

        Assert.AreEqual({"01-03-2020", "39000", "Bought it", "100"}, Row(vehicle.DataGridView_log, 0))
        Assert.AreEqual({"01-06-2021", "42000", "Brakes", "250"}, Row(vehicle.DataGridView_rep, 0))
        Assert.AreEqual({"01-04-2021", "41000", "Spring", "0"}, Row(vehicle.DataGridView_season_start, 0))
        Assert.AreEqual({"15-07-2021", "43000", "Tank", "300"}, Row(vehicle.DataGridView_tankning, 0))
        Assert.AreEqual(4, vehicle.DataGridView_all.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' The combined grid has a leading type column, which the single-type grids lack.
        Assert.AreEqual({"FUELLING", "15-07-2021", "43000", "Tank", "300"}, Row(vehicle.DataGridView_all, 3))
    End Sub

    Private Shared Function Row(ByVal grid As DataGridView, ByVal index As Integer) As String()
        ' Cells are compared as trimmed text, so padding around a shown value does not fail a
        ' test.
        Return grid.Rows(index).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value).Trim()).ToArray()
    End Function
End Class

Public Class VehicleEditTests
    Inherits UiTest

    <Test>
    Public Sub SaveWritesTheBasicInformation()
        Dim vehicle As stamform = OpenVehicle(Stam)
        vehicle.markmodel.Text = "MG B"
        ' The second unit button is saved as M in KM_OR_MILES, as the expected text below shows.
        vehicle.RadioButton2.Checked = True
        vehicle.Regno.Text = "AB 12 345"
        vehicle.kobdato.Value = New Date(2020, 6, 15)
        vehicle.alertwhat1.Text = "Oil change"
        vehicle.alertmonths1.Text = "12"
        vehicle.welcome1.Text = "car.jpg"
        ' A browse for a picture that is cancelled keeps the name.
        Raise(vehicle, "Button2_Click")
        Raise(vehicle, "Button3_Click")
        Assert.AreEqual({"Basic information has been updated"}, Messages)
        Dim saved As String = ReadFile("MGA.xml")
        ' LICENSEOWNER comes from the name StartMain writes into setup.xxml, not from any field on
        ' this screen.
        For Each field As String In {"<MARK_MODEL>MG B</MARK_MODEL><KM_OR_MILES>M</KM_OR_MILES>", "<REGNO>AB 12 345</REGNO>", "<DATE_BOUGTH>15-06-2020</DATE_BOUGTH>",
                                     "<LICENSEOWNER>Test Owner</LICENSEOWNER>", "<ALERTWHAT1>Oil change</ALERTWHAT1><ALERTMONTHS1>12</ALERTMONTHS1>",
                                     "<WELCOME>car.jpg</WELCOME>"}
            StringAssert.Contains(field, saved)
        Next
    End Sub

    <Test>
    Public Sub SaveRefusesAnIntervalWithoutItsTaskAndNoUnit()
        ' With no unit in the record, the unit buttons are set by hand below.
        Dim vehicle As stamform = OpenVehicle("<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /></EVENT>")
        vehicle.RadioButton1.Checked = True
        vehicle.alertmilage2.Text = "5000"
        ' A mileage interval with no task text is refused first.
        Raise(vehicle, "Button3_Click")
        vehicle.alertmilage2.Text = ""
        ' With no unit chosen, the second save is refused for that reason instead.
        vehicle.RadioButton1.Checked = False
        Raise(vehicle, "Button3_Click")
        Assert.AreEqual({"You have to identify the task in 'what should be done' if you fill in service intervals !",
                         "You have to fill in, if it is in Miles (M) or KM (K) "}, Messages)
        ' Neither refused save touches the file, byte for byte.
        Assert.AreEqual("<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /></EVENT></ROOT>", ReadFile("MGA.xml"))
    End Sub

    <Test>
    Public Sub CloseWithUnsavedChangesAsksAndYesSaves()
        Dim vehicle As stamform = OpenVehicle(Stam)
        vehicle.markmodel.Text = "MG B"
        ' Yes answers the unsaved-changes question. The following confirmation finds the queue
        ' empty and is answered OK.
        Answers.Enqueue(DialogResult.Yes)
        Raise(vehicle, "Button1_Click")
        Assert.AreEqual({"You have changed settings for this vehicle ! Will you save these changes ?", "Basic information has been updated"}, Messages)
        StringAssert.Contains("<MARK_MODEL>MG B</MARK_MODEL>", ReadFile("MGA.xml"))
        Assert.IsTrue(vehicle.IsDisposed)
    End Sub

    <Test>
    Public Sub DeleteRemovesTheVehicleFileAndHasTheMainWindowReload()
        Dim vehicle As stamform = OpenVehicle(Stam)
        ' Yes confirms the deletion question.
        Answers.Enqueue(DialogResult.Yes)
        Raise(vehicle, "Button4_Click")
        Assert.IsFalse(Exists("MGA.xml"))
        Assert.AreEqual("X", main_panel_control)
        Assert.IsTrue(vehicle.IsDisposed)
        ' The main window's Activated handler reloads its list; with MGA.xml deleted, the list is
        ' empty.
        Raise(ClassicVehicleLogGUI.My.Forms.MainForm, "Form1_Activated")
        Assert.IsEmpty(ClassicVehicleLogGUI.My.Forms.MainForm.File1.Items)
    End Sub

    <Test>
    Public Sub AGridClickKeysTheEventInEnglishFromTheDanishCombinedGrid()
        ' Dansk makes the grids show translated type names.
        Dim vehicle As stamform = OpenVehicle(Stam & EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & EventXml("FUELLING", "15-07-2021", "43000", "Tank", "300"), "Dansk")
        ClickRow(vehicle, vehicle.DataGridView_all, 1)
        Assert.AreEqual("TANKNING", vehicle.DataGridView_all.Rows(1).Cells(0).Value)
        ' The click stores the English type and builds the key in the STAMP form EventXml writes:
        ' type, "-", date, a space, mileage.
        Assert.AreEqual({"FUELLING", "FUELLING-15-07-2021 43000"}, {MY_ChoiceX, MY_Event_KeyX})
        ' A single-type grid's click yields the same English key scheme.
        ClickRow(vehicle, vehicle.DataGridView_log, 0)
        Assert.AreEqual({"LOG", "LOG-01-03-2020 39000"}, {MY_ChoiceX, MY_Event_KeyX})
    End Sub
End Class
