''' <summary>
''' Event editor. Which of the modes "E", "O" or "S" it opens in is taken from event_panel_control
''' in EventForm_Shown. Every stored event is found by a key built from the fields as type &amp; "-"
''' &amp; date &amp; " " &amp; mileage. For example, a type T on 05-06-2010 at 12345 gives
''' "T-05-06-2010 12345". That key is rebuilt from the current field values on every create, update
''' and delete.
''' </summary>
Public Class EventForm
    ''' <summary>
    ''' "Y" or "N". command8_Click and command6_click set it to "N" and then call command2_Click,
    ''' which only ever sets it to "Y". That reset keeps a create that failed earlier from stopping
    ''' a later one that succeeds.
    ''' </summary>
    Dim Error_Flag As String = "N"
    ''' <summary>
    ''' Mileage text of the event last created here, copied before eventkm is cleared. It can be
    ''' "?", because check_event_input writes "?" into eventkm for the history, to-do and contact
    ''' types, and the rebuilt key then ends in " ?".
    ''' </summary>
    Dim my_event_km As String
    ''' <summary>
    ''' Type of the event last created here. EventForm_Load resets MY_Choice to "?" after saving,
    ''' so this copy is what the key is rebuilt from.
    ''' </summary>
    Dim my_event_type As String

    ''' <summary>
    ''' Picks the type option that matches MY_Choice without reading any event fields;
    ''' EventForm_Shown calls it in its "O" mode. MY_Choice is turned into a caption with
    ''' Event_Translate and compared with both the Danish and the English captions set in
    ''' EventForm_Load, so either language matches. A value that matches none leaves the options as
    ''' they were.
    ''' </summary>
    Private Sub fill_screenx()
        ' The captions tested below all differ, so at most one of the independent If blocks runs.
        workxx = Event_Translate(MY_Choice, "FRAXML")
        If workxx = "LOG" Then
            log_option.Checked = True
            ' The handler is called directly because setting Checked on an option that is already
            ' checked raises no CheckedChanged, and the field layout must still be applied.
            log_option_CheckedChanged(log_option, New System.EventArgs())
        End If

        If workxx = "REP/SERVICE" Or workxx = "REPAIR" Then
            rep_option.Checked = True
            rep_option_CheckedChanged(rep_option, New System.EventArgs())
        End If
        If workxx = "SÆSON-START" Or workxx = "SEASON_BEGIN" Then
            season_start_option.Checked = True
            season_start_option_CheckedChanged(season_start_option, New System.EventArgs())
        End If
        If workxx = "SÆSON-SLUT" Or workxx = "SEASON_END" Then
            season_slut_option.Checked = True
            season_slut_option_CheckedChanged(season_slut_option, New System.EventArgs())
        End If
        If workxx = "MANGLER" Or workxx = "MISSING_TO_DO" Then
            mangler_option.Checked = True
            mangler_option_CheckedChanged(mangler_option, New System.EventArgs())
        End If
        If workxx = "TANKNING" Or workxx = "FUELLING" Then
            tankning_option.Checked = True
            tankning_option_CheckedChanged(tankning_option, New System.EventArgs())
        End If
        If workxx = "ARRANGEMENT" Then
            arrangement_option.Checked = True
            arrangement_option_CheckedChanged(arrangement_option, New System.EventArgs())
        End If
        If workxx = "KONTAKTER" Or workxx = "CONTACT_INFO" Then
            kontakt_option.Checked = True
            kontakt_option_CheckedChanged(kontakt_option, New System.EventArgs())
        End If
        If workxx = "SYN" Or workxx = "MOT" Then
            syn_option.Checked = True
            syn_option_CheckedChanged(syn_option, New System.EventArgs())
        End If
        If workxx = "HISTORIE" Or workxx = "HISTORY" Then
            hist_option.Checked = True
            hist_option_CheckedChanged(hist_option, New System.EventArgs())
        End If

    End Sub

    ''' <summary>
    ''' Loads the event given by MY_Choice and my_event_key into the form, then picks its type
    ''' option. Each field is read with its own searchnodes call in "F" mode that names the field to
    ''' return, with the same pair identifying the event each time. EventForm_Shown calls it in the
    ''' "E" and "S" modes after copying MY_ChoiceX and MY_Event_KeyX into that pair.
    ''' </summary>
    Private Sub fill_screen()
        Dim url_count As Integer = 0

        ' Holds 0 only until the MILAGE_START read below replaces it.
        km_start.Text = 0

        'begivenhedens km
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "MILAGE", "F", "")
        ' The stored mileage is shown as it is, so an event saved with mileage "?" shows "?" here.
        eventkm.Text = result
        'begivenhedens dato
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "DATE", "F", "")
        ' check_event_input stores the date "01-01-0001" for the history, to-do and contact types.
        ' For those events the picker keeps whatever date it already had.
        If result <> "01-01-0001" Then eventdate.Text = result

        'begivenhedens tekst
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "TEXT", "F", "")
        eventtext.Text = result

        'pris
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "PRICE", "F", "")
        eventpris.Text = result

        'antal_liter
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "QUANTITY", "F", "")
        ' The litres must be read before the consumption division below, which uses this box.
        antal_litre.Text = result

        'km_start
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
                              "MILAGE_START", "F", "")
        ' A result of "??" is treated as "no value" here and in the URL loop below. The start
        ' mileage then becomes 0, which skips the consumption calculation.
        km_start.Text = result

        ' hvis km_start ikke er measured eller givet sættes den til 0
        If km_start.Text = "??" Then km_start.Text = 0

        'hvis km_start ikke er 0 så udfyldes også km per liter og km-tr liter
        If Val(km_start.Text) > 0 Then
            ' Distance driven divided by litres, shown with two decimals. Example: mileage 12345,
            ' start 12000 and 35 litres give 345 / 35 = 9.857, shown as "9.86". Val reads only the
            ' leading number of each text.
            km_per_liter.Text = Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text), "##0.00")
            ' In miles mode the same ratio is multiplied by 1.6 and replaces the value above. The
            ' example then gives 9.857 * 1.6 = 15.77.
            If km_or_miles = "M" Then km_per_liter.Text = Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text) * 1.6, "##0.00")
        End If

        ' URLS PATH
        wcnt = 1
        result = "  "
        ' Row 1 is the first row the loop below fills.
        VScrollBar1.Minimum = 1
        ' Slots URLPATH1 up to URLPATH(max_urls - 1) are read; the slot numbered max_urls itself
        ' is not.
        While wcnt < max_urls
            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, _
            "URLPATH" & wcnt, "F", "")
            ' Missing slots ("??") and blank slots are skipped, so the filled rows of the table
            ' have no gaps.
            If result <> "??" And LTrim(RTrim(result)) <> "" Then
                url_count = url_count + 1
                ' Column 1 keeps the path and column 2 the slot number it came from. Example:
                ' slots 1 and 3 set and slot 2 blank give row 1 = (path1, 1) and row 2 = (path3,
                ' 3).
                url_tab(url_count, 1) = result
                url_tab(url_count, 2) = wcnt
            End If
            wcnt = wcnt + 1
        End While
        ' With no pictures url_count is 0. A Maximum below Minimum also lowers Minimum to 0, which
        ' is how the scroll bar comes to sit on the empty row 0.
        VScrollBar1.Maximum = url_count

        'blank billedBOX eller vsisbilelde
        PictureBox1.Image = Nothing
        ' The previews are emptied here. Label1_TextChanged refills them from url_tab when the
        ' scroll position text changes.
        PictureBox2.Image = Nothing
        PictureBox3.Image = Nothing
        PictureBox1.Refresh()

        ' The number of packed rows, which is the number of non-blank picture slots.
        antal_urls.Text = url_count
        'vi finder detailjer- og det samme gælder URL-urne
        resultx = ""
        ' readsw is "F" for the first FindDetail call and "N" for every later one. resultx starts
        ' empty, and each answer is passed back in on the next call.
        readsw = "F"
        url_count = 0

        antal_det.Text = 0
        ' Loops until FindDetail answers "?". antal_det keeps the last answer before that, and
        ' stays 0 if the first answer is already "?".
        While resultx <> "?"
            ' The detail lines are keyed on the stored key the event was read with, which for
            ' dateless types holds "01-01-0001" and "?" rather than the picker's date.
            resultx = FindDetail("/ROOT/EVENT", MY_Choice, "?", my_event_key, "", resultx, readsw)
            readsw = "N"
            If resultx <> "?" Then antal_det.Text = resultx
        End While

        ' The same type selection as fill_screenx. It runs after the fields are filled, and its
        ' handler call decides which field groups are visible.
        workxx = Event_Translate(MY_Choice, "FRAXML")
        If workxx = "LOG" Then
            log_option.Checked = True
            log_option_CheckedChanged(log_option, New System.EventArgs())
        End If

        If workxx = "REP/SERVICE" Or workxx = "REPAIR" Then
            rep_option.Checked = True
            rep_option_CheckedChanged(rep_option, New System.EventArgs())
        End If
        If workxx = "SÆSON-START" Or workxx = "SEASON_BEGIN" Then
            season_start_option.Checked = True
            season_start_option_CheckedChanged(season_start_option, New System.EventArgs())
        End If
        If workxx = "SÆSON-SLUT" Or workxx = "SEASON_END" Then
            season_slut_option.Checked = True
            season_slut_option_CheckedChanged(season_slut_option, New System.EventArgs())
        End If
        If workxx = "MANGLER" Or workxx = "MISSING_TO_DO" Then
            mangler_option.Checked = True
            mangler_option_CheckedChanged(mangler_option, New System.EventArgs())
        End If
        If workxx = "TANKNING" Or workxx = "FUELLING" Then
            tankning_option.Checked = True
            tankning_option_CheckedChanged(tankning_option, New System.EventArgs())
        End If
        If workxx = "ARRANGEMENT" Then
            arrangement_option.Checked = True
            arrangement_option_CheckedChanged(arrangement_option, New System.EventArgs())
        End If
        If workxx = "KONTAKTER" Or workxx = "CONTACT_INFO" Then
            kontakt_option.Checked = True
            kontakt_option_CheckedChanged(kontakt_option, New System.EventArgs())
        End If
        If workxx = "SYN" Or workxx = "MOT" Then
            syn_option.Checked = True
            syn_option_CheckedChanged(syn_option, New System.EventArgs())
        End If
        If workxx = "HISTORIE" Or workxx = "HISTORY" Then
            hist_option.Checked = True
            hist_option_CheckedChanged(hist_option, New System.EventArgs())
        End If

    End Sub
    ''' <summary>
    ''' Validates the form fields and leaves "OK" or "FEJL" in result; the first failing check shows
    ''' its message and no later check runs. The order is date, price, mileage, litres, start
    ''' mileage. It also prepares the key parts: eventdate2 gets the date text, and for the history,
    ''' to-do and contact types eventkm and eventdate2 are overwritten with "?" and "01-01-0001"
    ''' before the numeric checks.
    ''' </summary>
    Private Sub check_event_input()
        ' tjeker om input til begivenhed er ok
        ' resulat=ok er det ok

        ' vi konverterer først begivenhedens dato til (evt) engelsk format.

        result = "OK"

        ' Example: 5 June 2010 gives "05-06-2010". The checks below compare two-character
        ' substrings as text, which follows numeric order because both sides have two digits.
        eventdate2 = eventdate.Value.ToString("dd-MM-yyyy")
        ' Test datoen - format skal være DD-MM-YYYY
        If Mid(eventdate2, 1, 2) > "31" Or Mid(eventdate2, 1, 2) < "01" _
            Or Mid(eventdate2, 3, 1) <> "-" _
            Or Mid(eventdate2, 4, 2) > "12" Or Mid(eventdate2, 4, 2) < "01" _
            Or Mid(eventdate2, 6, 1) <> "-" Then
            ' Only the first two letters of MY_Language are compared, so any value starting with
            ' "Da" selects Danish messages and every other value selects English.
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Fejl i date. Format skal være DD-MM-YYYY. " & eventdate.Text)
            Else
                MsgBox("Error in date. Format must be DD-MM-YYYY")
            End If
            result = "FEJL"
        Else
            ' Types whose date and mileage boxes are hidden get fixed key parts, whatever the
            ' hidden boxes held. Their key is type & "-01-01-0001 ?", for example "T-01-01-0001 ?"
            ' for type T.
            If hist_option.Checked = True Or mangler_option.Checked = True Or kontakt_option.Checked = True Then
                eventkm.Text = "?"
                eventdate2 = "01-01-0001"
            Else
            End If

            'Test prisen. format skal være helt tal - decimaler er ugyldige
            Dim tallen As Integer
            ' err1 is cleared before each of the checks so that a failure from one does not carry
            ' into the next.
            err1 = 0
            tallen = Len(eventpris.Text)
            nxxx = 1
            ' Every character must be a digit from 0 to 9. An empty price passes because the loop
            ' body never runs; "12.50" and "1 000" fail at the "." or the space.
            Do While nxxx <= tallen
                If Mid(eventpris.Text, nxxx, 1) > "9" Or Mid(eventpris.Text, nxxx, 1) < "0" Then
                    err1 = 1
                End If
                nxxx = nxxx + 1
            Loop
            If err1 > 0 Then
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Fejl i pris. Skal være i hele kroner og uden decimal-punkt")
                Else
                    MsgBox("Error in price. Must be a whole number. No decimals or thousand-separator")
                End If
                result = "FEJL"
            Else
                ' Nu testes KM
                err1 = 0
                ' A mileage of "?" skips both tests, so the unknown-mileage value is accepted.
                If eventkm.Text <> "?" Then
                    ' Val gives 0 for an empty or non-numeric box, so a blank mileage fails here
                    ' just as 0 does.
                    If Val(eventkm.Text) <= 0 Then err1 = 1
                    Dim tallen2 As Integer
                    tallen2 = Len(eventkm.Text)
                    nxxx = 1
                    Do While nxxx <= tallen2
                        If Mid(eventkm.Text, nxxx, 1) > "9" Or Mid(eventkm.Text, nxxx, 1) < "0" Then
                            err1 = 1
                        End If
                        nxxx = nxxx + 1
                    Loop
                End If

                If err1 > 0 Then
                    If Mid(MY_Language, 1, 2) = "Da" Then
                        MsgBox("Fejl i KM/MILES (" & eventkm.Text & "). Skal være helt tal, uden decimal-punkt og tusind-separator. Hvis ikke tallet er kendt kan man anvende ?")
                    Else
                        MsgBox("Error in mileage (" & eventkm.Text & "). Must be a whole number. No decimals or thousand-separators. If the milage is unknown, you can use the value ?")
                    End If
                    result = "FEJL"
                Else
                    ' Nu vi testes antal liter
                    err1 = 0
                    ' The trimmed text is written back, so the saved quantity has no outer spaces.
                    ' An empty box passes.
                    antal_litre.Text = LTrim(RTrim(antal_litre.Text))
                    tallen = Len(antal_litre.Text)
                    nxxx = 1
                    Do While nxxx <= tallen
                        If Mid(antal_litre.Text, nxxx, 1) > "9" Or Mid(antal_litre.Text, nxxx, 1) < "0" Then
                            err1 = 1
                        End If
                        nxxx = nxxx + 1
                    Loop
                    If err1 > 0 Then
                        If Mid(MY_Language, 1, 2) = "Da" Then
                            MsgBox("Fejl i antal litre. Skal være helt tal, uden decimal-punkt")
                        Else
                            MsgBox("Error in number of litre/gallons. Must be a whole number")
                        End If
                        result = "FEJL"
                    Else
                        ' Nu testes KM_START
                        err1 = 0
                        ' Unlike the litres box, the start mileage is not trimmed, so a leading or
                        ' trailing space fails the digit test. An empty box passes.
                        tallen = Len(km_start.Text)
                        nxxx = 1
                        Do While nxxx <= tallen
                            If Mid(km_start.Text, nxxx, 1) > "9" Or Mid(km_start.Text, nxxx, 1) < "0" Then
                                err1 = 1
                            End If
                            nxxx = nxxx + 1
                        Loop
                        If err1 > 0 Then
                            If Mid(MY_Language, 1, 2) = "Da" Then
                                MsgBox("Fejl i START-KM (" & km_start.Text & ") . Skal være helt tal, uden decimal-punkt og tusind-separator ")
                            Else
                                MsgBox("Error in start-mileage (" & km_start.Text & "). Must be a whole number, without decimalpoints or thousand-separators.")
                            End If
                            result = "FEJL"
                        Else

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' This handler has no body, so the explicit calls to it after create, update and delete, and
    ''' from Button1_Click_2, change nothing.
    ''' </summary>
    Private Sub EventForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub


    Private Sub EventForm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
    End Sub

    ''' <summary>
    ''' Resets the shared state and applies the language texts. It runs when the form loads and is
    ''' called again by command2_Click, command3_Click and command4_Click after a save, which is why
    ''' it ends by setting my_event_key and MY_Choice to "?".
    ''' </summary>
    Private Sub EventForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' initialisate URL-table
        wcnt = 0
        ' Rows 0 to max_urls are cleared so paths from a previously shown event do not appear in
        ' the previews or the viewer. The scroll bar stands at row 0 for an event with no
        ' pictures, and the picture screen fills its list from row 0.
        While wcnt <= max_urls
            url_tab(wcnt, 1) = ""
            url_tab(wcnt, 2) = ""
            wcnt = wcnt + 1
        End While

        'tekst tilpasning:
        '-----------------
        If Mid(MY_Language, 1, 2) = "Da" Then
            ' Label2 and Label7 are given texts again in the language blocks further down, and
            ' those later texts are the ones left on the form.
            Label2.Text = "KM-stand:"
            Label7.Text = "Start km på denne tankning :"
            If km_or_miles = "M" Then Label2.Text = "Miles-stand:"
            If km_or_miles = "M" Then Label7.Text = "Start miles på denne tankning :"
        Else
            Label2.Text = "Mileage:"
            Label7.Text = "Start mileage for this fuelling :"
        End If

        If eventdate.Text = "01-01-1980" Then eventdate.Text = Now()

        ' Counts every EVENT node except the one whose EVENTID is "STAM", and builds a caption for
        ' each child of those events that has a STAMP.
        objnodelist = xmldoc.selectNodes("/ROOT/EVENT")
        ' nextNode returns Nothing after the last node, which ends the loop.
        objxmldomnode = objnodelist.nextNode()
        antal_events = 0
        While (Not objxmldomnode Is Nothing)

            ' The count goes up once for each EVENT node, whether or not it has children.
            If objxmldomnode.getAttribute("EVENTID") <> "STAM" Then antal_events = antal_events + 1
            If objxmldomnode.hasChildNodes Then

                nodelist = objxmldomnode.childNodes
                For i = 0 To nodelist.length - 1
                    xxnode = objxmldomnode.childNodes.Item(i)
                    ' workerx holds a stamp such as "T-05-06-2010 12345". Children with an empty
                    ' STAMP are skipped by the test below.
                    workerx = xxnode.getAttribute("STAMP")
                    If workerx <> "" And objxmldomnode.getAttribute("EVENTID") <> "STAM" Then
                        workxxxx = objxmldomnode.getAttribute("EVENTID")
                        If Mid(MY_Language, 1, 2) = "Da" Then
                            ' The date is cut out between the first "-" and the first space. For
                            ' "T-05-06-2010 12345" the "-" is at position 2 and the space at 13,
                            ' so Mid from 3 for 11 characters gives "05-06-2010 " and Mid from 13
                            ' gives " 12345". The full stamp follows a run of spaces and the "¤"
                            ' mark.
                            worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") & "  ved dato " & _
                             Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                             & "  Km  " & Mid(workerx, InStr(workerx, " ")) & _
                             "                                      ¤" & workerx
                            ' The miles variant replaces the caption just built; only the unit
                            ' word differs.
                            If km_or_miles = "M" Then
                                worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") & "  ved dato " & _
                                Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                & "  Miles  " & Mid(workerx, InStr(workerx, " ")) & _
                                "                                      ¤" & workerx
                            End If
                        Else
                            worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") & "  at date " & _
                             Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                             & "  Km  " & Mid(workerx, InStr(workerx, " ")) & _
                             "                                      ¤" & workerx
                            If km_or_miles = "M" Then
                                worker = Event_Translate(objxmldomnode.getAttribute("EVENTID"), "FRAXML") & "  at date dato " & _
                                Mid(workerx, InStr(workerx, "-") + 1, InStr(workerx, " ") - InStr(workerx, "-")) _
                                & "  Miles  " & Mid(workerx, InStr(workerx, " ")) & _
                                "                                      ¤" & workerx
                            End If
                        End If ' language
                    End If
                Next
            End If ' hasChildNodes
            If worker <> "" Then
            End If
            ' Moves to the next EVENT node; worker keeps the caption from the last child that had
            ' a STAMP.
            objxmldomnode = objnodelist.nextNode()
        End While


        ' Tooltip and caption texts for each language. Each input box gets its label's tooltip
        ' through GetToolTip, so the wording is written once per label and box pair.
        If Mid(MY_Language, 1, 2) = "Da" Then
            ToolTip1.SetToolTip(frame1, "Her angives hvilken type begivenhed, der er tale om")
            ToolTip1.SetToolTip(log_option, "Log-entry er til en obervation eller lign.")
            ToolTip1.SetToolTip(rep_option, "Denne begivenhed beskriver en reparation")
            ToolTip1.SetToolTip(season_start_option, "Denne begivenhed beskriver en start på en ny sæson")
            ToolTip1.SetToolTip(season_slut_option, "Denne begivenhed beskriver en slutning på en sæson")
            ToolTip1.SetToolTip(mangler_option, "Denne begivenhed beskriver en ting der mangler. Dvs dele eller reparation.")
            ToolTip1.SetToolTip(tankning_option, "Denne begivenhed beskriver en tankning")
            ToolTip1.SetToolTip(arrangement_option, "Denne begivenhed beskriver deltagelse i et arrangement")
            ToolTip1.SetToolTip(kontakt_option, "Denne begivenhed beskriver kontakt-adresser, WEB-sider osv")
            ToolTip1.SetToolTip(syn_option, "Denne begivenhed beskriver et syn")
            ToolTip1.SetToolTip(hist_option, "Denne begivenhed beskriver køretøjets historie")
            ToolTip1.SetToolTip(Label3, "Her indtastes en dato eller den vælges i kalenderen ved at klikke i fald-ned pilen ved siden af")
            ToolTip1.SetToolTip(eventdate, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label2, "Her indtastes en kilometer-angivelse, hvis den er kendt")
            ToolTip1.SetToolTip(eventkm, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label7, "her indtastes en pris, som denne begivenhed har medført")
            ToolTip1.SetToolTip(eventpris, ToolTip1.GetToolTip(Label7))
            ToolTip1.SetToolTip(Label4, "Her indtastes en valgfri tekst")
            ToolTip1.SetToolTip(eventtext, ToolTip1.GetToolTip(Label4))

            ToolTip1.SetToolTip(Label9, "Her indtastes antal litre påfyldt")
            ToolTip1.SetToolTip(antal_litre, ToolTip1.GetToolTip(Label9))
            ToolTip1.SetToolTip(Label8, "Her angives start-km for tankningen. Systemet forsøger selv at foreslå den, hvis muligt")
            ToolTip1.SetToolTip(km_start, ToolTip1.GetToolTip(Label8))
            ToolTip1.SetToolTip(Label10, "Her returnerer systemet et udregnet km per liter")
            ToolTip1.SetToolTip(km_per_liter, ToolTip1.GetToolTip(Label10))
            ToolTip1.SetToolTip(Label16, "Her vises, hvor mange billeder, der er lagt på denne begivenhed")
            ToolTip1.SetToolTip(antal_urls, ToolTip1.GetToolTip(Label16))
            ToolTip1.SetToolTip(Label18, ToolTip1.GetToolTip(Label16))
            ToolTip1.SetToolTip(command8, "Klik her for at tilføje/vedligehold billeder til denne begivenhed")
            ToolTip1.SetToolTip(Label11, "Her vises, hvor mange detail-linier, der er lagt på denne begivenhed")
            ToolTip1.SetToolTip(antal_det, ToolTip1.GetToolTip(Label11))
            ToolTip1.SetToolTip(Label13, ToolTip1.GetToolTip(Label11))
            ToolTip1.SetToolTip(command6, "Klik her for at tilføje/vedligehold detail-linier til denne begivenhed")

            ToolTip1.SetToolTip(command1, "Klik her for at lukke dette billede")
            ToolTip1.SetToolTip(command4, "Klik her for at slette begivenhed")
            ToolTip1.SetToolTip(command2, "Klik her for at oprette begivenhed")
            ToolTip1.SetToolTip(command3, "Klik her for at rette begivenhed")

            ToolStripMenuItem1.Text = "Vis billede"
            VisBilledeToolStripMenuItem.Text = "Vis billede"
            VisBilledeToolStripMenuItem1.Text = "Vis billede"

            Label12.Text = "KlassikerLog - En elektronisk kørebog designet til klassiske køretøjer ."
            ' The heading ends with the vehicle name from VehichleNameX.
            Label6.Text = "Opdater begivenheder for køretøjet : " & VehichleNameX
            frame1.Text = "Type"
            Label3.Text = "Dato :"
            Label2.Text = "KM-stand :"
            Label7.Text = "Pris :"
            Label4.Text = "Tekst :"
            Label9.Text = "Antal liter påfyldt :"
            Label8.Text = "Start km på denne tankning :"
            Label10.Text = "Km per liter på denne tankning :"
            Label16.Text = "Der er "
            Label18.Text = "billeder til denne begivenhed :"
            command8.Text = "Vedr. billeder"
            Label11.Text = "Der er "
            Label13.Text = "detail-linier til denne begivenhed :"
            command6.Text = "Vedr. Detail-linier"
            command1.Text = "&Luk"
            command4.Text = "&Slet eksisterende begivenhed"
            command2.Text = "&Opret begivenhed"
            command3.Text = "&Ret eksisterende begivenhed"

        Else
            ToolTip1.SetToolTip(frame1, "Here you pick which kind of event you want to add")
            ToolTip1.SetToolTip(log_option, "This event describes a sort of Log-book for observations etc.")
            ToolTip1.SetToolTip(rep_option, "This event describes a repair or service activity.")
            ToolTip1.SetToolTip(season_start_option, "This event describes the start of a new season")
            ToolTip1.SetToolTip(season_slut_option, "This event describes the end of a season.")
            ToolTip1.SetToolTip(mangler_option, "This event describes things that need to be done or bought. I.e a to-do list or parts to trace.")
            ToolTip1.SetToolTip(tankning_option, "This event describes a fuelling")
            ToolTip1.SetToolTip(arrangement_option, "This event describes a arrangement; i.e. a Rally or auto-jumble")
            ToolTip1.SetToolTip(kontakt_option, "This event describes contact-information; i.e. suppliers, interesting web-pages etc.")
            ToolTip1.SetToolTip(syn_option, "This event describes a MoT")
            ToolTip1.SetToolTip(hist_option, "This event describes the history of the vehicle")
            ToolTip1.SetToolTip(Label3, "Here you can type in a date, or you can pick it by clicking the drop-down arrow next to it.")
            ToolTip1.SetToolTip(eventdate, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label2, "Here you can type in a mileage, if it is known.")
            ToolTip1.SetToolTip(eventkm, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label7, "Here you can type in a price, that this event have had.")
            ToolTip1.SetToolTip(eventpris, ToolTip1.GetToolTip(Label7))
            ToolTip1.SetToolTip(Label4, "Here you can type in a free text")
            ToolTip1.SetToolTip(eventtext, ToolTip1.GetToolTip(Label4))

            ToolTip1.SetToolTip(Label9, "Here you type in the number of litres/gallons filled")
            ToolTip1.SetToolTip(antal_litre, ToolTip1.GetToolTip(Label9))
            ToolTip1.SetToolTip(Label8, "Here you can type in the start mileage for the fuelling. The system tries to fill in a suggestion, if possible.")
            ToolTip1.SetToolTip(km_start, ToolTip1.GetToolTip(Label8))
            ToolTip1.SetToolTip(Label10, "Here the system shows calculated fuel-consumption")
            ToolTip1.SetToolTip(km_per_liter, ToolTip1.GetToolTip(Label10))
            ToolTip1.SetToolTip(Label16, "Here the system displays how many pictures the event contains")
            ToolTip1.SetToolTip(antal_urls, ToolTip1.GetToolTip(Label16))
            ToolTip1.SetToolTip(Label18, ToolTip1.GetToolTip(Label16))
            ToolTip1.SetToolTip(command8, "Click here to enter panel to add/update pictures for this event")
            ToolTip1.SetToolTip(Label11, "Here the system displays how many detail-lines the event contains")
            ToolTip1.SetToolTip(antal_det, ToolTip1.GetToolTip(Label11))
            ToolTip1.SetToolTip(Label13, ToolTip1.GetToolTip(Label11))
            ToolTip1.SetToolTip(command6, "Click here to enter panel to add/update detail-lines for this event")

            ToolTip1.SetToolTip(command1, "Click here to close the panel")
            ToolTip1.SetToolTip(command4, "Click here to delete an event")
            ToolTip1.SetToolTip(command2, "Click here to add a new event")
            ToolTip1.SetToolTip(command3, "Click here to update current event")
            frame1.Text = "Type"
            Label3.Text = "Date :"
            Label2.Text = "Mileage :"
            Label7.Text = "Price :"
            Label4.Text = "Text :"

            ToolStripMenuItem1.Text = "Show picture"
            VisBilledeToolStripMenuItem.Text = "Show picture"
            VisBilledeToolStripMenuItem1.Text = "Show picture"

            Label9.Text = "# of litre/gallons:"
            Label8.Text = "miles/km prev. fueling:"
            Label10.Text = "Mileage per unit:"
            Label16.Text = "Found :"
            Label18.Text = "pictures for this event :"
            command8.Text = "Handle Pictures"

            Label11.Text = "Found : "
            Label13.Text = "detail-linis for this event :"
            command6.Text = "Handle Detail-lines"
            command1.Text = "&Close"
            command4.Text = "&Delete existing event"
            command2.Text = "&Add event"
            command3.Text = "&Update existing event"
            Label12.Text = "ClassicVehicleLog - An electronic logbook written by an enthusiast "
            Label6.Text = "maintain events for vehicle : " & VehichleNameX
        End If
        ' Applies the LOG field layout by calling its handler directly; this does not change which
        ' option is checked.
        log_option.Text = "LOG"
        log_option_CheckedChanged(log_option, New System.EventArgs())

        ' These captions are data as well as display. command2, command3 and command4 copy the
        ' checked option's caption into MY_Choice and pass it to Event_Translate with "FRAFORM",
        ' and fill_screenx compares translated types with them, so changing a caption changes what
        ' those paths see.
        If Mid(MY_Language, 1, 2) = "Da" Then
            log_option.Text = "LOG"
            rep_option.Text = "REP/SERVICE"
            season_start_option.Text = "SÆSON-START"
            season_slut_option.Text = "SÆSON-SLUT"
            mangler_option.Text = "MANGLER"
            tankning_option.Text = "TANKNING"
            arrangement_option.Text = "ARRANGEMENT"
            kontakt_option.Text = "KONTAKTER"
            syn_option.Text = "SYN"
            hist_option.Text = "HISTORIE"
        Else
            log_option.Text = "LOG"
            rep_option.Text = "REPAIR"
            season_start_option.Text = "SEASON_BEGIN"
            season_slut_option.Text = "SEASON_END"
            mangler_option.Text = "MISSING_TO_DO"
            tankning_option.Text = "FUELLING"
            arrangement_option.Text = "ARRANGEMENT"
            kontakt_option.Text = "CONTACT_INFO"
            syn_option.Text = "MOT"
            hist_option.Text = "HISTORY"
        End If
        ' "?" is the value command8_Click and command6_click test for "no chosen event". Setting
        ' it here also drops any key left over from a save before this reset.
        my_event_key = "?"
        MY_Choice = "?"
        ' antal_urls shows "?" until fill_screen puts the picture count in it.
        antal_urls.Text = "?"


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles km_per_liter.TextChanged
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub TextBox1_TextChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles km_per_liter.TextChanged
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click

    End Sub

    Private Sub TextBox1_TextChanged_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antal_urls.TextChanged
    End Sub

 
    ''' <summary>
    ''' Opens the picture screen. For an event not yet stored (the create button is still visible),
    ''' it first asks to create it, runs command2_Click, and rebuilds the new event's key from what
    ''' that create saved. A refused create or a No ends it there. For a stored event it uses
    ''' MY_Choice and my_event_key as the form was opened with.
    ''' </summary>
    Private Sub command8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command8.Click
        'block for billederne
        Error_Flag = "N"
        ' Taken before command2_Click runs, because that handler's success path calls
        ' EventForm_Load, which sets MY_Choice to "?".
        Dim MY_Choice_Save As String = MY_Choice
        Dim answer As String

        ' EventForm_Shown hides command2 in the "E" and "S" modes. A visible create button
        ' therefore means the event is not stored yet.
        If command2.Visible = True Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                answer = MsgBox("For at lægge billeder på denne begivenhed vil den blive oprette først! Er det ok ?", vbYesNo)
            Else
                answer = MsgBox("To go to the screen for handling pictures, this new event has to be created firstly. It this ok ?", vbYesNo)
            End If
            If answer = vbYes Then
                ' On success command2_Click also closes this form, and this handler then carries
                ' on to show the picture screen.
                command2_Click(command2, New System.EventArgs())
                If Error_Flag = "Y" Then Exit Sub
                command2.Visible = False
                ' eventdate2 still holds the date that check_event_input formatted during
                ' command2_Click. my_event_km and my_event_type hold the mileage and the type saved
                ' there, because eventkm has been cleared by then and the type is the checked
                ' option's, not the grid row's.
                MY_Choice_Save = my_event_type
                my_event_key = MY_Choice_Save & "-" & eventdate2 & " " & my_event_km
            End If
            ' A No leaves without opening the picture screen.
            If answer = vbNo Then Exit Sub
        End If
        ' For a stored event this restores the value read at the top; for a new one it becomes the
        ' type just created.
        MY_Choice = MY_Choice_Save
        ' hvis der ikke er valgt en hændelse gives en fejlmeddelse
        If MY_Choice = "?" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge en eksisterende begivenhed først ved at klikke på den !")
            Else
                MsgBox("You must choose an existing event by clicking at it !")
            End If
            Exit Sub
        End If
        ' MY_Choice and my_event_key are set before the picture screen is shown. Show returns at
        ' once, without waiting for that screen to close.
        urlform.Show()

    End Sub

    ''' <summary>
    ''' Opens the detail-line screen the same way command8_Click opens the picture screen, and also
    ''' sets save_key to the event's key before showing it.
    ''' </summary>
    Private Sub command6_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command6.Click
        'block for detalje-linier
        '------------------------
        Dim answer As String
        Dim MY_Choice_Save As String
        Error_Flag = "N"
        MY_Choice_Save = MY_Choice
        ' An existing event's lines are keyed on the stored key the form was opened with, which for
        ' to-do events holds "01-01-0001" and "?". A new event's key is rebuilt below once created.
        save_key = my_event_key

        ' The same create-first prompt as in command8_Click, with the same Yes and No handling.
        If command2.Visible = True Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                answer = MsgBox("For at lægge billeder på denne begivenhed vil den blive oprette først! Er det ok ?", vbYesNo)
            Else
                answer = MsgBox("To go to the screen for handling pictures, this new event has to be created firstly. It this ok ?", vbYesNo)
            End If
            If answer = vbYes Then
                command2_Click(command2, New System.EventArgs())
                If Error_Flag = "Y" Then Exit Sub
                command2.Visible = False
                MY_Choice_Save = my_event_type
                ' eventdate2 holds the date check_event_input formatted during command2_Click.
                my_event_key = MY_Choice_Save & "-" & eventdate2 & " " & my_event_km
                ' save_key follows the rebuilt key, so both shared values name the newly created
                ' event.
                save_key = my_event_key
            End If
            If answer = vbNo Then Exit Sub
        End If


        MY_Choice = MY_Choice_Save
        '
        'kald screen for detailjer
        ' hvis der ikke er valgt en hændelse gives en fejlmeddelse
        If MY_Choice = "?" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge en eksisterende først ved at klikke på den !")
            Else
                MsgBox("You must choose an existing event by clicking at it !")
            End If
            Exit Sub
        End If
        ' DetailForm is opened with Show, so this handler returns without waiting for it.
        DetailForm.Show()
    End Sub

    ''' <summary>
    ''' Each type option's handler sets the visibility of four control groups. These are the fuel
    ''' fields (antal_litre, km_start, km_per_liter, Label8 to Label10), pictures (command8,
    ''' antal_urls, Label16, Label18), detail lines (command6, antal_det, Label11, Label13), and
    ''' date, mileage and price (eventdate, eventkm, eventpris, Label2, Label3, Label7). Season end
    ''' shows only the last group.
    ''' </summary>
    Private Sub season_slut_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles season_slut_option.CheckedChanged
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        Label18.Visible = False
        Label16.Visible = False
        command8.Visible = False
        antal_urls.Visible = False
        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True

    End Sub

    Private Sub Label1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Its only action is to call EventForm_Activated, which has no body.
        EventForm_Activated(Me, New System.EventArgs())
    End Sub

    '***************************************************************************
    '* Her fiksers hvilke felter der skal vises i forhold til begivenhedstypen
    '***************************************************************************

    Private Sub arrangement_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles arrangement_option.CheckedChanged
        ' Arrangement shows the pictures group and the date, mileage and price group; the fuel and
        ' detail groups are hidden.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True

        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False

        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True

        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub log_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles log_option.CheckedChanged
        ' LOG has the same layout as arrangement. EventForm_Load applies this layout on every
        ' load.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True

        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub

    Private Sub mangler_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mangler_option.CheckedChanged
        ' To-do hides the date, mileage and price group and shows pictures and detail lines.
        ' check_event_input supplies "01-01-0001" and "?" for the hidden key parts.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        Label10.Visible = False
        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True
        command6.Visible = True
        Label11.Visible = True
        Label13.Visible = True
        antal_det.Visible = True
        eventdate.Visible = False
        eventdate.Visible = False
        eventkm.Visible = False
        eventpris.Visible = False
        Label2.Visible = False
        Label7.Visible = False
        Label3.Visible = False
    End Sub

    Private Sub kontakt_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kontakt_option.CheckedChanged
        ' Contact shows only the pictures group. Its date and mileage key parts come from
        ' check_event_input, as for to-do.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True

        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False
        eventdate.Visible = False
        eventdate.Visible = False
        eventkm.Visible = False
        eventpris.Visible = False
        Label2.Visible = False
        Label7.Visible = False
        Label3.Visible = False
    End Sub

    Private Sub tankning_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tankning_option.CheckedChanged
        ' Fuelling is the only type whose handler shows the fuel fields. It hides pictures and
        ' detail lines, so command8 and command6 are out of reach for it.
        antal_litre.Visible = True
        km_per_liter.Visible = True
        km_start.Visible = True
        Label8.Visible = True
        Label9.Visible = True
        Label10.Visible = True

        Label18.Visible = False
        Label16.Visible = False
        command8.Visible = False
        antal_urls.Visible = False

        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub

    Private Sub syn_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syn_option.CheckedChanged
        ' MOT shows pictures, detail lines, and date, mileage and price; only the fuel group is
        ' hidden. This is the same layout as repair.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True
        command6.Visible = True
        Label11.Visible = True
        Label13.Visible = True
        antal_det.Visible = True
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub

    Private Sub season_start_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles season_start_option.CheckedChanged
        ' Season start shows only the date, mileage and price group, like season end.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        Label18.Visible = False
        Label16.Visible = False
        command8.Visible = False
        antal_urls.Visible = False
        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub


    Private Sub rep_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rep_option.CheckedChanged
        ' Repair uses the same layout as MOT.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True
        command6.Visible = True
        Label11.Visible = True
        Label13.Visible = True
        antal_det.Visible = True
        eventdate.Visible = True
        eventdate.Visible = True
        eventkm.Visible = True
        eventpris.Visible = True
        Label2.Visible = True
        Label7.Visible = True
        Label3.Visible = True
    End Sub


    Private Sub hist_option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hist_option.CheckedChanged
        ' History uses the same layout as contact: pictures only, with the date and mileage key
        ' parts supplied by check_event_input.
        antal_litre.Visible = False
        km_per_liter.Visible = False
        km_start.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False

        Label18.Visible = True
        Label16.Visible = True
        command8.Visible = True
        antal_urls.Visible = True

        command6.Visible = False
        Label11.Visible = False
        Label13.Visible = False
        antal_det.Visible = False

        eventdate.Visible = False
        eventdate.Visible = False
        eventkm.Visible = False
        eventpris.Visible = False
        Label2.Visible = False
        Label7.Visible = False
        Label3.Visible = False
    End Sub

    Private Sub frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame1.Enter

    End Sub

    Private Sub eventkm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventkm.TextChanged

    End Sub

    '******************************************************************************************
    '* Der udfyldes automatisk med et forslag til hvad der kan være antal liter/gallons sidst *
    '******************************************************************************************

    Private Sub antal_litre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles antal_litre.GotFocus
        ' start km udfyldes med max mileage
        km_start.Text = FindNodeText("/ROOT/EVENT", "FUELLING", "MILAGE", "MAX")
    End Sub

    Private Sub antal_litre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antal_litre.TextChanged

    End Sub

    ''' <summary>
    ''' Updates the stored event whose key the current fields give. The key is rebuilt from the
    ''' checked type, eventdate2 and eventkm, so moving the date picker makes the lookup miss and
    ''' report that no event exists; in "E" mode the mileage box is disabled, which keeps that key
    ''' part fixed. On success six fields are written, the document is saved, and the form is reset
    ''' and closed.
    ''' </summary>
    Private Sub command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command3.Click
        ' rette en begivenhed

        If log_option.Checked = True Then MY_Choice = log_option.Text
        ' Each test overwrites MY_Choice, so the last checked option in this list wins. With none
        ' checked, MY_Choice keeps its previous value.
        If rep_option.Checked = True Then MY_Choice = rep_option.Text
        If season_start_option.Checked = True Then MY_Choice = season_start_option.Text
        If season_slut_option.Checked = True Then MY_Choice = season_slut_option.Text
        If mangler_option.Checked = True Then MY_Choice = mangler_option.Text
        If tankning_option.Checked = True Then MY_Choice = tankning_option.Text
        If arrangement_option.Checked = True Then MY_Choice = arrangement_option.Text
        If kontakt_option.Checked = True Then MY_Choice = kontakt_option.Text
        If syn_option.Checked = True Then MY_Choice = syn_option.Text
        If hist_option.Checked = True Then MY_Choice = hist_option.Text
        ' Translated before it is used in the key, so the key holds the stored form of the type
        ' rather than the caption.
        MY_Choice = Event_Translate(MY_Choice, "FRAFORM")

        ' text skal være udfyldt medmindre det er det TANKNING
        If Len(eventtext.Text) = 0 And tankning_option.Checked = False Then
            ' Only an empty text is refused: text made of spaces passes, and a fuelling may have
            ' no text at all.
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Teksten skal udfyldes")
            Else
                MsgBox("Text can not be blank")
            End If
            Exit Sub
        End If

        ' Besides validating, this sets eventdate2 and, for the history, to-do and contact types,
        ' eventkm "?", and the key below is built from both.
        check_event_input()

        If result <> "OK" Then
            Exit Sub
        End If

        ' nu findes der udfyldt en begivenhed og det er velformateret

        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
         "", "F", "")
        ' Only "NOTFOUND" counts as missing; any other answer is taken to mean the event exists.
        If result = "NOTFOUND" Then
            ' begivenheden eksisterer ikke - så den kan ikke rettes
            ' meddel brugeren
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Der findes ikke en begivenhed af samme type på samme dato og km-tal så du kan ikke rette")
            Else
                MsgBox("There is no event of that type on that date and mileage, so you can not update")
            End If


        Else
            ' så findes begivenheden

            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
            MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
            "MILAGE", "U", eventkm.Text)
            ' Each field is written only if the previous write did not return "ERROR", so the
            ' first "ERROR" skips the rest. MILAGE and DATE receive the same values the key was
            ' built from.
            If result <> "ERROR" Then
                result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                "DATE", "U", eventdate2)
                If result <> "ERROR" Then
                    result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                    MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                    "TEXT", "U", eventtext.Text)
                    If result <> "ERROR" Then
                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                      MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                      "PRICE", "U", eventpris.Text)
                        If result <> "ERROR" Then
                            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                            MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                            "QUANTITY", "U", antal_litre.Text)
                            If result <> "ERROR" Then
                                result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                "MILAGE_START", "U", km_start.Text)
                            End If ' QUANTITY

                        End If ' PRICE
                    End If ' TEXT
                End If ' DATE
            End If ' MILAGE


            ' If a write returned "ERROR", nothing is saved to disk and the form stays open
            ' without a message. Writes made before that point remain in xmldoc.
            If result <> "ERROR" Then
                ' skriv databasen til på disk og adviser brugeren
                xmldoc.save(XMLOUTPATH)
                ' beregn km per liter


                If Val(km_start.Text) > 0 And Val(antal_litre.Text) > 0 Then
                    ' Shown only when a start mileage and litres above 0 were given, using the same
                    ' formula as fill_screen but without the miles factor.
                    If Mid(MY_Language, 1, 2) = "Da" Then
                        MsgBox("KM per liter :" & Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text), "##0.00"))
                    Else
                        MsgBox("Distance per litre/gallon :" & Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text), "##0.00"))
                    End If
                End If
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Begivenhed er nu opdateret !")
                Else
                    MsgBox("Event has been updated !")
                End If
                ' The fields are cleared before EventForm_Load resets the shared state.
                eventtext.Text = ""
                eventdate.Text = ""
                eventkm.Text = ""
                eventpris.Text = ""
                antal_litre.Text = ""
                km_start.Text = ""
                command8.Visible = False

                Me.Refresh()
                EventForm_Load(Me, New System.EventArgs())
                EventForm_Activated(Me, New System.EventArgs())
                ' "X" is none of "E", "O" or "S", so EventForm_Shown runs no mode branch until a
                ' caller sets one again.
                event_panel_control = "X"
                Me.Close()
            Else
                ' hvis der kom en fejl så send besked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Create. Error_Flag is set to "Y" when the text, the type or the field validation is
    ''' rejected, when the licence check refuses, or when the event exists. command8 and command6
    ''' read it after calling this handler.
    ''' </summary>
    Private Sub command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command2.Click

        ' oprette en ny begivenhed
        ' figure out kind of event and do check on validity
        ' do check on input (diverse checks)
        If log_option.Checked = True Then MY_Choice = log_option.Text
        If rep_option.Checked = True Then MY_Choice = rep_option.Text
        If season_start_option.Checked = True Then MY_Choice = season_start_option.Text
        If season_slut_option.Checked = True Then MY_Choice = season_slut_option.Text
        If mangler_option.Checked = True Then MY_Choice = mangler_option.Text
        If tankning_option.Checked = True Then MY_Choice = tankning_option.Text
        If arrangement_option.Checked = True Then MY_Choice = arrangement_option.Text
        If kontakt_option.Checked = True Then MY_Choice = kontakt_option.Text
        If syn_option.Checked = True Then MY_Choice = syn_option.Text
        If hist_option.Checked = True Then MY_Choice = hist_option.Text
        ' As in command3_Click, the last checked option in the list supplies the caption, which is
        ' translated before it goes into the key.
        MY_Choice = Event_Translate(MY_Choice, "FRAFORM")
        ' text skal være udfyldt medmindre det er det TANKNING
        If Len(eventtext.Text) = 0 And tankning_option.Checked = False Then
            ' The checks run in the order text, type, field validation, event limit, duplicate.
            ' The first failure sets Error_Flag, and nothing is written.
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Teksten skal udfyldes")
            Else
                MsgBox("Text can not be blank")
            End If
            Error_Flag = "Y"
        Else
            ' A type that is blank or "?" after translation is refused. "?" is what MY_Choice
            ' holds after EventForm_Load when none of the option tests set it.
            If LTrim(RTrim(MY_Choice)) = "" Then
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Du skal vælge typen af begivenhed")
                Else
                    MsgBox("You have to pick a type of event")
                End If
                Error_Flag = "Y"
            Else
                If LTrim(RTrim(MY_Choice)) = "?" Then
                    If Mid(MY_Language, 1, 2) = "Da" Then
                        MsgBox("Du skal vælge typen af begivenhed")
                    Else
                        MsgBox("You have to pick a type of event")
                    End If
                    Error_Flag = "Y"
                Else
                    result = "XX"
                    check_event_input()

                    If result <> "OK" Then
                        Error_Flag = "Y"
                    Else
                        ' begivenheden er udfyldt "korrekt"

                        If Val(eventkm.Text) < 1 Then eventkm.Text = "?"
                        ' With the "DEMO" key, creating stops once the vehicle has 10 events. With
                        ' "ILLEGAL" it stops once it has 1.
                        If MY_antalevents >= 10 And MY_licenseKey = "DEMO" Then
                            If Mid(MY_Language, 1, 2) = "Da" Then
                                MsgBox("Max 10 begivenheder i DEMO-versionen")
                            Else
                                MsgBox("Sorry, max 10 events in this DEMO-version. Consider a full version !")
                            End If
                            Error_Flag = "Y"
                        Else
                            If MY_antalevents >= 1 And MY_licenseKey = "ILLEGAL" Then
                                MsgBox(MY_licenseKey)
                                If Mid(MY_Language, 1, 2) = "Da" Then
                                    MsgBox("Der er ingen gyldig licens-information. Du skal have en licens !")
                                Else
                                    MsgBox("Sorry, there is no valid licensing information entered in setup. You need to obtain a license")
                                End If
                                Error_Flag = "Y"
                            Else
                                ' vi tjekker om begivenheden findes så den ikke findes 2 gange
                                result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                 "", "F", "")
                                ' Only "FOUND" is treated as a duplicate. Example: a type T event
                                ' on 05-06-2010 with mileage typed as "?" has the key
                                ' "T-05-06-2010 ?", so a second such event on that day is refused.
                                If result = "FOUND" Then
                                    ' hovsa der findes allerede en begivenhed på den dato

                                    If Mid(MY_Language, 1, 2) = "Da" Then
                                        MsgBox("Der findes allerede en begivenhed af samme type på samme dato og km-tal")
                                    Else
                                        MsgBox("There is already an event of the same type at the same date and mileage")
                                    End If
                                    Error_Flag = "Y"

                                Else
                                    ' NU oprettes begivenheden
                                    result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                    MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                     "", "I", "")
                                    ' så tilføjes øvrige detailjer
                                    If result <> "ERROR" Then
                                        ' After the "I" call creates the event, the fields are
                                        ' written with "U" calls whose results are not tested.
                                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "MILAGE", "U", eventkm.Text)
                                        result = searchnodes("/ROOT/EVENT", "EVEN", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "DATE", "U", eventdate2)
                                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "TEXT", "U", eventtext.Text)
                                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "PRICE", "U", eventpris.Text)
                                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "QUANTITY", "U", antal_litre.Text)
                                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
                                        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
                                        "MILAGE_START", "U", km_start.Text)
                                        my_event_km = eventkm.Text
                                        my_event_type = MY_Choice
                                        ' skriv databasen til på disk og adviser brugeren
                                        xmldoc.save(XMLOUTPATH)
                                        ' beregn km per liter
                                        If Val(km_start.Text) > 0 And Val(antal_litre.Text) > 0 Then
                                            If Mid(MY_Language, 1, 2) = "Da" Then
                                                MsgBox("KM per liter :" & Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text), "##0.00"))
                                            Else
                                                MsgBox("Distance per litre/gallon :" & Format((Val(eventkm.Text) - Val(km_start.Text)) / Val(antal_litre.Text), "##0.00"))
                                            End If
                                        End If

                                        If Mid(MY_Language, 1, 2) = "Da" Then
                                            MsgBox("Begivenhed er nu oprettet !")
                                        Else
                                            MsgBox("Event has been added !")
                                        End If
                                        ' Clearing the boxes leaves nothing from the saved event
                                        ' on screen when EventForm_Load runs below.
                                        eventtext.Text = ""
                                        eventdate.Text = ""
                                        eventkm.Text = ""
                                        eventpris.Text = ""
                                        antal_litre.Text = ""
                                        km_start.Text = ""
                                        If Val(km_start.Text) <> 0 Then
                                            If Mid(MY_Language, 1, 2) = "Da" Then
                                                MsgBox("KM per liter :" & Format((CDbl(eventkm.Text) - CDbl(km_start.Text)) / CDbl(antal_litre.Text), "##0.00"))
                                            Else
                                                MsgBox("Distance per litre/gallon :" & Format((CDbl(eventkm.Text) - CDbl(km_start.Text)) / CDbl(antal_litre.Text), "##0.00"))
                                            End If
                                        End If
                                        Me.Refresh()
                                        EventForm_Load(Me, New System.EventArgs())
                                        EventForm_Activated(Me, New System.EventArgs())


                                        ' Same closing sequence as the update: "X" matches no mode
                                        ' in EventForm_Shown.
                                        event_panel_control = "X"
                                        Me.Close()

                                    Else
                                        ' hvis der kom en fejl så send besked - derfor ikke message nu !
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the stored event whose key the current fields give, after a yes/no question.
    ''' check_event_input is run for the key parts it sets. Its result is replaced by the search
    ''' below, and a failing check shows its message without ending the handler.
    ''' </summary>
    Private Sub command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command4.Click
        ' slette en begivenhed

        If log_option.Checked = True Then MY_Choice = log_option.Text
        If rep_option.Checked = True Then MY_Choice = rep_option.Text
        If season_start_option.Checked = True Then MY_Choice = season_start_option.Text
        If season_slut_option.Checked = True Then MY_Choice = season_slut_option.Text
        If mangler_option.Checked = True Then MY_Choice = mangler_option.Text
        If tankning_option.Checked = True Then MY_Choice = tankning_option.Text
        If arrangement_option.Checked = True Then MY_Choice = arrangement_option.Text
        If kontakt_option.Checked = True Then MY_Choice = kontakt_option.Text
        If syn_option.Checked = True Then MY_Choice = syn_option.Text
        If hist_option.Checked = True Then MY_Choice = hist_option.Text
        check_event_input()
        ' Translated after the check; check_event_input reads only the options and fields, not
        ' MY_Choice.
        MY_Choice = Event_Translate(MY_Choice, "FRAFORM")
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
        MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
         "", "F", "")
        ' Only "NOTFOUND" stops the delete; any other answer goes on to the confirmation.
        If result = "NOTFOUND" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Der findes ikke en begivenhed af samme type på samme dato og km-tal så du kan ikke slette")
            Else
                MsgBox("There is no event of that type on that date and distance, so you can not delete it")
            End If

        Else
            ' Answering No leaves the event and the form untouched.
            If Mid(MY_Language, 1, 2) = "Da" Then
                Dim answer As String
                answer = MsgBox("Vil du slette denne begivenheden ?", vbYesNo)
                If answer = vbNo Then Exit Sub
            Else
                Dim answer As String
                answer = MsgBox("Are you sure that you will delete this event ?", vbYesNo)
                If answer = vbNo Then Exit Sub
            End If
            ' The "D" mode call removes the event, and its result is not tested before the
            ' document is saved.
            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", _
            MY_Choice & "-" & eventdate2 & " " & eventkm.Text, "STAMP", MY_Choice, _
            "", "D", "")
            xmldoc.save(XMLOUTPATH)
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Begivenhed er nu slettet !")
            Else
                MsgBox("Event is deleted !")
            End If
            eventtext.Text = ""
            eventdate.Text = ""
            eventpris.Text = ""
            eventkm.Text = ""
            antal_litre.Text = ""
            km_start.Text = ""
            ' After the reset, the form closes the same way as after create and update.
            command8.Visible = False

            Me.Refresh()
            EventForm_Load(Me, New System.EventArgs())
            EventForm_Activated(Me, New System.EventArgs())

            ' "X" matches none of the modes EventForm_Shown handles.
            event_panel_control = "X"
            Me.Close()
        End If
    End Sub

    Private Sub command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closes without saving; only the create, update and delete handlers write the document.
    ''' </summary>
    Private Sub command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command1.Click
        ' Luk-knappen
        Me.Close()
    End Sub

    Private Sub eventdate2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventdate.ValueChanged


    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EventForm_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ParentChanged


    End Sub

    Private Sub EventForm_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles MyBase.Scroll

    End Sub

    ''' <summary>
    ''' Applies the mode left in event_panel_control. "E" loads an event for update: type options
    ''' disabled, create and delete hidden, mileage locked. "O" starts a new event with MY_ChoiceX
    ''' preselected, with update and delete hidden. "S" loads an event for deletion, with create and
    ''' update hidden. Each branch first sets the control to "0", so no later test in this handler
    ''' also matches.
    ''' </summary>
    Private Sub EventForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        If event_panel_control = "E" Then
            event_panel_control = "0"
            ' MY_ChoiceX and MY_Event_KeyX are copied into the working pair before fill_screen
            ' reads it.
            MY_Choice = MY_ChoiceX
            my_event_key = MY_Event_KeyX
            fill_screen()
            mangler_option.Enabled = False
            log_option.Enabled = False
            season_start_option.Enabled = False
            season_slut_option.Enabled = False
            rep_option.Enabled = False
            hist_option.Enabled = False
            syn_option.Enabled = False
            mangler_option.Enabled = False
            kontakt_option.Enabled = False
            tankning_option.Enabled = False
            arrangement_option.Enabled = False

  
            command2.Visible = False

            ' The mileage is locked because it is part of the key that command3_Click rebuilds; a
            ' changed mileage would no longer find the event.
            eventkm.Enabled = False

            command4.Visible = False
        End If

        If event_panel_control = "O" Then
            event_panel_control = "0"
            MY_Choice = MY_ChoiceX
            my_event_key = MY_Event_KeyX

            ' The copied key is replaced by "?" at once, because no stored event belongs to this
            ' mode.
            my_event_key = "?"
            fill_screenx()
            ' After fill_screenx, a MY_Choice of "REPAIR" also checks rep_option directly. Setting
            ' Checked raises its handler only if the option was not already checked.
            If MY_Choice = "REPAIR" Then rep_option.Checked = True
            command3.Visible = False
            eventkm.Enabled = True
            command4.Visible = False
        End If


        If event_panel_control = "S" Then
            event_panel_control = "0"
            MY_Choice = MY_ChoiceX
            my_event_key = MY_Event_KeyX
            fill_screen()
            mangler_option.Enabled = False
            log_option.Enabled = False
            season_start_option.Enabled = False
            season_slut_option.Enabled = False
            rep_option.Enabled = False
            hist_option.Enabled = False
            syn_option.Enabled = False
            mangler_option.Enabled = False
            kontakt_option.Enabled = False
            tankning_option.Enabled = False
            arrangement_option.Enabled = False

            ' With create and update hidden, delete is the stored-event command left visible in
            ' this mode.
            command2.Visible = False
            command3.Visible = False
            eventkm.Enabled = False
        End If


        ' Setting Label1 raises Label1_TextChanged, which fills the previews from
        ' VScrollBar1.Value, but only if the text actually changes.
        Label1.Text = 1

    End Sub


    Private Sub ToolStripContainer1_TopToolStripPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

   
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The menu opens at the box's Location, taken as a point on this form.
        ContextMenuStrip1.Show(Me, PictureBox1.Location.X, PictureBox1.Location.Y)
    End Sub
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover


    End Sub

  
    ''' <summary>
    ''' Label1 carries the scroll position, and its TextChanged handler redraws the previews.
    ''' Example: value 2 shows rows 2, 3 and 4 of url_tab.
    ''' </summary>
    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        ' set workvariabel til index i tabellen med billeder

        Label1.Text = VScrollBar1.Value
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ContextMenuStrip2.Show(Me, PictureBox2.Location.X, PictureBox2.Location.Y)
    End Sub

    Private Sub Label1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown

    End Sub

    ''' <summary>
    ''' Fills the three preview boxes from consecutive url_tab rows: the scroll value, value + 1 and
    ''' value + 2. A bare file name, one with no path separator (a backslash on Windows), is looked
    ''' up in the program folder. Any error jumps to the end, so boxes not reached yet stay empty.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged


        ' Show pictures

        ' All three boxes are emptied first, and their pictures released, so a slot with no picture
        ' does not keep the image from a previous position.
        If Not PictureBox1.Image Is Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        If Not PictureBox2.Image Is Nothing Then PictureBox2.Image.Dispose()
        PictureBox2.Image = Nothing
        If Not PictureBox3.Image Is Nothing Then PictureBox3.Image.Dispose()
        PictureBox3.Image = Nothing

        ' The scroll value is the url_tab row for PictureBox1, and the next two rows feed
        ' PictureBox2 and PictureBox3. After EventForm_Load, rows past the last picture are "".
        wcnt = VScrollBar1.Value
        Dim wpath As String

        If InStr(url_tab(wcnt, 1), IO.Path.DirectorySeparatorChar) = 0 Then
            wpath = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & url_tab(wcnt, 1)
        Else
            wpath = url_tab(wcnt, 1)
        End If

        ' Dir returns "" when nothing matches the path, and the box is then left empty.
        MyFile = Dir(wpath, vbNormal)   ' Hent første fil i den aktuelle mappe.
        On Error GoTo Picture_Not_There
        If MyFile <> "" Then
            PictureBox1.Image = Image.FromFile(wpath)
        Else
            If Not PictureBox1.Image Is Nothing Then
                Me.PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
        End If

        '-------------------------------
        If InStr(url_tab(wcnt + 1, 1), IO.Path.DirectorySeparatorChar) = 0 Then
            wpath = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & url_tab(wcnt + 1, 1)
        Else
            wpath = url_tab(wcnt + 1, 1)
        End If

        MyFile = Dir(wpath, vbNormal)   ' Hent første fil i den aktuelle mappe.
        On Error GoTo Picture_Not_There
        If MyFile <> "" Then
            PictureBox2.Image = Image.FromFile(wpath)
        Else
            If Not PictureBox2.Image Is Nothing Then
                Me.PictureBox2.Image.Dispose()
                PictureBox2.Image = Nothing
            End If
        End If
        '
        '--------------------------------
        If InStr(url_tab(wcnt + 2, 1), IO.Path.DirectorySeparatorChar) = 0 Then
            wpath = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & url_tab(wcnt + 2, 1)
        Else
            wpath = url_tab(wcnt + 2, 1)
        End If

        MyFile = Dir(wpath, vbNormal)   ' Hent første fil i den aktuelle mappe.
        On Error GoTo Picture_Not_There
        If MyFile <> "" Then
            PictureBox3.Image = Image.FromFile(wpath)
        Else
            If Not PictureBox3.Image Is Nothing Then
                Me.PictureBox3.Image.Dispose()
                PictureBox3.Image = Nothing
            End If
        End If
