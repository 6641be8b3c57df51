' Lets the user list, add, update and delete the detail lines of the current event, which are kept
' in the XML document `xmldoc`. Each line is a group of five values whose keys share one number
' suffix, such as DETAIL_TEXT_3 and DETAIL_PRICE_3. The load routine fills list2, and picking an
' entry there puts its suffix in Label8, which update and delete require. Each change saves
' `xmldoc` to XMLOUTPATH and refills the list by calling DetailForm_Load directly. The `result`
' field carries the validation outcome from check_detail_input back to the handler that called it.
Imports MSXML2


Public Class DetailForm
    ''' <summary>
    ''' Shared by every handler: check_detail_input leaves "OK" or "FEJL" here, and the handlers
    ''' also reuse it for return values of the XML helper calls, so it only holds the validation
    ''' outcome until the next such call.
    ''' </summary>
    Dim result As String


    ''' <summary>
    ''' Sets result to "OK" and downgrades it to "FEJL" on any failure. All three checks can report,
    ''' so an empty text can give a message and then a quantity message too. The price is scanned
    ''' only when the quantity passes, so at most one number error is shown.
    ''' </summary>
    Private Sub check_detail_input()
        Dim len1 As Integer
        result = "OK"
        ' Trimming both ends means a text of only spaces counts as empty.
        If LTrim(RTrim(det_text.Text)) = "" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal indtaste noget i teksten for detail-linien for at kunne oprette ")
            Else
                MsgBox("You have type in a text for a detail-line to be able to add")
            End If
            result = "FEJL"
        End If
        ' err1 and nxxx are not declared in this method, so err1 must be reset here before each
        ' scan.
        err1 = 0
        len1 = Len(det_antal.Text)
        For nxxx = 1 To len1
            ' Character-by-character string comparison flags anything outside "0" to "9". For
            ' example, "12.5" fails on "." and "-3" fails on "-". An empty field has length 0, so
            ' the loop never runs and the field is accepted.
            If Mid(det_antal.Text, nxxx, 1) > "9" Or Mid(det_antal.Text, nxxx, 1) < "0" Then
                err1 = 1
            End If
        Next nxxx
        If err1 > 0 Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Fejl i antal. Skal være helt tal, uden decimal-punkt")
            Else
                MsgBox("Error in quantity. Must be a whole number without decimalpoint.")
            End If
            result = "FEJL"
        Else

            ' Same digit scan for the price, reached only when the quantity is valid.
            err1 = 0
            len1 = Len(det_pris.Text)
            For nxxx = 1 To len1
                If Mid(det_pris.Text, nxxx, 1) > "9" Or Mid(det_pris.Text, nxxx, 1) < "0" Then
                    err1 = 1
                End If
            Next nxxx
            If err1 > 0 Then
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Fejl i pris. Skal være i hele kroner, uden decimal-punkt og tusind-separator")
                Else
                    MsgBox("Error in price. Must be a whole number without decimalpoint and thousand-separators.")
                End If
                result = "FEJL"
            Else


            End If
        End If

    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles det_text.TextChanged

    End Sub

    ''' <summary>
    ''' Adds a new detail line under the current event, using the next free number as the suffix for
    ''' all five values.
    ''' </summary>
    Private Sub command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command5.Click
        'Create new detail
        result = "XX"
        check_detail_input()
        If result <> "OK" Then
            Exit Sub
        End If

        ' A reply of "??" from the "F" call is taken to mean the event has no DETAIL_LINES node
        ' yet. The same call is then repeated with "U" to create that node before any line is
        ' inserted.
        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", save_key, "STAMP", MY_Choice, "DETAIL_LINES", "F", "")
        If result = "??" Then
            ' It is the very first detail-line. Make a tag for this.

            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", save_key, "STAMP", MY_Choice, "DETAIL_LINES", "U", "")
        End If
        ' The reply is read with Val and increased by one to get the new suffix. For example, "3"
        ' becomes 4. Str(4) gives " 4" with a leading space, and the trim turns it into "4", so
        ' the key is DETAIL_TEXT_4 and not "DETAIL_TEXT_ 4". A non-numeric reply gives Val 0, so
        ' the suffix becomes 1.
        result = FindFreeDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", det_text.Text)
        free_val = Val(result) + 1
        free_val = LTrim(RTrim(Str(free_val)))
        ' All five inserts must use the same free_val, because the list and the selection handler
        ' find a line's values only by that shared suffix.
        result = InsertNewSubx("/ROOT/EVENT", MY_Choice, "DETAIL_TEXT_" & free_val, save_key, "", det_text.Text)
        result = InsertNewSubx("/ROOT/EVENT", MY_Choice, "DETAIL_PARTNMB_" & free_val, save_key, "", det_vnr.Text)
        result = InsertNewSubx("/ROOT/EVENT", MY_Choice, "DETAIL_SUPP_" & free_val, save_key, "", det_lev.Text)
        result = InsertNewSubx("/ROOT/EVENT", MY_Choice, "DETAIL_NMB_" & free_val, save_key, "", det_antal.Text)
        result = InsertNewSubx("/ROOT/EVENT", MY_Choice, "DETAIL_PRICE_" & free_val, save_key, "", det_pris.Text)

        ' Saved once, after all five values are in the document.
        xmldoc.save(XMLOUTPATH)
        If Mid(MY_Language, 1, 2) = "Da" Then
            MsgBox("Detail-oplysning er adderet")
        Else
            MsgBox("Detail-line has been added")
        End If

        det_text.Text = ""
        det_antal.Text = ""
        det_pris.Text = ""
        det_lev.Text = ""
        det_vnr.Text = ""
        ' Reloads the list so the new line appears with its suffix.
        Call DetailForm_Load(Me, New System.EventArgs())
        ' Keeps the line count shown on EventForm in step. The string is converted to a number for
        ' the addition, so "2" becomes "3". An empty count is left untouched.
        If EventForm.antal_det.Text <> "" Then
            EventForm.antal_det.Text = EventForm.antal_det.Text + 1.0
        End If

    End Sub


    ''' <summary>
    ''' Also called directly after add, update and delete to rebuild the list from the document.
    ''' </summary>
    Private Sub DetailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Cleared first because repeated calls would otherwise duplicate entries.
        list2.Items.Clear()

        If Mid(MY_Language, 1, 2) = "Da" Then

        Else

        End If

        ' The loop passes the previous suffix back to FindDetail. The first call passes "?" with
        ' readsw "F", and later calls use "N". The loop ends when FindDetail returns "?", because
        ' resultx then stays "?".
        result = "?"
        resultx = ""
        readsw = "F"
        Do While resultx <> "?"

            resultx = result

            result = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", resultx, readsw)
            readsw = "N"
            If result <> "?" Then
                resultx = result
                ' Mode "S" reads the text value stored under this line's suffix.
                resultz = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_TEXT_" & resultx, "S")
                ' Shows at most the first 60 characters of the text, then "¤" and the suffix. For
                ' example, text "Oil change" with suffix 3 shows as "Oil change   ¤3". The
                ' selection handler splits on "¤" to recover the suffix.
                list2.Items.Add(Mid(resultz, 1, 60) & "   ¤" & resultx)

            End If

        Loop

        ' Captions and tooltips follow the language setting. Each input's tooltip is copied from
        ' its label, so both always show the same hint.
        If Mid(MY_Language, 1, 2) = "Da" Then
            ToolTip1.SetToolTip(Label7, "Her er en liste over alle de eksisterende detail-linier til den aktuelle begivenhed")
            ToolTip1.SetToolTip(list2, ToolTip1.GetToolTip(Label7))
            ToolTip1.SetToolTip(Label6, "Her indtastes en valgfri tekst til en detailline")
            ToolTip1.SetToolTip(det_text, ToolTip1.GetToolTip(Label6))
            ToolTip1.SetToolTip(Label2, "Her kan indtastes et varenummer såfremt detaillinen omhandler reservedele")
            ToolTip1.SetToolTip(det_vnr, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label3, "Her kan indtastes et antal såfremt detaillinen omhandler reservedele")
            ToolTip1.SetToolTip(det_antal, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label4, "Her kan indtastes en evt. leverandørs navn")
            ToolTip1.SetToolTip(det_lev, ToolTip1.GetToolTip(Label4))
            ToolTip1.SetToolTip(Label5, "Her kan indtastes en totalpris for denne detailoplysning")
            ToolTip1.SetToolTip(det_pris, ToolTip1.GetToolTip(Label5))

            ToolTip1.SetToolTip(command1, "Her klikkes for at rette denne detail-oplysning")
            ToolTip1.SetToolTip(command5, "Her klikkes for at tilføje denne detail-oplysning")
            ToolTip1.SetToolTip(command3, "Her klikkes for at slette denne detail-oplysning")
            ToolTip1.SetToolTip(command4, "Her klikkes for at blanke skærmbilledet ud")
            ToolTip1.SetToolTip(command2, "her klikkes for at afslutte")

            Label10.Text = "KlassikerLog - En elektronisk kørebog designet til klassiske køretøjer ."
            Label11.Text = "Opdater detailoplysninger for en begivenhed"
            Label7.Text = "Detail-linier :"
            Label6.Text = "Tekst :"
            Label2.Text = "Reservedelsnr :"
            Label3.Text = "Antal :"
            Label4.Text = "Leverandør :"
            Label5.Text = "Totalpris :"
            command1.Text = "&Ret detail-linie"
            command2.Text = "&Luk"
            command3.Text = "&Slet detail-linie"
            command4.Text = "&Blank skærm"
            command5.Text = "&Opret detail-linie"

        Else
            ToolTip1.SetToolTip(Label7, "Here is a list of all existing detail-lines for the current event. Click on one to choose")
            ToolTip1.SetToolTip(list2, ToolTip1.GetToolTip(Label7))
            ToolTip1.SetToolTip(Label6, "Here you can type in a free text for the detail-line")
            ToolTip1.SetToolTip(det_text, ToolTip1.GetToolTip(Label6))
            ToolTip1.SetToolTip(Label2, "Here you can type in a partnumber, if the detail-line deals with information of a sparepart")
            ToolTip1.SetToolTip(det_vnr, ToolTip1.GetToolTip(Label2))
            ToolTip1.SetToolTip(Label3, "Here you can type in a number, if the detail-line deals with information of a sparepart")
            ToolTip1.SetToolTip(det_antal, ToolTip1.GetToolTip(Label3))
            ToolTip1.SetToolTip(Label4, "Here you can type in the name of the supplier")
            ToolTip1.SetToolTip(det_lev, ToolTip1.GetToolTip(Label4))
            ToolTip1.SetToolTip(Label5, "Here you can type in the totalprice for this detail-information.")
            ToolTip1.SetToolTip(det_pris, ToolTip1.GetToolTip(Label5))

            ToolTip1.SetToolTip(command1, "Here you can click to update the current detail-information")
            ToolTip1.SetToolTip(command5, "Here you can click to add a new detail-information")
            ToolTip1.SetToolTip(command3, "Here you can click to delete the detail-information")
            ToolTip1.SetToolTip(command4, "Here you can click to blank the screen")
            ToolTip1.SetToolTip(command2, "Here you can click to close the panel")

            Label10.Text = "ClassicVehicleLog - An electronic logbook written by an enthusiast for enthusiasts"
            Label11.Text = "Update detail-lines for an event"
            Label7.Text = "Detail-lines :"
            Label6.Text = "Text :"
            Label2.Text = "Sparepart no. :"
            Label3.Text = "Quantity :"
            Label4.Text = "Supplier :"
            Label5.Text = "Totalprice :"
            command1.Text = "&Update detail-line"
            command2.Text = "&Close"
            command3.Text = "&Delete detail-line"
            command4.Text = "&Blank screen"
            command5.Text = "&Add detail-line"
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything further.
    ''' </summary>
    Private Sub command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command2.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Clearing Label8 as well drops the current selection, so update and delete refuse to run
    ''' until a line is picked again.
    ''' </summary>
    Private Sub command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command4.Click
        'blank screen

        det_text.Text = ""
        det_antal.Text = ""
        det_pris.Text = ""
        det_lev.Text = ""
        det_vnr.Text = ""

        Label8.Text = ""

    End Sub

    ''' <summary>
    ''' Rewrites all five values of the selected line with the current field contents.
    ''' </summary>
    Private Sub command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command1.Click
        'update  detail

        result = "XX"
        ' Label8 holds the suffix of the selected line. Empty or non-numeric text gives Val 0,
        ' which means nothing is selected.
        If Val(Label8.Text) < 1 Then

            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge en eksisterende detail-linie ved at klikke på den, før du kan rette den")
            Else
                MsgBox("You have to select an existing detail-line by clicking it, before it can be updated")
            End If
        Else


            check_detail_input()
            If result <> "OK" Then
                Exit Sub
            End If
            ' Mode "U" with the new value as the fifth argument. The value returned is put back in
            ' the field, but all fields are cleared a few lines later anyway.
            det_text.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_text.Text, "DETAIL_TEXT_" & Label8.Text, "U")

            det_lev.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_lev.Text, "DETAIL_SUPP_" & Label8.Text, "U")

            det_vnr.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_vnr.Text, "DETAIL_PARTNMB_" & Label8.Text, "U")

            det_pris.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_pris.Text, "DETAIL_PRICE_" & Label8.Text, "U")

            det_antal.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_antal.Text, "DETAIL_NMB_" & Label8.Text, "U")
            ' Saved once, after all five updates.
            xmldoc.save(XMLOUTPATH)

            det_text.Text = ""
            det_antal.Text = ""
            det_pris.Text = ""
            det_lev.Text = ""
            det_vnr.Text = ""
            Label8.Text = ""
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Detail-oplysning er rettet")
            Else
                MsgBox("Detail-line has been updated")
            End If

            ' Refreshes the list, since the shown text may have changed.
            Call DetailForm_Load(Me, New System.EventArgs())

        End If
    End Sub

    ''' <summary>
    ''' Removes all five values of the selected line after asking the user to confirm.
    ''' </summary>
    Private Sub command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command3.Click
        'delete detail line
        Dim answer As String

        ' Same selection guard as update: no suffix in Label8 means nothing to delete.
        If Val(Label8.Text) < 1 Then

            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge en eksisterende detail-linie ved at klikke på den, før du kan slette den")
            Else
                MsgBox("You have to select an existing detail-line by clicking it, before it can be deleted")
            End If
        Else


            If Mid(MY_Language, 1, 2) = "Da" Then
                ' The answer is held as text. The comparison with vbNo converts it back to a number.
                answer = MsgBox("Vil du fjerne dette denne detail-linie ?", MsgBoxStyle.YesNo)
            Else
                answer = MsgBox("Are you sure that you will delete this detail-line ?", MsgBoxStyle.YesNo)
            End If
            If answer = vbNo Then
                Exit Sub
            Else
                ' Mode "D" is applied to each of the five keys that share the selected suffix.
                det_text.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_text.Text, "DETAIL_TEXT_" & Label8.Text, "D")

                det_lev.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_lev.Text, "DETAIL_SUPP_" & Label8.Text, "D")

                det_vnr.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_vnr.Text, "DETAIL_PARTNMB_" & Label8.Text, "D")

                det_pris.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_pris.Text, "DETAIL_PRICE_" & Label8.Text, "D")

                det_antal.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, det_antal.Text, "DETAIL_NMB_" & Label8.Text, "D")
                ' Saved once, after all five deletions.
                xmldoc.save(XMLOUTPATH)

                det_text.Text = ""
                det_antal.Text = ""
                det_pris.Text = ""
                det_lev.Text = ""
                det_vnr.Text = ""
                Label8.Text = ""
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Detail-oplysning er slettet")
                Else
                    MsgBox("Detail-line has been deleted")
                End If

                Call DetailForm_Load(Me, New System.EventArgs())

                ' Cleared again after the reload so the next update or delete needs a fresh
                ' selection.
                Label8.Text = ""
                ' Lowers the count on EventForm by one, the reverse of the add handler. An empty
                ' count is left untouched.
                If EventForm.antal_det.Text <> "" Then
                    EventForm.antal_det.Text = EventForm.antal_det.Text - 1.0
                End If

            End If


        End If
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Fills the fields from the document for the chosen list entry and remembers its suffix.
    ''' </summary>
    Private Sub list2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list2.SelectedIndexChanged
        ' The suffix is everything after "¤". For "Oil change   ¤3", InStr gives 14 and Mid from
        ' 15 returns "3". If there is no "¤", InStr gives 0 and Mid returns the whole entry.
        Label8.Text = Mid(list2.Text, InStr(list2.Text, "¤") + 1)

        ' Mode "S" reads the stored values. The empty fifth argument means nothing is written.
        det_text.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_TEXT_" & Mid(list2.Text, InStr(list2.Text, "¤") + 1), "S")

        det_lev.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_SUPP_" & Mid(list2.Text, InStr(list2.Text, "¤") + 1), "S")
        det_vnr.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_PARTNMB_" & Mid(list2.Text, InStr(list2.Text, "¤") + 1), "S")
        det_pris.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_PRICE_" & Mid(list2.Text, InStr(list2.Text, "¤") + 1), "S")
        det_antal.Text = FindDetail("/ROOT/EVENT", MY_Choice, "?", save_key, "", "DETAIL_NMB_" & Mid(list2.Text, InStr(list2.Text, "¤") + 1), "S")

    End Sub

    ''' <summary>
    ''' Closes the form in the same way as command2.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Close()

    End Sub


End Class
