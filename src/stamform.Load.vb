' Fills the vehicle form from one XML log file when the form loads. It first rebuilds eleven
' DataTables with fixed column layouts. It then loads the file into the form-level MSXML document,
' reads the STAM fields into the key-data controls through FindNodeText, works out cost and
' mileage figures, and sets four progress bars for two periodic tasks. Next it walks every
' non-STAM event, sending each stamped one to its per-type table and always to the combined table,
' pads empty tables with a blank row, applies Danish or English texts, and binds the tables to
' their grids. Option Strict Off lets the Double results of Val go straight into Integer
' ProgressBar properties and Text strings, and lets getAttribute results be compared as strings.
Option Strict Off
Option Explicit On
Partial Public Class stamform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Load event of the form. It depends on shared state set elsewhere: VehichleName
    ''' picks the file, MY_Language picks the language of every text, and km_or_miles picks Km or
    ''' Miles wording. It overwrites the form-level xmldoc, the node lists, the DataTables,
    ''' MY_antalevents and the three is_there flags.
    ''' </summary>
    Private Sub stamform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This (part of) form will show this screens KEY info and give all events
        Dim xxdato As String
        Dim xxkm_stand As String
        Dim xxpris As String
        Dim xxtekst As String
        Dim xxevent_type As String


        ' Each table loses its rows and its columns and is rebuilt, so loading the form again
        ' never stacks duplicate columns or leaves old rows behind. The order of Columns.Add fixes
        ' the order of the values passed to Rows.Add in the event loop. For this combined table
        ' the order is type, date, mileage, text, price, and a Rows.Add with a different number or
        ' order of values would put data under the wrong header.
        dt_all.Clear()
        dt_all.Columns.Clear()
        ' The dots and underscores are part of the column name itself. When a grid generates its
        ' columns from the table, that name becomes the header text, so the padding makes the
        ' header longer.
        dt_all.Columns.Add("Type.....................")
        dt_all.Columns.Add("Dato______")
        dt_all.Columns.Add("KM-stand")
        dt_all.Columns.Add("Tekst____________________________________________")
        dt_all.Columns.Add("Pris____")

        ' Date, mileage, text, price: the four-column layout shared by dt_log, dt_season_start,
        ' dt_season_slut, dt_tankning, dt_arrangement, dt_syn and dt_rep. It matches the
        ' four-value Rows.Add calls made for those tables below, and the four-space filler rows at
        ' the end.
        dt_log.Clear()
        dt_log.Columns.Clear()
        dt_log.Columns.Add("Dato______")
        dt_log.Columns.Add("KM-stand")
        dt_log.Columns.Add("Tekst____________________________________________")
        dt_log.Columns.Add("Pris____")

        dt_season_start.Columns.Clear()
        dt_season_start.Clear()
        dt_season_start.Columns.Add("Dato______")
        dt_season_start.Columns.Add("KM-stand")
        dt_season_start.Columns.Add("Tekst____________________________________________")
        dt_season_start.Columns.Add("Pris____")

        dt_season_slut.Clear()
        dt_season_slut.Columns.Clear()
        dt_season_slut.Columns.Add("Dato______")
        dt_season_slut.Columns.Add("KM-stand")
        dt_season_slut.Columns.Add("Tekst____________________________________________")
        dt_season_slut.Columns.Add("Pris____")

        ' Single text column. MISSING_TO_DO events keep only their text, so the wider text column
        ' is the only one and its Rows.Add takes one value.
        dt_mangler.Clear()
        dt_mangler.Columns.Clear()
        dt_mangler.Columns.Add("Tekst_____________________________________________________________________")

        dt_tankning.Clear()
        dt_tankning.Columns.Clear()
        dt_tankning.Columns.Add("Dato______")
        dt_tankning.Columns.Add("KM-stand")
        dt_tankning.Columns.Add("Tekst____________________________________________")
        dt_tankning.Columns.Add("Pris____")

        dt_arrangement.Clear()
        dt_arrangement.Columns.Clear()
        dt_arrangement.Columns.Add("Dato______")
        dt_arrangement.Columns.Add("KM-stand")
        dt_arrangement.Columns.Add("Tekst____________________________________________")
        dt_arrangement.Columns.Add("Pris____")

        ' Single text column for CONTACT_INFO events, filled the same way as dt_mangler.
        dt_kontakt.Clear()
        dt_kontakt.Columns.Clear()
        dt_kontakt.Columns.Add("Tekst_____________________________________________________________________")


        dt_syn.Clear()
        dt_syn.Columns.Clear()
        dt_syn.Columns.Add("Dato______")
        dt_syn.Columns.Add("KM-stand")
        dt_syn.Columns.Add("Tekst____________________________________________")
        dt_syn.Columns.Add("Pris____")

        ' Single text column for HISTORY events. Their text is trimmed at both ends when added.
        dt_historie.Clear()
        dt_historie.Columns.Clear()
        dt_historie.Columns.Add("Tekst_____________________________________________________________________")

        dt_rep.Clear()
        dt_rep.Columns.Clear()
        dt_rep.Columns.Add("Dato______")
        dt_rep.Columns.Add("KM-stand")
        dt_rep.Columns.Add("Tekst____________________________________________")
        dt_rep.Columns.Add("Pris____")

        Dim full_vehicle_xmfile As String
        ' The vehicle file is looked for in the application's own folder, joined with a backslash,
        ' so VehichleName is taken as a name relative to that folder.
        full_vehicle_xmfile = My.Application.Info.DirectoryPath & "\" & VehichleName
        Call ReleaseObjects()
        ' A new DOM document for each load, so nothing from a previously opened file stays in
        ' xmldoc.
        xmldoc = New MSXML2.DOMDocument()
        ' With resolveExternals off, MSXML does not fetch external DTDs or entities named in the
        ' file while it parses.
        xmldoc.resolveExternals = False
        ' Reset before counting. It is raised once for each event row added to dt_all in the loop
        ' below and never for the blank filler rows.
        MY_antalevents = 0
        ' Month counts of the form year*12+month, used as the scale for the two date progress
        ' bars.
        Dim year_month As Double
        Dim year_month_start As Double
        Dim child_index As Integer
        ' load returns True only when the file was read and parsed. A missing or malformed file
        ' goes to the message box in the Else branch. The tables built above then keep their
        ' columns but no rows, and this call binds no grid.
        If xmldoc.load(full_vehicle_xmfile) = True Then
            ' Each key field comes from the STAM event through FindNodeText with '?' as the last
            ' argument, and the returned text goes straight into its control.
            markmodel.Text = FindNodeText("/ROOT/EVENT", "STAM", "MARK_MODEL", "?")
            ' Only the exact texts K and M tick a radio button. Any other value, including '?',
            ' leaves both buttons as they were. The same field is read twice, once for each test.
            If FindNodeText("/ROOT/EVENT", "STAM", "KM_OR_MILES", "?") = "K" Then RadioButton1.Checked = True
            If FindNodeText("/ROOT/EVENT", "STAM", "KM_OR_MILES", "?") = "M" Then RadioButton2.Checked = True
            Regno.Text = FindNodeText("/ROOT/EVENT", "STAM", "REGNO", "?")
            Chasno.Text = FindNodeText("/ROOT/EVENT", "STAM", "CHASNO", "?")
            motorno.Text = FindNodeText("/ROOT/EVENT", "STAM", "MOTORNO", "?")
            Gearboxno.Text = FindNodeText("/ROOT/EVENT", "STAM", "GEARBOXNO", "?")
            forsikname.Text = FindNodeText("/ROOT/EVENT", "STAM", "INSURANCE_NAME", "?")
            policeno.Text = FindNodeText("/ROOT/EVENT", "STAM", "INSURANCE_NO", "?")
            ' kobdato receives its text here, and its Value is read further down for the
            ' personal-cost call, so this line has to stay before that one.
            kobdato.Text = FindNodeText("/ROOT/EVENT", "STAM", "DATE_BOUGTH", "?")
            kmvkob.Text = FindNodeText("/ROOT/EVENT", "STAM", "MILAGE_WHEN_BOUGHT", "?")
            kobspris.Text = FindNodeText("/ROOT/EVENT", "STAM", "PRICE_WHEN_BOUGHT", "?")
            forstreg.Text = FindNodeText("/ROOT/EVENT", "STAM", "FIRST_REG_DATO", "?")
            welcome1.Text = FindNodeText("/ROOT/EVENT", "STAM", "WELCOME", "?")
            keyno1.Text = FindNodeText("/ROOT/EVENT", "STAM", "KEYNO1", "?")
            keyno2.Text = FindNodeText("/ROOT/EVENT", "STAM", "KEYNO2", "?")
            keyno3.Text = FindNodeText("/ROOT/EVENT", "STAM", "KEYNO3", "?")
            enginetype.Text = FindNodeText("/ROOT/EVENT", "STAM", "ENGINETYPE", "?")
            enginesize.Text = FindNodeText("/ROOT/EVENT", "STAM", "ENGINESIZE", "?")
            performance.Text = FindNodeText("/ROOT/EVENT", "STAM", "PERFORMANCE", "?")
            tyresize.Text = FindNodeText("/ROOT/EVENT", "STAM", "TYRESIZE", "?")
            weigth1.Text = FindNodeText("/ROOT/EVENT", "STAM", "WEIGTH1", "?")
            weigth2.Text = FindNodeText("/ROOT/EVENT", "STAM", "WEIGTH2", "?")
            ' First periodic task: what to do, its month and mileage intervals, and the date and
            ' mileage when it was last done. These five controls drive ProgressBar1 and
            ' ProgressBar2 below, and alertlastdate1 must already hold its value when its Value is
            ' formatted for the month count.
            alertwhat1.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTWHAT1", "?")
            alertmonths1.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTMONTHS1", "?")
            alertmilage1.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTMILAGE1", "?")
            alertlastdate1.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTLASTDATE1", "?")
            alertlastmilage1.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTLASTMILAGE1", "?")

            ' Second periodic task, with the same five fields, driving ProgressBar3 and
            ' ProgressBar4.
            alertwhat2.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTWHAT2", "?")
            alertmonths2.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTMONTHS2", "?")
            alertmilage2.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTMILAGE2", "?")
            alertlastdate2.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTLASTDATE2", "?")
            alertlastmilage2.Text = FindNodeText("/ROOT/EVENT", "STAM", "ALERTLASTMILAGE2", "?")


            ' Placeholders for the worked-out figures. mineomkst is overwritten two lines down,
            ' while minekm and omkperkm are replaced after the progress bars are set.
            minekm.Text = "?" 'clear
            mineomkst.Text = "?"
            omkperkm.Text = "?"
            aktvurd.Text = FindNodeText("/ROOT/EVENT", "STAM", "ACT_VALUE", "?")
            ' Unlike the key-field reads, these four calls pass '?' in place of an event id and a
            ' keyword (SUM, FROM plus a date, NYESTE, MAX) as the last argument. The texts they
            ' return feed the season figure, the progress bars and the cost-per-distance figure
            ' below.
            mineomkst.Text = FindNodeText("/ROOT/EVENT", "?", "PRICE", "SUM")
            ' The keyword is FROM followed directly, with no space, by the purchase date in
            ' dd-MM-yyyy form. It depends on kobdato having been filled above.
            personomkst.Text = FindNodeText("/ROOT/EVENT", "?", "PRICE", "FROM" & kobdato.Value.ToString("dd-MM-yyyy"))
            ' maxkm is the reference mileage for the season figure, both mileage progress bars and
            ' the own-distance figure. Each use goes through Val, so a '?' or empty result counts
            ' as 0.
            maxkm.Text = FindNodeText("/ROOT/EVENT", "?", "MILAGE", "NYESTE")
            ' maxdate is only displayed. The date bars below measure against the current clock
            ' date, not against this value.
            maxdate.Text = FindNodeText("/ROOT/EVENT", "?", "DATE", "MAX")

            ' Cleared first, so a vehicle with no positive season-start mileage shows an empty
            ' field.
            kmseason.Text = ""
            ' The season figure is the highest mileage minus the season-start mileage, and is only
            ' shown when that start is above 0. Example: maxkm 52300 and a season-start mileage of
            ' 50000 give 2300.
            If Val(FindNodeText("/ROOT/EVENT", "SEASON_BEGIN", "MILAGE", "MAX")) > 0 Then kmseason.Text = Val(maxkm.Text) - Val(FindNodeText("/ROOT/EVENT", "SEASON_BEGIN", "MILAGE", "MAX"))

            If km_or_miles = "M" Then

            End If

            ' Each task's description is shown on two labels, one beside its mileage bar and one
            ' beside its month bar.
            Label43.Text = alertwhat1.Text
            Label44.Text = alertwhat1.Text
            Label45.Text = alertwhat2.Text
            Label46.Text = alertwhat2.Text

            ' Task 1's mileage bar runs from the mileage when last done to that plus the mileage
            ' interval. Example: last done at 40000 with an interval of 5000 gives a range of
            ' 40000 to 45000. ProgressBar throws ArgumentOutOfRangeException for a negative
            ' Minimum or Maximum, so these two fields must not hold negative numbers. Val of '?'
            ' gives 0, which is accepted.
            ProgressBar1.Minimum = Val(alertlastmilage1.Text)
            ProgressBar1.Maximum = Val(alertlastmilage1.Text) + Val(alertmilage1.Text)
            ProgressBar3.Minimum = Val(alertlastmilage2.Text)
            ProgressBar3.Maximum = Val(alertlastmilage2.Text) + Val(alertmilage2.Text)
            ' Value must lie within Minimum..Maximum or the ProgressBar throws, so maxkm is
            ' clamped. With the range 40000 to 45000, 38000 or an unknown 0 shows an empty bar at
            ' 40000, 47000 shows a full bar at 45000, and 43000 is shown as it is, three fifths
            ' along.
            If Val(maxkm.Text) = 0 Or Val(maxkm.Text) < ProgressBar1.Minimum Then
                ProgressBar1.Value = ProgressBar1.Minimum
            Else
                If Val(maxkm.Text) > ProgressBar1.Maximum Then
                    ProgressBar1.Value = ProgressBar1.Maximum
                Else
                    ProgressBar1.Value = Val(maxkm.Text)
                End If
            End If
            ' The same clamp for task 2, against ProgressBar3's range.
            If Val(maxkm.Text) = 0 Or Val(maxkm.Text) < ProgressBar3.Minimum Then
                ProgressBar3.Value = ProgressBar3.Minimum
            Else
                If Val(maxkm.Text) > ProgressBar3.Maximum Then
                    ProgressBar3.Value = ProgressBar3.Maximum
                Else
                    ProgressBar3.Value = Val(maxkm.Text)
                End If
            End If
            ' get current year and month
            year_month = Val(Mid(Now().ToString("dd-MM-yyyy"), 7, 4)) * 12
            ' Together with the line above, this turns today into a month count. The custom
            ' pattern dd-MM-yyyy uses literal hyphens, so the month always sits at characters 4-5
            ' and the year at 7-10 whatever the culture, and year*12+month gives a running month
            ' number.
            year_month = year_month + Val(Mid(Now().ToString("dd-MM-yyyy"), 4, 2))
            ' The same month count for the date on which task 1 was last done, read from the
            ' alertlastdate1 control loaded above.
            year_month_start = Val(Mid(alertlastdate1.Value.ToString("dd-MM-yyyy"), 7, 4)) * 12
            year_month_start = year_month_start + Val(Mid(alertlastdate1.Value.ToString("dd-MM-yyyy"), 4, 2))
            ' get current year and month
            ProgressBar2.Minimum = year_month_start
            ' The month bar spans from the last-done month to that plus the month interval.
            ' Example: last done in month 11 of year Y with a 6-month interval gives 12Y+11 to
            ' 12Y+17. In month 2 of year Y+1 the count is 12Y+14, so the bar stands halfway. The
            ' count is far above 0 for any real year, so the non-negative limit of ProgressBar is
            ' met.
            ProgressBar2.Maximum = ProgressBar2.Minimum + Val(alertmonths1.Text)
            ' Clamped like the mileage bars. A current month before the start shows an empty bar,
            ' and one past the end of the interval shows a full bar instead of throwing.
            If year_month = 0 Or year_month < ProgressBar2.Minimum Then
                ProgressBar2.Value = ProgressBar2.Minimum
            Else
                If year_month > ProgressBar2.Maximum Then
                    ProgressBar2.Value = ProgressBar2.Maximum
                Else
                    ProgressBar2.Value = year_month
                End If
            End If

            ' Recomputed for task 2 in the same way as for task 1. The current month count comes
            ' out the same, and only the start date differs.
            year_month = Val(Mid(Now().ToString("dd-MM-yyyy"), 7, 4)) * 12
            year_month = year_month + Val(Mid(Now().ToString("dd-MM-yyyy"), 4, 2))
            year_month_start = Val(Mid(alertlastdate2.Value.ToString("dd-MM-yyyy"), 7, 4)) * 12
            year_month_start = year_month_start + Val(Mid(alertlastdate2.Value.ToString("dd-MM-yyyy"), 4, 2))
            ' get current year and month
            ProgressBar4.Minimum = year_month_start
            ' Task 2's month range, built and clamped exactly like ProgressBar2's.
            ProgressBar4.Maximum = ProgressBar4.Minimum + Val(alertmonths2.Text)
            If year_month = 0 Or year_month < ProgressBar4.Minimum Then
                ProgressBar4.Value = ProgressBar4.Minimum
            Else
                If year_month > ProgressBar4.Maximum Then
                    ProgressBar4.Value = ProgressBar4.Maximum
                Else
                    ProgressBar4.Value = year_month
                End If
            End If
            ' An empty description hides both labels and both bars of that task. The bars were
            ' still given ranges and values above, so their fields are still read even when the
            ' task is not in use.
            If alertwhat1.Text = "" Then
                Label43.Visible = False
                Label44.Visible = False
                ProgressBar1.Visible = False
                ProgressBar2.Visible = False
            End If
            ' The same hiding rule for task 2's labels and bars.
            If alertwhat2.Text = "" Then
                Label45.Visible = False
                Label46.Visible = False
                ProgressBar3.Visible = False
                ProgressBar4.Visible = False
            End If
            ' Own distance is the highest recorded mileage minus the mileage at purchase. Both go
            ' through Val, so '?' counts as 0. Example: 52300 minus 40000 gives 12300.
            minekm.Text = Val(maxkm.Text)
            minekm.Text = Val(minekm.Text) - Val(kmvkob.Text)
            If km_or_miles = "M" Then
            End If
            ' A single space, not '?', is what shows when no cost per distance can be worked out.
            omkperkm.Text = " " 'init
            ' The test for a value above 0 means a zero distance never reaches the division.
            ' Example: personal costs of 24600 over 12300 give 2.00. Format uses the current
            ' culture's decimal separator.
            If Val(minekm.Text) > 0 Then
                omkperkm.Text = Format(Val(personomkst.Text) / Val(minekm.Text), "##0.00")
            End If
            ' A negative own distance is blanked rather than shown. This happens, for example,
            ' when maxkm is unknown (0) but a purchase mileage of 40000 is set, giving -40000.
            ' omkperkm has already stayed a space in that case.
            If Val(minekm.Text) < 0 Then
                minekm.Text = " "
            End If

            objnodelist = xmldoc.selectNodes("/ROOT/EVENT")
            objxmldomnode = objnodelist.nextNode() 'get first event-node
            ' ======================= find next and do same =====================
            Do While Not objxmldomnode Is Nothing
                If objxmldomnode.getAttribute("EVENTID") <> "STAM" Then

                End If
                objxmldomnode = objnodelist.nextNode() 'get next event-node
            Loop

            ' Flags for the three text-only kinds. Each is set to 1 below once at least one such
            ' event is added, and stays 0 otherwise.
            is_there_historie = 0
            is_there_mangler = 0
            is_there_kontakt = 0
            ' A fresh node list is taken because nextNode in the loop above has already walked the
            ' first list to its end.
            objnodelist = xmldoc.selectNodes("/ROOT/EVENT")

            objxmldomnode = objnodelist.nextNode()
            ' Walks the EVENT nodes in document order. nextNode returns Nothing after the last
            ' one, which ends the loop.
            Do Until objxmldomnode Is Nothing
                ' The STAM node holds the key data read above and is never listed as an event.
                If objxmldomnode.getAttribute("EVENTID") <> "STAM" Then
                    ' Cleared for each event, so one without a stamp, price or text takes nothing
                    ' from the event before it.
                    worker = ""
                    xxpris = ""
                    xxtekst = ""
                    ' Attributes are not child nodes, so an event with attributes but no child
                    ' elements is skipped here. Because worker has just been cleared, such an
                    ' event adds no row.
                    If objxmldomnode.hasChildNodes Then ' skipped attribs
                        nodelist = objxmldomnode.childNodes ' get a nodetype nodelist (may not contain ATTRIBS)
                        ' Each child is checked once, and the order of the children does not
                        ' matter, because the row is written only after all of them are read. If
                        ' an event has two PRICE or two TEXT children, the last one read is kept.
                        For child_index = 0 To nodelist.length - 1
                            xxnode = objxmldomnode.childNodes.Item(child_index)
                            ' Only the child named EVENTTYPE supplies the stamp. Its STAMP
                            ' attribute is read, not its text.
                            If xxnode.nodeName = "EVENTTYPE" Then
                                workerx = xxnode.getAttribute("STAMP")
                                ' Only a non-empty stamp lets this event produce a row. An event
                                ' whose EVENTTYPE has an empty stamp is dropped from every table.
                                If workerx <> "" Then
                                    ' workxxxx is assigned only here, in the same branch that sets
                                    ' worker. So the check after the child loop never acts on an
                                    ' id left over from an earlier event. The raw id chooses the
                                    ' target table, while the translated form goes into dt_all's
                                    ' type column.
                                    workxxxx = objxmldomnode.getAttribute("EVENTID")
                                    xxevent_type = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") 'for all
                                    ' The date is the text after the first hyphen up to and
                                    ' including the first space. Example: for a stamp 'A-1-2-3 45'
                                    ' the hyphen is at 2 and the space at 8, so Mid takes 6
                                    ' characters from position 3 and gives '1-2-3 ' with its
                                    ' trailing space. The stamp needs a space after its first
                                    ' hyphen. Otherwise the length here turns negative, or the
                                    ' start below becomes 0, and Mid raises ArgumentException.
                                    xxdato = Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-"))
                                    ' The mileage is everything from the first space onward, so it
                                    ' keeps a leading space: ' 45' in the example above.
                                    xxkm_stand = Mid(workerx, InStr(workerx, " "))


                                    ' worker repeats the same date and mileage pieces as a
                                    ' readable sentence, followed by a run of spaces, '¤' and the
                                    ' raw stamp. In this method its content matters only to the
                                    ' non-empty check after the child loop.
                                    If Mid(MY_Language, 1, 2) = "Da" Then

                                        worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") _
                                        & "  ved dato " _
                                        & Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                        & "  Km  " _
                                        & Mid(workerx, InStr(workerx, " ")) _
                                        & "                                      ¤" _
                                        & workerx
                                        ' For miles the sentence is rebuilt with the word Miles in
                                        ' place of Km. The number itself is left unchanged.
                                        If km_or_miles = "M" Then ' convert to miles
                                            worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") _
                                            & "  ved dato " _
                                            & Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                            & "  Miles  " _
                                            & Mid(workerx, InStr(workerx, " ")) _
                                            & "                                      ¤" _
                                            & workerx
                                        End If

                                    Else
                                        ' The English sentence has the same layout as the Danish
                                        ' one: translated type, date, mileage, spaces, '¤' and the
                                        ' raw stamp.
                                        worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") _
                                        & "  at date " _
                                        & Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                        & "  Km  " _
                                        & Mid(workerx, InStr(workerx, " ")) _
                                        & "                                      ¤" _
                                        & workerx
                                        ' The English miles form differs only in the unit word, as
                                        ' in the Danish branch.
                                        If km_or_miles = "M" Then ' convert to miles
                                            worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") _
                                            & "  at date dato " _
                                            & Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                            & "  Miles  " _
                                            & Mid(workerx, InStr(workerx, " ")) _
                                            & "                                      ¤" _
                                            & workerx
                                        End If

                                    End If
                                End If

                            End If
                            ' PRICE and TEXT are taken as the element's text content, which in
                            ' MSXML also includes the text of any nested elements.
                            If xxnode.nodeName = "PRICE" Then
                                xxpris = xxnode.text
                            End If
                            ' The text is kept untrimmed here. Each table trims it as it adds the
                            ' row.
                            If xxnode.nodeName = "TEXT" Then
                                xxtekst = xxnode.text
                            End If

                        Next
                    End If
                    ' worker is non-empty only if a stamped EVENTTYPE child was seen, so unstamped
                    ' events stay out of every table, dt_all included.
                    If worker <> "" Then
                        ' The raw EVENTID selects at most one type table. The ids compared are all
                        ' different, so an event never lands in two of them, and an id that
                        ' matches none reaches only dt_all. Mid(LTrim(text), 1) is just the text
                        ' with its leading blanks removed.
                        If workxxxx = "LOG" Then
                            dt_log.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        If workxxxx = "REPAIR" Then
                            dt_rep.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        If workxxxx = "SEASON_BEGIN" Then
                            dt_season_start.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        If workxxxx = "SEASON_END" Then
                            dt_season_slut.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        ' Missing/to-do, contact and history events keep only their text. Their
                        ' date, mileage and price are dropped, and the matching flag is raised.
                        If workxxxx = "MISSING_TO_DO" Then
                            dt_mangler.Rows.Add(Mid(LTrim(xxtekst), 1))
                            is_there_mangler = 1
                        End If
                        If workxxxx = "FUELLING" Then
                            dt_tankning.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        If workxxxx = "ARRANGEMENT" Then
                            dt_arrangement.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If
                        If workxxxx = "CONTACT_INFO" Then
                            dt_kontakt.Rows.Add(Mid(LTrim(xxtekst), 1))
                            is_there_kontakt = 1
                        End If
                        ' History text is trimmed at both ends, like the text in dt_all, while the
                        ' other type tables trim only the left side.
                        If workxxxx = "HISTORY" Then
                            dt_historie.Rows.Add(LTrim(RTrim(xxtekst)))
                            is_there_historie = 1
                        End If
                        If workxxxx = "MOT" Then
                            dt_syn.Rows.Add(xxdato, xxkm_stand, Mid(LTrim(xxtekst), 1), xxpris)
                        End If

                        ' Every stamped non-STAM event gets a row here, with the translated type
                        ' in the first column and the same date, mileage and price strings as its
                        ' type table.
                        dt_all.Rows.Add(xxevent_type, xxdato, xxkm_stand, LTrim(RTrim(xxtekst)), xxpris)

                        ' Counts exactly the rows just added to dt_all.
                        MY_antalevents = MY_antalevents + 1
                        DataGridView_log.Refresh()

                    End If
                End If 'match on "STAM"
                ' The advance sits outside the STAM check, so the STAM node is stepped past like
                ' any other and the loop cannot stall on it.
                objxmldomnode = objnodelist.nextNode() 'get next event-node
            Loop
            ' Any table that got no events receives one row of single spaces, one per column: five
            ' for dt_all, four for the four-column tables and one for the text-only ones. Each
            ' grid bound below therefore shows a row, and MY_antalevents is not raised for these
            ' rows.
            If dt_all.Rows.Count = 0 Then
                dt_all.Rows.Add(" ", " ", " ", " ", " ")
            End If
            If dt_log.Rows.Count = 0 Then
                dt_log.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_rep.Rows.Count = 0 Then
                dt_rep.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_season_start.Rows.Count = 0 Then
                dt_season_start.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_kontakt.Rows.Count = 0 Then
                dt_kontakt.Rows.Add(" ")
            End If
            If dt_season_slut.Rows.Count = 0 Then
                dt_season_slut.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_mangler.Rows.Count = 0 Then
                dt_mangler.Rows.Add(" ")
            End If
            If dt_tankning.Rows.Count = 0 Then
                dt_tankning.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_arrangement.Rows.Count = 0 Then
                dt_arrangement.Rows.Add(" ", " ", " ", " ")
            End If
            If dt_historie.Rows.Count = 0 Then
                dt_historie.Rows.Add(" ")
            End If
            If dt_syn.Rows.Count = 0 Then
                dt_syn.Rows.Add(" ", " ", " ", " ")
            End If

            ' Only a language string whose first two characters are exactly 'Da' (case-sensitive)
            ' selects Danish. Any other value, including an empty one, gets the English branch.
            If Mid(MY_Language, 1, 2) = "Da" Then
                ToolTip1.SetToolTip(Label21, "Her indtastes mærke og model")
                ' A field's tooltip is copied from its label with GetToolTip, so the label's
                ' SetToolTip must come first, as it does throughout both branches. Reversing a
                ' pair would give the field the previous or an empty tooltip.
                ToolTip1.SetToolTip(markmodel, ToolTip1.GetToolTip(Label21))
                ToolTip1.SetToolTip(Label5, "Her indtastes registreringsnummer")
                ToolTip1.SetToolTip(Regno, ToolTip1.GetToolTip(Label5))
                ToolTip1.SetToolTip(Label6, "Her indtastes chassis- eller stel-nummer")
                ToolTip1.SetToolTip(Chasno, ToolTip1.GetToolTip(Label6))
                ToolTip1.SetToolTip(Label7, "Her indtastes motornummer")
                ToolTip1.SetToolTip(motorno, ToolTip1.GetToolTip(Label7))
                ToolTip1.SetToolTip(Label2, "Her indtastes gearkassenummer")
                ToolTip1.SetToolTip(Gearboxno, ToolTip1.GetToolTip(Label2))
                ToolTip1.SetToolTip(Label3, "Her indtastes navnet på forsikringselskabet")
                ToolTip1.SetToolTip(forsikname, ToolTip1.GetToolTip(Label3))
                ToolTip1.SetToolTip(Label4, "Her indtastes police-nummeret")
                ToolTip1.SetToolTip(policeno, ToolTip1.GetToolTip(Label4))
                ToolTip1.SetToolTip(Label8, "Her indtastes købsdato")
                ToolTip1.SetToolTip(kobdato, ToolTip1.GetToolTip(Label8))
                ToolTip1.SetToolTip(Label9, "Her indtastes kilometer/miles-tæller ved køb")
                ToolTip1.SetToolTip(kmvkob, ToolTip1.GetToolTip(Label9))
                ToolTip1.SetToolTip(Label10, "Købspris")
                ToolTip1.SetToolTip(kobspris, ToolTip1.GetToolTip(Label10))
                ToolTip1.SetToolTip(Label11, "Her indtastes dato for første registrering")
                ToolTip1.SetToolTip(forstreg, ToolTip1.GetToolTip(Label11))
                ' Both radio buttons share the K/M explanation set on Label22.
                ToolTip1.SetToolTip(Label22, "Her sættes et K eller et M, alt efter om køretøjet tæller i Kilometre eller Miles.")
                ToolTip1.SetToolTip(RadioButton1, ToolTip1.GetToolTip(Label22))
                ToolTip1.SetToolTip(RadioButton2, ToolTip1.GetToolTip(Label22))
                ToolTip1.SetToolTip(Label15, "Her indtastes den aktuelle vurdeing af køretøjets værdi")
                ToolTip1.SetToolTip(aktvurd, ToolTip1.GetToolTip(Label15))
                ToolTip1.SetToolTip(Label13, "Her returnerer systemet et summering af alle omkostningerne")
                ToolTip1.SetToolTip(mineomkst, ToolTip1.GetToolTip(Label13))
                ToolTip1.SetToolTip(Label25, "Her returnerer systemet et summering af omkostningerne siden køb")
                ToolTip1.SetToolTip(personomkst, ToolTip1.GetToolTip(Label25))
                ToolTip1.SetToolTip(Label14, "Her returnerer systemet en omkostning per kilometer/mile")
                ToolTip1.SetToolTip(omkperkm, ToolTip1.GetToolTip(Label14))
                ToolTip1.SetToolTip(Label12, "Her returnerer systemet hvor mange km/miles, der er kørt siden købet")
                ToolTip1.SetToolTip(minekm, ToolTip1.GetToolTip(Label12))
                ToolTip1.SetToolTip(Label17, "Her returnerer systemet det højeste kilometer/miles-antal, der er registreret")
                ToolTip1.SetToolTip(maxkm, ToolTip1.GetToolTip(Label17))
                ToolTip1.SetToolTip(Label19, "Her returnerer systemet den højseste dato, der er registreret")
                ToolTip1.SetToolTip(maxdate, ToolTip1.GetToolTip(Label19))
                ToolTip1.SetToolTip(Label20, "Her returnerer systemet hvor mange km/miles, der er kørt i sæsonen")
                ToolTip1.SetToolTip(kmseason, ToolTip1.GetToolTip(Label20))
                ToolTip1.SetToolTip(Label26, "Når man peger på et billede vha de nederste navigations-felter, vil det fulde navn blive indsat her. Man kan også indtaste navnet her direkte. Hvis det ikke er et validt billede, vil billede-feltet blive blankt !")
                ToolTip1.SetToolTip(Button2, "Klik her for at navigere til det rette billede")
                ToolTip1.SetToolTip(welcome1, ToolTip1.GetToolTip(Label26))
                ToolTip1.SetToolTip(PictureBox1, "Når man peger på et billede vil det blive vist her i denne boks. Hvis man peger på noget der ikke er et validt billede, vil det blive blankt !")
                ToolTip1.SetToolTip(Button1, "Klik her for at lukke")
                ' Buttons 6 to 10 copy Button3's tooltip here and its caption further down, so
                ' Button3 has to be set before them in both cases.
                ToolTip1.SetToolTip(Button3, "Klik her for at rette stam-oplysningerne")
                ToolTip1.SetToolTip(Button6, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button7, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button8, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button9, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button10, ToolTip1.GetToolTip(Button3))

                ToolTip1.SetToolTip(Button4, "Klik her for at slette alt vedr. dette køretøj")
                ToolTip1.SetToolTip(Button5, "Klik her for at rette/oprette begivenheder til dette køretøj")

                ToolStripMenuItem1.Text = "Detaljer for begivenhed"
                ToolStripMenuItem2.Text = "Opret ny begivenhed"
                ToolStripMenuItem3.Text = "Slet begivenhed"
                ToolStripMenuItem4.Text = "Billeder til begivenhed"

                ' Tooltips for the key, engine, tyre and weight labels, copied onto their fields
                ' just below.
                ToolTip1.SetToolTip(Label16, "Her angives evt. nøglenr. 1")
                ToolTip1.SetToolTip(Label18, "Her angives evt. nøglenr. 2")
                ToolTip1.SetToolTip(Label23, "Her angives evt. nøglenr. 3")
                ToolTip1.SetToolTip(Label27, "Her angives motortype; f.eks. 6 Cyl række")
                ToolTip1.SetToolTip(Label28, "Her angives motorstørrelse i CCM eller CU-inches")
                ToolTip1.SetToolTip(Label29, "Her angives ydelsen; f.eks. 130Kw eller 210 HK")
                ToolTip1.SetToolTip(Label30, "Her angives dæk-størrelsen")
                ToolTip1.SetToolTip(Label31, "Her angives egen-vægten")
                ToolTip1.SetToolTip(Label32, "Her angives toatlvægten")

                ToolTip1.SetToolTip(keyno1, ToolTip1.GetToolTip(Label16))
                ToolTip1.SetToolTip(keyno2, ToolTip1.GetToolTip(Label18))
                ToolTip1.SetToolTip(keyno3, ToolTip1.GetToolTip(Label23))
                ToolTip1.SetToolTip(enginetype, ToolTip1.GetToolTip(Label27))
                ToolTip1.SetToolTip(enginesize, ToolTip1.GetToolTip(Label28))
                ToolTip1.SetToolTip(performance, ToolTip1.GetToolTip(Label29))
                ToolTip1.SetToolTip(tyresize, ToolTip1.GetToolTip(Label30))
                ToolTip1.SetToolTip(weigth1, ToolTip1.GetToolTip(Label31))
                ToolTip1.SetToolTip(weigth2, ToolTip1.GetToolTip(Label32))

                Label16.Text = "Nøglenr. 1"
                Label18.Text = "Nøglenr. 2"
                Label23.Text = "Nøglenr. 3"
                Label27.Text = "Motortype"
                Label28.Text = "Motorstørrelse"
                Label29.Text = "Ydelse"
                Label30.Text = "Dæk-størrelse"
                Label31.Text = "Egen-vægt"
                Label32.Text = "Totalvægt"

                ' Task 1 uses Label33 to Label37 in order, while task 2's matching labels run
                ' backwards from Label42 to Label38. Each pair gets the same texts.
                ToolTip1.SetToolTip(Label33, "Beskriv arbejdet; f.eks. 'olie-skift'")
                ToolTip1.SetToolTip(Label34, "Hvor mange måneder imellem hver gang")
                ToolTip1.SetToolTip(Label35, "Hvor mange km/miles mellem hver gang")
                ToolTip1.SetToolTip(Label36, "Dato for sidste gang udført")
                ToolTip1.SetToolTip(Label37, "Km/miles-stand for sidste gang udført")
                ToolTip1.SetToolTip(alertwhat1, ToolTip1.GetToolTip(Label33))
                ToolTip1.SetToolTip(alertmonths1, ToolTip1.GetToolTip(Label34))
                ToolTip1.SetToolTip(alertmilage1, ToolTip1.GetToolTip(Label35))
                ToolTip1.SetToolTip(alertlastdate1, ToolTip1.GetToolTip(Label36))
                ToolTip1.SetToolTip(alertlastmilage1, ToolTip1.GetToolTip(Label37))

                ToolTip1.SetToolTip(Label42, "Beskriv arbejdet; f.eks. 'olie-skift'")
                ToolTip1.SetToolTip(Label41, "Hvor mange måneder imellem hver gang")
                ToolTip1.SetToolTip(Label40, "Hvor mange km/miles mellem hver gang")
                ToolTip1.SetToolTip(Label39, "Dato for sidste gang udført")
                ToolTip1.SetToolTip(Label38, "Km/miles-stand for sidste gang udført")
                ToolTip1.SetToolTip(alertwhat2, ToolTip1.GetToolTip(Label42))
                ToolTip1.SetToolTip(alertmonths2, ToolTip1.GetToolTip(Label41))
                ToolTip1.SetToolTip(alertmilage2, ToolTip1.GetToolTip(Label40))
                ToolTip1.SetToolTip(alertlastdate2, ToolTip1.GetToolTip(Label39))
                ToolTip1.SetToolTip(alertlastmilage2, ToolTip1.GetToolTip(Label38))


                ' Labels 43 to 46 already show the task descriptions set earlier, so only their
                ' tooltips are set here, not their text.
                ToolTip1.SetToolTip(Label43, "Navnet på det arbejde der checkes")
                ToolTip1.SetToolTip(Label44, "Navnet på det arbejde der checkes")
                ToolTip1.SetToolTip(Label45, "Navnet på det arbejde der checkes")
                ToolTip1.SetToolTip(Label46, "Navnet på det arbejde der checkes")

                ' ProgressBar1 and ProgressBar3 are the mileage bars, and ProgressBar2 and
                ' ProgressBar4 the month bars, matching the ranges set above.
                ToolTip1.SetToolTip(ProgressBar1, "Her vises hvor tæt du er på, at skulle udføre dette arbejde med hensyn til km/miles")
                ToolTip1.SetToolTip(ProgressBar2, "Her vises hvor tæt du er på, at skulle udføre dette arbejde med hensyn til tidsinterval")
                ToolTip1.SetToolTip(ProgressBar3, "Her vises hvor tæt du er på, at skulle udføre dette arbejde med hensyn til km/miles")
                ToolTip1.SetToolTip(ProgressBar4, "Her vises hvor tæt du er på, at skulle udføre dette arbejde med hensyn til tidsinterval")

                Label33.Text = "Hvad skal gøres ?"
                Label34.Text = "Antal måneders interval :"
                Label35.Text = "Eller antal km/miles interval :"
                Label36.Text = "Sidst udført (dd/mm/åååå) :"
                Label37.Text = "Sidst udført ved km/miles :"
                Label42.Text = "Hvad skal gøres ?"
                Label41.Text = "Antal måneders interval :"
                Label40.Text = "Eller antal km/miles interval :"
                Label39.Text = "Sidst udført (dd/mm/åååå) :"
                Label38.Text = "Sidst udført ved km/miles :"

                ' The header label adds VehichleNameX to the fixed text.
                Label1.Text = "Stam-oplysninger til køretøjet : " & VehichleNameX
                Label2.Text = "Gearkassenummer:"
                Label3.Text = "Forsikringsselskab :"
                Label4.Text = "Policenummer:"
                Label5.Text = "Registreringsnummer :"
                Label6.Text = "Chassis/stelnummer :"
                Label7.Text = "Motornummer :"
                Label8.Text = "Købsdato:"
                Label9.Text = "Kmstand ved køb :"
                Label10.Text = "Købspris:"
                Label11.Text = "Første reg. dato:"
                Label12.Text = "Egne kørte km:"
                Label13.Text = "Totalomkostninger:"
                Label14.Text = "Pris per km.:"
                Label15.Text = "Aktuel vurdering:"
                Label17.Text = "Højeste km registreret:"
                Label19.Text = "På dato:"
                Label20.Text = "KM i sæson:"
                Label21.Text = "Mærke og Model"
                Label22.Text = "Speedometer viser :"
                Label26.Text = "Indsæt fil-navn for forside-billede. Billede kan også vælges ved at klikke på 'gennemse'"
                Label24.Text = "KlassikerLog - En elektronisk kørebog designet til klassiske køretøjer ."
                Label25.Text = "Mine omkostninger:"
                ' An ampersand in a button caption makes the following letter its Alt-key
                ' shortcut.
                Button1.Text = "&Luk"
                Button2.Text = "Gennemse"
                Button3.Text = "&Gem"
                ' Copies Button3's caption, which must already be set above.
                Button6.Text = Button3.Text
                Button7.Text = Button3.Text
                Button8.Text = Button3.Text
                Button9.Text = Button3.Text
                Button10.Text = Button3.Text

                Button4.Text = "&Slet alt om dette køretøj"
                Button5.Text = "Indberet &Begivenheder"

                ' TabPage6 gets a caption but, unlike pages 1 to 5, no tooltip in either language.
                TabPage1.Text = "Identitet"
                TabPage2.Text = "Numre"
                TabPage3.Text = "Økonomi"
                TabPage4.Text = "Købsinfo"
                TabPage5.Text = "Ydelse/data"
                TabPage6.Text = "Periodiske jobs"

                ToolTip1.SetToolTip(TabPage1, "Her er de felter grupperet som omhandler køretøjets identitet")
                ToolTip1.SetToolTip(TabPage2, "Her er de felter grupperet som omhandler køretøjets numre")
                ToolTip1.SetToolTip(TabPage3, "Her er de felter grupperet som omhandler køretøjets økonomi")
                ToolTip1.SetToolTip(TabPage4, "Her er de felter grupperet som omhandler køretøjets køb")
                ToolTip1.SetToolTip(TabPage5, "Her er de felter grupperet som omhandler køretøjets ydelse")
                ToolTip1.SetToolTip(TabControl2, "Her er diverse begivenheder til køretøjet. Klik på linie for de enkelte begivender for at vise/slette eller oprette begivenhed")
                ToolTip1.SetToolTip(log_option, "Her føres begivenheder af typen 'Log'")
                ToolTip1.SetToolTip(rep_option, "Her føres begivenheder af typen 'reparation/Service'")
                ToolTip1.SetToolTip(season_start_option, "Her føres begivenheder af typen 'Sæson_start'")
                ToolTip1.SetToolTip(season_slut_option, "Her føres begivenheder af typen 'Sæson_slut'")
                ToolTip1.SetToolTip(mangler_option, "Her føres begivenheder af typen 'Mangler'. Typisk gemmer man her de ting man mangler at købe eller lave.")
                ToolTip1.SetToolTip(tankning_option, "Her føres begivenheder af typen 'tankning'")
                ToolTip1.SetToolTip(arrangement_option, "Her føres begivenheder af typen 'arrangement'")
                ToolTip1.SetToolTip(kontakt_option, "Her føres begivenheder af typen :'kontakter'. Typisk gemmer man her navne/adresser på forhandlere af dele m.m.")
                ToolTip1.SetToolTip(syn_option, "Her føres begivenheder af typen 'syn'. Typisk gemmer man her oplysninger om hvert eneste syn")
                ToolTip1.SetToolTip(hist_option, "Her føres begivenheder af typen 'historie'. Typisk gemmer man her oplysninger om køretøjest historie")
                ToolTip1.SetToolTip(alle_option, "Her samles alle begivenheder sorteret på dato/km-stand")

                ' Each grid reuses the tooltip of its matching option control, so the option
                ' tooltips above must be set first.
                ToolTip1.SetToolTip(DataGridView_log, ToolTip1.GetToolTip(log_option))
                ToolTip1.SetToolTip(DataGridView_rep, ToolTip1.GetToolTip(rep_option))
                ToolTip1.SetToolTip(DataGridView_season_start, ToolTip1.GetToolTip(season_start_option))
                ToolTip1.SetToolTip(DataGridView_season_slut, ToolTip1.GetToolTip(season_slut_option))
                ToolTip1.SetToolTip(DataGridView_mangler, ToolTip1.GetToolTip(mangler_option))
                ToolTip1.SetToolTip(DataGridView_tankning, ToolTip1.GetToolTip(tankning_option))
                ToolTip1.SetToolTip(DataGridView_arrangement, ToolTip1.GetToolTip(arrangement_option))
                ToolTip1.SetToolTip(DataGridView_kontakt, ToolTip1.GetToolTip(kontakt_option))
                ToolTip1.SetToolTip(DataGridView_syn, ToolTip1.GetToolTip(syn_option))
                ToolTip1.SetToolTip(DataGridView_historie, ToolTip1.GetToolTip(hist_option))
                ToolTip1.SetToolTip(DataGridView_all, ToolTip1.GetToolTip(alle_option))


                ' Captions for the eleven option controls, one per event table.
                log_option.Text = "Log"
                rep_option.Text = "Rep/Service"
                season_start_option.Text = "Sæson_start"
                season_slut_option.Text = "Sæson_slut"
                mangler_option.Text = "Mangler"
                tankning_option.Text = "Tankning"
                arrangement_option.Text = "Arrangement"
                kontakt_option.Text = "Kontakter"
                syn_option.Text = "Syn"
                hist_option.Text = "Historie"
                alle_option.Text = "Alt"
            Else
                ' The English texts, set with the same label-then-field copying as the Danish
                ' ones.
                ToolTip1.SetToolTip(Label21, "Here you can type in the mark and model of the vehicle")
                ToolTip1.SetToolTip(markmodel, ToolTip1.GetToolTip(Label21))
                ToolTip1.SetToolTip(Label5, "Here you can type in the registration number")
                ToolTip1.SetToolTip(Regno, ToolTip1.GetToolTip(Label5))
                ToolTip1.SetToolTip(Label6, "Here you can type in the chassis/frame-number")
                ToolTip1.SetToolTip(Chasno, ToolTip1.GetToolTip(Label6))
                ToolTip1.SetToolTip(Label7, "Here you can type in the engine-number")
                ToolTip1.SetToolTip(motorno, ToolTip1.GetToolTip(Label7))
                ToolTip1.SetToolTip(Label2, "Her you can type in the gearbox-number")
                ToolTip1.SetToolTip(Gearboxno, ToolTip1.GetToolTip(Label2))
                ToolTip1.SetToolTip(Label3, "Her you can type in the name of your insurance-company")
                ToolTip1.SetToolTip(forsikname, ToolTip1.GetToolTip(Label3))
                ToolTip1.SetToolTip(Label4, "Here you can type in the insurance-policy number")
                ToolTip1.SetToolTip(policeno, ToolTip1.GetToolTip(Label4))
                ToolTip1.SetToolTip(Label8, "Here you can type in the date of purchase")
                ToolTip1.SetToolTip(kobdato, ToolTip1.GetToolTip(Label8))
                ToolTip1.SetToolTip(Label9, "Here you can type in the mileage at time of purchase")
                ToolTip1.SetToolTip(kmvkob, ToolTip1.GetToolTip(Label9))
                ToolTip1.SetToolTip(Label10, "Here you can type in the purchase-price of the vehicle")
                ToolTip1.SetToolTip(kobspris, ToolTip1.GetToolTip(Label10))
                ToolTip1.SetToolTip(Label11, "Here you can type in the date of first registration")
                ToolTip1.SetToolTip(forstreg, ToolTip1.GetToolTip(Label11))
                ToolTip1.SetToolTip(Label22, "Here you must indicate if the mileage-counter is in km (K) or miles (M).")
                ToolTip1.SetToolTip(RadioButton1, ToolTip1.GetToolTip(Label22))
                ToolTip1.SetToolTip(RadioButton2, ToolTip1.GetToolTip(Label22))
                ToolTip1.SetToolTip(Label15, "Here you can type in the actual value of the vehicle")
                ToolTip1.SetToolTip(aktvurd, ToolTip1.GetToolTip(Label15))
                ToolTip1.SetToolTip(Label13, "Here the system will return a summarization of all costs")
                ToolTip1.SetToolTip(mineomkst, ToolTip1.GetToolTip(Label13))
                ToolTip1.SetToolTip(Label25, "Here the system will return a summarization of all costs since purchase")
                ToolTip1.SetToolTip(personomkst, ToolTip1.GetToolTip(Label25))
                ToolTip1.SetToolTip(Label14, "Here the system will return the cost per kilometer/mile")
                ToolTip1.SetToolTip(omkperkm, ToolTip1.GetToolTip(Label14))
                ToolTip1.SetToolTip(Label12, "Here the system will return how many km/miles has been driven since the purchase.")
                ToolTip1.SetToolTip(minekm, ToolTip1.GetToolTip(Label12))
                ToolTip1.SetToolTip(Label17, "Here the system will return the highest kilometer/miles-number, registered")
                ToolTip1.SetToolTip(maxkm, ToolTip1.GetToolTip(Label17))
                ToolTip1.SetToolTip(Label19, "Here the system will return the highest date registered")
                ToolTip1.SetToolTip(maxdate, ToolTip1.GetToolTip(Label19))
                ToolTip1.SetToolTip(Label20, "Here the system will return how many km/miles, that has been driven in this season")
                ToolTip1.SetToolTip(kmseason, ToolTip1.GetToolTip(Label20))
                ' The English branch sets the PictureBox tooltip before Label26, and the Danish
                ' branch after it. Neither is copied from the other, so the order has no effect.
                ToolTip1.SetToolTip(PictureBox1, "When you point at a picture, it will be shown here. If you point to a file that is not a valid picture-file the box bill be blank !")
                ToolTip1.SetToolTip(Label26, "When you point at a picture, using the navigation-button, the system will fill in the full name here. You can, however, also type it in directly. If it is not a valid picture-file, the image-field will be blanked !")
                ToolTip1.SetToolTip(Button2, "Click to navigate to a picture use windows file-explorer")
                ToolTip1.SetToolTip(welcome1, ToolTip1.GetToolTip(Label26))
                ToolTip1.SetToolTip(Button1, "Click here to close the panel")
                ' Buttons 6 to 10 copy this tooltip straight away and copy Button3's caption
                ' further down.
                ToolTip1.SetToolTip(Button3, "Click here to save the information")
                ToolTip1.SetToolTip(Button6, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button7, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button8, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button9, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button10, ToolTip1.GetToolTip(Button3))
                ToolTip1.SetToolTip(Button4, "Click here to delete all information of this vehicle")
                ToolTip1.SetToolTip(Button5, "Click here to enter the panels to change or add events for this vehicle")

                ToolStripMenuItem1.Text = "Properties for event"
                ToolStripMenuItem2.Text = "Create new event"
                ToolStripMenuItem3.Text = "Delete event"
                ToolStripMenuItem4.Text = "Pictures for event"

                ' English tooltips for the key, engine, tyre and weight labels, copied onto their
                ' fields below.
                ToolTip1.SetToolTip(Label16, "Here you van type in keynumber 1")
                ToolTip1.SetToolTip(Label18, "Here you van type in keynumber 2")
                ToolTip1.SetToolTip(Label23, "Here you van type in keynumber 3")
                ToolTip1.SetToolTip(Label27, "Here you van type in the engine-type, like 8 Cyl V")
                ToolTip1.SetToolTip(Label28, "Here you van type in the engine displacement, in CCM or CU-inches")
                ToolTip1.SetToolTip(Label29, "Here you van type in engine performance, like 130Kw eller 210 HK")
                ToolTip1.SetToolTip(Label30, "Here you van type in the tyre-size")
                ToolTip1.SetToolTip(Label31, "Here you van type in the weigth of the vehicle")
                ToolTip1.SetToolTip(Label32, "Here you van type in the wrigth of the vehicle totally loaden ")

                ToolTip1.SetToolTip(keyno1, ToolTip1.GetToolTip(Label16))
                ToolTip1.SetToolTip(keyno2, ToolTip1.GetToolTip(Label18))
                ToolTip1.SetToolTip(keyno3, ToolTip1.GetToolTip(Label23))
                ToolTip1.SetToolTip(enginetype, ToolTip1.GetToolTip(Label27))
                ToolTip1.SetToolTip(enginesize, ToolTip1.GetToolTip(Label28))
                ToolTip1.SetToolTip(performance, ToolTip1.GetToolTip(Label29))
                ToolTip1.SetToolTip(tyresize, ToolTip1.GetToolTip(Label30))
                ToolTip1.SetToolTip(weigth1, ToolTip1.GetToolTip(Label31))
                ToolTip1.SetToolTip(weigth2, ToolTip1.GetToolTip(Label32))

                Label16.Text = "Key number 1"
                Label18.Text = "Key number 2"
                Label23.Text = "Key number 3"
                Label27.Text = "Enginetype"
                Label28.Text = "Enginesize"
                Label29.Text = "Performance"
                Label30.Text = "Tyresize"
                Label31.Text = "Empty weigth"
                Label32.Text = "Max weigth"


                ' Task labels in the same numbering as the Danish branch: 33 to 37 for task 1, 42
                ' down to 38 for task 2.
                ToolTip1.SetToolTip(Label33, "Describe the work; like 'olie-change'")
                ToolTip1.SetToolTip(Label34, "How many months between the work")
                ToolTip1.SetToolTip(Label35, "How many km/miles between the work")
                ToolTip1.SetToolTip(Label36, "Date for last time done")
                ToolTip1.SetToolTip(Label37, "Milage for last time done")
                ToolTip1.SetToolTip(alertwhat1, ToolTip1.GetToolTip(Label33))
                ToolTip1.SetToolTip(alertmonths1, ToolTip1.GetToolTip(Label34))
                ToolTip1.SetToolTip(alertmilage1, ToolTip1.GetToolTip(Label35))
                ToolTip1.SetToolTip(alertlastdate1, ToolTip1.GetToolTip(Label36))
                ToolTip1.SetToolTip(alertlastmilage1, ToolTip1.GetToolTip(Label37))

                ToolTip1.SetToolTip(Label42, "Describe the work; like 'olie-change'")
                ToolTip1.SetToolTip(Label41, "How many months between the work")
                ToolTip1.SetToolTip(Label40, "How many km/miles between the work")
                ToolTip1.SetToolTip(Label39, "Date for last time done")
                ToolTip1.SetToolTip(Label38, "Milage for last time done")
                ToolTip1.SetToolTip(alertwhat2, ToolTip1.GetToolTip(Label42))
                ToolTip1.SetToolTip(alertmonths2, ToolTip1.GetToolTip(Label41))
                ToolTip1.SetToolTip(alertmilage2, ToolTip1.GetToolTip(Label40))
                ToolTip1.SetToolTip(alertlastdate2, ToolTip1.GetToolTip(Label39))
                ToolTip1.SetToolTip(alertlastmilage2, ToolTip1.GetToolTip(Label38))

                Label33.Text = "What should be done ?"
                Label34.Text = "Number of months between :"
                Label35.Text = "Or number of km/miles between :"
                Label36.Text = "Date last done (dd/mm/åååå) :"
                Label37.Text = "Milage last time done :"
                Label42.Text = "What should be done ?"
                Label41.Text = "Number of months between :"
                Label40.Text = "Or number of km/miles between :"
                Label39.Text = "Date last done (dd/mm/åååå) :"
                Label38.Text = "Milage last time done :"

                ' Only tooltips are set for labels 43 to 46. Their text is the task description
                ' set earlier.
                ToolTip1.SetToolTip(Label43, "Description of the task that is checked")
                ToolTip1.SetToolTip(Label44, "Description of the task that is checked")
                ToolTip1.SetToolTip(Label45, "Description of the task that is checked")
                ToolTip1.SetToolTip(Label46, "Description of the task that is checked")
                ToolTip1.SetToolTip(ProgressBar1, "Here is shown how close you are at having to perform this task, regarding milage")
                ToolTip1.SetToolTip(ProgressBar2, "Here is shown how close you are at having to perform this task, regarding date-interval")
                ToolTip1.SetToolTip(ProgressBar3, "Here is shown how close you are at having to perform this task, regarding milage")
                ToolTip1.SetToolTip(ProgressBar4, "Here is shown how close you are at having to perform this task, regarding date-interval")

                ' Header label with VehichleNameX added, as in the Danish branch.
                Label1.Text = "Basic-information for the vehicle: " & VehichleNameX
                Label2.Text = "Gearbox-number:"
                Label3.Text = "Insurance-company:"
                Label4.Text = "Policynumber:"
                Label5.Text = "Registrationnumber:"
                Label6.Text = "Chassis/framenumber :"
                Label7.Text = "Enginenumber :"
                Label8.Text = "Date of purchase:"
                Label9.Text = "Mileage at purchase:"
                Label10.Text = "Purchaseprice:"
                Label11.Text = "Date of first registration:"
                Label12.Text = "Own mileage:"
                Label13.Text = "Totalcosts:"
                Label14.Text = "Price per km.:"
                Label15.Text = "Actual value:"
                Label17.Text = "Highest km registered:"
                Label19.Text = "At date:"
                Label20.Text = "KM this season:"
                Label21.Text = "Brand and Model"
                Label22.Text = "Odometer shows :"
                Label26.Text = "Insert full file-name for picture to show at entrance-panel. You can also use the browse-button"
                Label24.Text = "ClassicVehicleLog - An electronic logbook written by an enthusiast."
                Label25.Text = "My costs:"
                ' Tab captions. TabPage6 again gets no tooltip.
                TabPage1.Text = "Identity"
                TabPage2.Text = "Numbers"
                TabPage3.Text = "Economy"
                TabPage4.Text = "BuyInfo"
                TabPage5.Text = "Performance/Numbers"
                TabPage6.Text = "Periodically tasks"

                ToolTip1.SetToolTip(TabPage1, "Here are the fields covering the vehicles identity")
                ToolTip1.SetToolTip(TabPage2, "Here are the fields covering the vehicles numbers")
                ToolTip1.SetToolTip(TabPage3, "Here are the fields covering the vehicles economy")
                ToolTip1.SetToolTip(TabPage4, "Here are the fields covering the buy of the vehicle")
                ToolTip1.SetToolTip(TabPage5, "Here are the fields covering the vehicles performance")
                ToolTip1.SetToolTip(TabControl2, "Here are information about events for this vehicle. Click on a line at the events to show/delete or create events")
                ToolTip1.SetToolTip(log_option, "Here are/handles events of the type 'Log'")
                ToolTip1.SetToolTip(rep_option, "Here are/handles events of the type 'repairs and service'")
                ToolTip1.SetToolTip(season_start_option, "Here are/handles events of the type 'Seacon starts'")
                ToolTip1.SetToolTip(season_slut_option, "Here are/handles events of the type 'Seacon ends'")
                ToolTip1.SetToolTip(mangler_option, "Here are/handles events of the type 'Mangler'. Typically you will use this to maintain a list of thing syoy need to find or to-do")
                ToolTip1.SetToolTip(tankning_option, "Here are/handles events of the type 'fuelling'")
                ToolTip1.SetToolTip(arrangement_option, "Here are/handles events of the type 'arrangements'")
                ToolTip1.SetToolTip(kontakt_option, "Here are/handles events of the type :'contacts'. Typically you will use this to save names and adresses for suppliers etc")
                ToolTip1.SetToolTip(syn_option, "Here are/handles events of the type 'MoT'. Typically you will use this to save information about each and every MoT")
                ToolTip1.SetToolTip(hist_option, "Here are/handles events of the type 'history'. Typically you will use this to save information about the history of the vehicle")
                ToolTip1.SetToolTip(alle_option, "Here are all events for the vehicle sorted on date/milage")
                ' Grids reuse their option control's tooltip, which must already be set just
                ' above.
                ToolTip1.SetToolTip(DataGridView_log, ToolTip1.GetToolTip(log_option))
                ToolTip1.SetToolTip(DataGridView_rep, ToolTip1.GetToolTip(rep_option))
                ToolTip1.SetToolTip(DataGridView_season_start, ToolTip1.GetToolTip(season_start_option))
                ToolTip1.SetToolTip(DataGridView_season_slut, ToolTip1.GetToolTip(season_slut_option))
                ToolTip1.SetToolTip(DataGridView_mangler, ToolTip1.GetToolTip(mangler_option))
                ToolTip1.SetToolTip(DataGridView_tankning, ToolTip1.GetToolTip(tankning_option))
                ToolTip1.SetToolTip(DataGridView_arrangement, ToolTip1.GetToolTip(arrangement_option))
                ToolTip1.SetToolTip(DataGridView_kontakt, ToolTip1.GetToolTip(kontakt_option))
                ToolTip1.SetToolTip(DataGridView_syn, ToolTip1.GetToolTip(syn_option))
                ToolTip1.SetToolTip(DataGridView_historie, ToolTip1.GetToolTip(hist_option))
                ToolTip1.SetToolTip(DataGridView_all, ToolTip1.GetToolTip(alle_option))

                ' Button3's caption must be set before Buttons 6 to 10 copy it.
                Button1.Text = "&Close panel"
                Button2.Text = "Browse"
                Button3.Text = "&Save changes"
                Button6.Text = Button3.Text
                Button7.Text = Button3.Text
                Button8.Text = Button3.Text
                Button9.Text = Button3.Text
                Button10.Text = Button3.Text
                Button4.Text = "&Delete all about this vehicle"
                Button5.Text = "Change/add &events"

                ' English captions for the eleven option controls, one per event table.
                log_option.Text = "Log"
                rep_option.Text = "Repairs"
                season_start_option.Text = "Season starts"
                season_slut_option.Text = "Season ends"
                mangler_option.Text = "Missing to-do"
                tankning_option.Text = "Fuelling"
                arrangement_option.Text = "Arrangement"
                kontakt_option.Text = "Contact-info"
                syn_option.Text = "MoT"
                hist_option.Text = "History"
                alle_option.Text = "All"

            End If
            ' Binding happens only after all rows, filler rows included, are in place, and only
            ' when the file loaded. When a grid generates its columns from its table, the padded
            ' column names become the headers.
            DataGridView_all.DataSource = dt_all
            DataGridView_log.DataSource = dt_log
            DataGridView_rep.DataSource = dt_rep
            DataGridView_season_start.DataSource = dt_season_start
            DataGridView_season_slut.DataSource = dt_season_slut
            DataGridView_mangler.DataSource = dt_mangler
            DataGridView_tankning.DataSource = dt_tankning
            DataGridView_arrangement.DataSource = dt_arrangement
            DataGridView_kontakt.DataSource = dt_kontakt
            DataGridView_syn.DataSource = dt_syn
            DataGridView_historie.DataSource = dt_historie

        Else
            ' A file that cannot be loaded only raises a message box in the chosen language. The
            ' key fields keep whatever they held before, and the tables cleared above stay without
            ' rows.
            If Mid(MY_Language, 1, 2) = "Da" Then

                MsgBox("Ukendt fil")

            Else

                MsgBox("Unknown file")
            End If
        End If

    End Sub

End Class