Picture_Not_There:


    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ContextMenuStrip3.Show(Me, PictureBox3.Location.X, PictureBox3.Location.Y)
    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover

    End Sub

    ''' <summary>
    ''' Closes the form, as command1 does.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' LUK
        Me.Close()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub


    ''' <summary>
    ''' Shows the picture of PictureBox1's row full screen. The path is completed with the program
    ''' folder as in Label1_TextChanged. The command line "rundll32.exe
    ''' &lt;systemroot&gt;\system32\shimgvw.dll,ImageView_Fullscreen &lt;path&gt;" is started with
    ''' Shell, which does not wait for it.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim Path, Execute, winapp As String
        wcnt = VScrollBar1.Value

        ' A blank row does nothing.
        If LTrim(RTrim(url_tab(wcnt, 1))) <> "" Then
            MyFile = Dir(url_tab(wcnt, 1), vbNormal)   ' Hent første fil i den aktuelle mappe.
            Path = url_tab(wcnt, 1)
            If InStr(Path, IO.Path.DirectorySeparatorChar) = 0 And Len(Path) > 0 Then
                Path = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & Path
            Else
                Path = url_tab(wcnt, 1)
            End If

            ' MyFile is replaced by the built path, so the test below sees the path and not the
            ' Dir result above.
            MyFile = Path
            If MyFile = "" Then Exit Sub

            ' The system folder is taken from the systemroot environment variable.
            winapp = Environ("systemroot")
            Execute = "rundll32.exe " & winapp & "\system32\shimgvw.dll,ImageView_Fullscreen " & Path
            Shell(Execute, AppWinStyle.MinimizedFocus, False)
        End If
    End Sub

    ''' <summary>
    ''' Same as ToolStripMenuItem1_Click, for row value + 1, the row PictureBox2 shows.
    ''' </summary>
    Private Sub VisBilledeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisBilledeToolStripMenuItem.Click

        Dim Path, Execute, winapp As String
        wcnt = VScrollBar1.Value

        If LTrim(RTrim(url_tab(wcnt + 1, 1))) <> "" Then
            MyFile = Dir(url_tab(wcnt + 1, 1), vbNormal)   ' Hent første fil i den aktuelle mappe.
            Path = url_tab(wcnt + 1, 1)
            If InStr(Path, IO.Path.DirectorySeparatorChar) = 0 And Len(Path) > 0 Then
                Path = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & Path
            Else
                Path = url_tab(wcnt + 1, 1)
            End If

            MyFile = Path
            If MyFile = "" Then Exit Sub


            winapp = Environ("systemroot")
            Execute = "rundll32.exe " & winapp & "\system32\shimgvw.dll,ImageView_Fullscreen " & Path
            Shell(Execute, AppWinStyle.MinimizedFocus, False)
        End If

    End Sub


    ''' <summary>
    ''' Same as ToolStripMenuItem1_Click, for row value + 2, the row PictureBox3 shows.
    ''' </summary>
    Private Sub VisBilledeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisBilledeToolStripMenuItem1.Click
        Dim Path, Execute, winapp As String
        wcnt = VScrollBar1.Value

        If LTrim(RTrim(url_tab(wcnt + 2, 1))) <> "" Then
            MyFile = Dir(url_tab(wcnt + 2, 1), vbNormal)   ' Hent første fil i den aktuelle mappe.
            Path = url_tab(wcnt + 2, 1)
            If InStr(Path, IO.Path.DirectorySeparatorChar) = 0 And Len(Path) > 0 Then
                Path = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & Path
            Else
                Path = url_tab(wcnt + 2, 1)
            End If

            MyFile = Path
            If MyFile = "" Then Exit Sub

            winapp = Environ("systemroot")
            Execute = "rundll32.exe " & winapp & "\system32\shimgvw.dll,ImageView_Fullscreen " & Path
            Shell(Execute, AppWinStyle.MinimizedFocus, False)
        End If
    End Sub
End Class
