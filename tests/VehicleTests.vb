''' <summary>
''' The vehicle screen, opened from the main window's list.
''' </summary>
Public Class VehicleTests
    Inherits UiTest

    <Test>
    Public Sub OpensWithItsSavedDatesDerivedFiguresAndEvents()
        Dim twoMonthsAgo As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-2)
        Dim vehicle As stamform = OpenVehicle("<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><MARK_MODEL>MG A 1600</MARK_MODEL><KM_OR_MILES>K</KM_OR_MILES>" &
            "<DATE_BOUGTH>15-06-2020</DATE_BOUGTH><MILAGE_WHEN_BOUGHT>40000</MILAGE_WHEN_BOUGHT><FIRST_REG_DATO>01-04-1958</FIRST_REG_DATO>" &
            "<ALERTWHAT1>Oil change</ALERTWHAT1><ALERTMONTHS1>12</ALERTMONTHS1><ALERTMILAGE1>5000</ALERTMILAGE1><ALERTLASTDATE1>01-01-2020</ALERTLASTDATE1><ALERTLASTMILAGE1>40000</ALERTLASTMILAGE1>" &
            "<ALERTWHAT2>Tyres</ALERTWHAT2><ALERTMONTHS2>24</ALERTMONTHS2><ALERTMILAGE2>20000</ALERTMILAGE2><ALERTLASTDATE2>" & twoMonthsAgo.ToString("dd-MM-yyyy") &
            "</ALERTLASTDATE2><ALERTLASTMILAGE2>41000</ALERTLASTMILAGE2></EVENT>" &
            EventXml("LOG", "01-03-2020", "39000", "Bought it", "100") & EventXml("SEASON_BEGIN", "01-04-2021", "41000", "Spring", "0") &
            EventXml("REPAIR", "01-06-2021", "42000", "Brakes", "250") & EventXml("FUELLING", "15-07-2021", "43000", "Tank", "300"))

        Assert.IsEmpty(Messages)
        Assert.AreEqual({New Date(2020, 6, 15), New Date(1958, 4, 1), New Date(2020, 1, 1), twoMonthsAgo},
                        {vehicle.kobdato.Value.Date, vehicle.forstreg.Value.Date, vehicle.alertlastdate1.Value.Date, vehicle.alertlastdate2.Value.Date})
        Assert.AreEqual("MG A 1600", vehicle.markmodel.Text)
        Assert.IsTrue(vehicle.RadioButton1.Checked)
        Assert.AreEqual({"43000", "15-07-2021", "3000", "650", "550", (550 / 3000).ToString("0.00"), "2000"},
                        {vehicle.maxkm.Text, vehicle.maxdate.Text, vehicle.minekm.Text, vehicle.mineomkst.Text, vehicle.personomkst.Text, vehicle.omkperkm.Text, vehicle.kmseason.Text})
        Assert.AreEqual({40000, 45000, 43000}, {vehicle.ProgressBar1.Minimum, vehicle.ProgressBar1.Maximum, vehicle.ProgressBar1.Value})
        Assert.AreEqual({41000, 61000, 43000}, {vehicle.ProgressBar3.Minimum, vehicle.ProgressBar3.Maximum, vehicle.ProgressBar3.Value})
        Assert.AreEqual(2020 * 12 + 13, vehicle.ProgressBar2.Value)
        Assert.AreEqual(2, vehicle.ProgressBar4.Value - vehicle.ProgressBar4.Minimum)
        Assert.AreEqual(4, MY_antalevents)

        Assert.AreEqual({"01-03-2020", "39000", "Bought it", "100"}, Row(vehicle.DataGridView_log, 0))
        Assert.AreEqual({"01-06-2021", "42000", "Brakes", "250"}, Row(vehicle.DataGridView_rep, 0))
        Assert.AreEqual({"01-04-2021", "41000", "Spring", "0"}, Row(vehicle.DataGridView_season_start, 0))
        Assert.AreEqual({"15-07-2021", "43000", "Tank", "300"}, Row(vehicle.DataGridView_tankning, 0))
        Assert.AreEqual(4, vehicle.DataGridView_all.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.AreEqual({"FUELLING", "15-07-2021", "43000", "Tank", "300"}, Row(vehicle.DataGridView_all, 3))
    End Sub

    Private Shared Function Row(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows(index).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value).Trim()).ToArray()
    End Function
End Class
