''' <summary>
''' The rules every screen rests on, through Module1's own functions on a vehicle file.
''' </summary>
Public Class Module1Tests
    Inherits UiTest

    ''' <summary>
    ''' Five dated events follow Stam, with edge cases for each reading rule: HISTORY at 01-01-0001
    ''' and SEASON_END with mileage ?, empty prices, a decimal-comma price of 12,5, and a REPAIR
    ''' with two detail lines.
    ''' </summary>
    Private Const Vehicle As String = "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><MARK_MODEL>MG A</MARK_MODEL></EVENT>" &
        "<EVENT EVENTID=""HISTORY""><EVENTTYPE STAMP=""HISTORY-01-01-0001 ?"" /><MILAGE>?</MILAGE><DATE>01-01-0001</DATE><TEXT>Built 1958</TEXT><PRICE></PRICE></EVENT>" &
        "<EVENT EVENTID=""LOG""><EVENTTYPE STAMP=""LOG-31-12-2020 40000"" /><MILAGE>40000</MILAGE><DATE>31-12-2020</DATE><TEXT>Winter</TEXT><PRICE>100</PRICE></EVENT>" &
        "<EVENT EVENTID=""REPAIR""><EVENTTYPE STAMP=""REPAIR-01-06-2021 42000"" /><MILAGE>42000</MILAGE><DATE>01-06-2021</DATE><TEXT>Brakes</TEXT><PRICE>250</PRICE>" &
        "<DETAIL_LINES><DETAIL_TEXT_1>Pads</DETAIL_TEXT_1><DETAIL_NMB_1>4</DETAIL_NMB_1><DETAIL_TEXT_2>Fluid</DETAIL_TEXT_2><DETAIL_NMB_2>1</DETAIL_NMB_2></DETAIL_LINES></EVENT>" &
        "<EVENT EVENTID=""FUELLING""><EVENTTYPE STAMP=""FUELLING-15-07-2021 41500"" /><MILAGE>41500</MILAGE><DATE>15-07-2021</DATE><TEXT>Tank</TEXT><PRICE>12,5</PRICE></EVENT>" &
        "<EVENT EVENTID=""SEASON_END""><EVENTTYPE STAMP=""SEASON_END-01-10-2021 ?"" /><MILAGE>?</MILAGE><DATE>01-10-2021</DATE><TEXT>Garage</TEXT><PRICE></PRICE></EVENT></ROOT>"

    <SetUp>
    Public Sub LoadVehicle()
        ' Each test starts from a fresh copy loaded into xmldoc, the document Module1's functions
        ' work on.
        WriteFile("MGA.xml", Vehicle)
        xmldoc = New MSXML2.DOMDocument()
        Assert.IsTrue(xmldoc.load(Folder & "\MGA.xml"))
    End Sub

    Private Function Saved() As String
        ' Saving xmldoc first makes the file text show the changes made through Module1's
        ' functions.
        xmldoc.save(Folder & "\MGA.xml")
        Return ReadFile("MGA.xml")
    End Function

    ''' <summary>The EVENTIDs in document order.</summary>
    Private Function EventOrder() As String
        Dim document As New Xml.XmlDocument()
        document.LoadXml(Saved())
        ' Read with System.Xml, one stamp per event in file order; the Stam event's stamp is just
        ' STAM.
        Return String.Join(" ", document.SelectNodes("/ROOT/EVENT/EVENTTYPE/@STAMP").Cast(Of Xml.XmlNode).Select(Function(stamp) stamp.Value))
    End Function

    <Test>
    Public Sub FindNodeTextTotalsAllCostsAndThoseFromADate()
        ' 100 + 250 + 12,5 give 362; the empty prices add nothing.
        Assert.AreEqual("362", FindNodeText("/ROOT/EVENT", "?", "PRICE", "SUM"))
        ' From 15-03-2021 only REPAIR and FUELLING count, 262; the LOG of 31-12-2020 drops out.
        Assert.AreEqual("262", FindNodeText("/ROOT/EVENT", "?", "PRICE", "FROM15-03-2021"))
        ' The last total is also left in SubTot as a number.
        Assert.AreEqual(262, SubTot)
    End Sub

    <Test>
    Public Sub FindNodeTextNewestMaximumAndPlainValues()
        ' NYESTE gives 41500, the FUELLING mileage, neither the larger 42000 of REPAIR nor
        ' SEASON_END's later ?.
        Assert.AreEqual("41500", FindNodeText("/ROOT/EVENT", "?", "MILAGE", "NYESTE"))
        Assert.AreEqual("42000", FindNodeText("/ROOT/EVENT", "?", "MILAGE", "MAX"))
        ' Dates compare as dates: 01-10-2021 wins although 31-12-2020 is larger as text.
        Assert.AreEqual("01-10-2021", FindNodeText("/ROOT/EVENT", "?", "DATE", "MAX"))
        ' With ? as mode the stored text comes back unchanged, here a ? mileage.
        Assert.AreEqual("?", FindNodeText("/ROOT/EVENT", "?", "MILAGE", "?"))
        Assert.AreEqual("MG A", FindNodeText("/ROOT/EVENT", "STAM", "MARK_MODEL", "?"))
        Assert.IsNull(FindNodeText("/ROOT/EVENT", "STAM", "REGNO", "?"))
        ' The newest date wins wherever it stands.
        InsertNewSub("/ROOT/EVENT", "SEASON_END", "DATE", "", "", "01-10-2020")
        ' SEASON_END keeps its place at the end, yet with 01-10-2020 the maximum becomes
        ' FUELLING's 15-07-2021.
        Assert.AreEqual("15-07-2021", FindNodeText("/ROOT/EVENT", "?", "DATE", "MAX"))
    End Sub

    <Test>
    Public Sub SearchnodesReadsAndUpdatesAnEventsFields()
        Dim key As String = "REPAIR-01-06-2021 42000"
        ' Mode F on the event whose stamp matches key: the field's text, ?? for a missing field,
        ' FOUND when no field is named, NOTFOUND when no stamp matches.
        Assert.AreEqual("Brakes", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", key, "STAMP", "REPAIR", "TEXT", "F", ""))
        Assert.AreEqual("??", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", key, "STAMP", "REPAIR", "URLPATH1", "F", ""))
        Assert.AreEqual("FOUND", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", key, "STAMP", "REPAIR", "", "F", ""))
        Assert.AreEqual("NOTFOUND", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "REPAIR-02-06-2021 42000", "STAMP", "REPAIR", "", "F", ""))

        ' Mode U returns the stored value; a missing field such as URLPATH1 is added as the
        ' event's last child, after DETAIL_LINES.
        Assert.AreEqual("Brake pads", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", key, "STAMP", "REPAIR", "TEXT", "U", "Brake pads"))
        Assert.AreEqual("car.jpg", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", key, "STAMP", "REPAIR", "URLPATH1", "U", "car.jpg"))
        StringAssert.Contains("<TEXT>Brake pads</TEXT><PRICE>250</PRICE><DETAIL_LINES>", Saved())
        StringAssert.Contains("</DETAIL_LINES><URLPATH1>car.jpg</URLPATH1></EVENT>", Saved())
    End Sub

    <Test>
    Public Sub SearchnodesRefusesTheValueItAnswersForAMissingField()
        ' ?? is what mode F answers for a missing field, so mode U refuses to store it and TEXT
        ' keeps Winter.
        Assert.AreEqual("ERROR", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "LOG-31-12-2020 40000", "STAMP", "LOG", "TEXT", "U", "??"))
        Assert.AreEqual({"illegal value (??)"}, Messages)
        StringAssert.Contains("<TEXT>Winter</TEXT>", Saved())
    End Sub

    <Test>
    Public Sub SearchnodesInsertsAnEventBeforeTheFirstLaterDate()
        ' A mileage below the earlier events' does not move it: the date decides.
        searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "LOG-01-05-2021 30000", "STAMP", "LOG", "", "I", "")
        ' No later date: it goes last.
        searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "MOT-01-01-2022 50000", "STAMP", "MOT", "", "I", "")
        ' Stamps keep exactly the text given, including the ? of unknown mileages.
        Assert.AreEqual("STAM HISTORY-01-01-0001 ? LOG-31-12-2020 40000 LOG-01-05-2021 30000 REPAIR-01-06-2021 42000 " &
                        "FUELLING-15-07-2021 41500 SEASON_END-01-10-2021 ? MOT-01-01-2022 50000", EventOrder())
        ' An inserted event holds only its EVENTTYPE element.
        StringAssert.Contains("<EVENT EVENTID=""MOT""><EVENTTYPE STAMP=""MOT-01-01-2022 50000"" /></EVENT>", Saved())
    End Sub

    <Test>
    Public Sub SearchnodesDeletesTheWholeEvent()
        ' Mode D without a field name removes the whole event and answers FOUND.
        Assert.AreEqual("FOUND", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "REPAIR-01-06-2021 42000", "STAMP", "REPAIR", "", "D", ""))
        ' Asked again, even naming a field, it answers ? since the event is gone.
        Assert.AreEqual("?", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "REPAIR-01-06-2021 42000", "STAMP", "REPAIR", "TEXT", "D", ""))
        Assert.AreEqual("STAM HISTORY-01-01-0001 ? LOG-31-12-2020 40000 FUELLING-15-07-2021 41500 SEASON_END-01-10-2021 ?", EventOrder())
    End Sub

    <Test>
    Public Sub FindDetailWalksReadsUpdatesAndDeletesDetailLines()
        Dim stamp As String = "REPAIR-01-06-2021 42000"
        ' F gives the first line's number, N the number after the one given, and ? past the last
        ' line.
        Assert.AreEqual("1", FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "", "", "F"))
        Assert.AreEqual("2", FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "", "1", "N"))
        Assert.AreEqual("?", FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "", "2", "N"))
        ' S reads one named element of the stamped event's lines; a stamp matching no event gives
        ' ?.
        Assert.AreEqual("Fluid", FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "", "DETAIL_TEXT_2", "S"))
        Assert.AreEqual("?", FindDetail("/ROOT/EVENT", "REPAIR", "?", "REPAIR-01-06-2021 1", "", "DETAIL_TEXT_2", "S"))

        FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "Brake fluid", "DETAIL_TEXT_2", "U")
        ' D removes only the named DETAIL_NMB_1 element, leaving DETAIL_TEXT_1, and answers
        ' DELETET.
        Assert.AreEqual("DELETET", FindDetail("/ROOT/EVENT", "REPAIR", "?", stamp, "", "DETAIL_NMB_1", "D"))
        StringAssert.Contains("<DETAIL_LINES><DETAIL_TEXT_1>Pads</DETAIL_TEXT_1><DETAIL_TEXT_2>Brake fluid</DETAIL_TEXT_2><DETAIL_NMB_2>1</DETAIL_NMB_2></DETAIL_LINES>", Saved())
    End Sub

    <Test>
    Public Sub InsertNewSubSetsOrAddsAStamField()
        ' An existing field is overwritten in place; a new one is appended at the end of the Stam
        ' event.
        InsertNewSub("/ROOT/EVENT", "STAM", "MARK_MODEL", "", "", "MG B")
        InsertNewSub("/ROOT/EVENT", "STAM", "REGNO", "", "", "AB 12 345")
        StringAssert.Contains("<MARK_MODEL>MG B</MARK_MODEL><REGNO>AB 12 345</REGNO></EVENT>", Saved())
        ' After a lookup that found nothing, a field of an event that is not there goes nowhere.
        Assert.AreEqual("NOTFOUND", searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "MOT-01-01-2022 50000", "STAMP", "MOT", "", "F", ""))
        InsertNewSub("/ROOT/EVENT", "MOT", "REGNO", "", "", "CD 98 765")
        StringAssert.DoesNotContain("CD 98 765", Saved())
    End Sub

    <Test>
    Public Sub InsertNewSubxAndFindFreeDetailAddDetailLinesToTheStampedEvent()
        ' A later repair's lines do not count.
        searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "REPAIR-01-09-2021 43000", "STAMP", "REPAIR", "", "I", "")
        ' An empty DETAIL_LINES is created first; as LOG below shows, InsertNewSubx writes nothing
        ' where it is missing.
        searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", "REPAIR-01-09-2021 43000", "STAMP", "REPAIR", "DETAIL_LINES", "U", "")
        InsertNewSubx("/ROOT/EVENT", "REPAIR", "DETAIL_TEXT_1", "REPAIR-01-09-2021 43000", "", "Bulb")
        Assert.AreEqual("2", FindFreeDetail("/ROOT/EVENT", "REPAIR", "?", "REPAIR-01-06-2021 42000", "", ""))
        Assert.AreEqual("APPEND", FindFreeDetail("/ROOT/EVENT", "REPAIR", "?", "REPAIR-01-06-2021 1", "", ""))
        ' The line is appended inside the stamped event's DETAIL_LINES.
        Assert.AreEqual("APPEND", InsertNewSubx("/ROOT/EVENT", "REPAIR", "DETAIL_TEXT_3", "REPAIR-01-06-2021 42000", "", "Hose"))
        Assert.IsNull(InsertNewSubx("/ROOT/EVENT", "LOG", "DETAIL_TEXT_1", "LOG-31-12-2020 40000", "", "Nowhere"))
        Assert.AreEqual("3", FindFreeDetail("/ROOT/EVENT", "REPAIR", "?", "REPAIR-01-06-2021 42000", "", ""))
        StringAssert.Contains("<DETAIL_NMB_2>1</DETAIL_NMB_2><DETAIL_TEXT_3>Hose</DETAIL_TEXT_3></DETAIL_LINES>", Saved())
        StringAssert.DoesNotContain("Nowhere", Saved())
    End Sub

    <Test>
    Public Sub EventTranslateMapsTypeNamesOnlyInDanish()
        ' Under Dansk, REP/SERVICE from the form becomes REPAIR, FUELLING from the file becomes
        ' TANKNING, LOG stays, and a form name with no mapping gives Nothing.
        MY_Language = "Dansk"
        Assert.AreEqual("REPAIR", Event_Translate("REP/SERVICE", "FRAFORM"))
        Assert.AreEqual("TANKNING", Event_Translate("FUELLING", "FRAXML"))
        Assert.AreEqual("LOG", Event_Translate("LOG", "FRAXML"))
        Assert.IsNull(Event_Translate("REPAIR", "FRAFORM"))
        ' Under English every name passes through unchanged.
        MY_Language = "English"
        Assert.AreEqual("REP/SERVICE", Event_Translate("REP/SERVICE", "FRAFORM"))
        Assert.AreEqual("FUELLING", Event_Translate("FUELLING", "FRAXML"))
    End Sub
End Class
