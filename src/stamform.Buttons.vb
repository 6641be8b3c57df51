' Backs the vehicle master-data form: a picture path box whose changes reload the preview image, a
' save button that checks the service-interval and distance-unit inputs and then writes every
' field into the XML file at XMLOUTPATH, a delete button that removes the vehicle's file, and four
' grids whose row clicks pop up a shared context menu. The shared variable key_pressed records
' unsaved edits: changing the picture path sets it to "Y", while showing the form and a successful
' save set it to "N". A grid click stores a choice and an event key in MY_ChoiceX and
' MY_Event_KeyX, and the menu item chosen afterwards puts a letter in event_panel_control before
' opening EventForm, so the grid click has to come first. Most of the remaining handlers have
' empty bodies.
Partial Public Class stamform
    Inherits System.Windows.Forms.Form

    Private Sub stamform_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The text-changed handler for kmmiles runs once with Button3 as the sender, and
        ' key_pressed is reset only after that call, so whatever the call changes, the form starts
        ' out marked as unedited.
        kmmiles_TextChanged(Button3, New System.EventArgs())
        key_pressed = "N"
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxdate.TextChanged
    End Sub

    Private Sub kmseason_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kmseason.TextChanged

    End Sub

    Private Sub mineomkst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mineomkst.TextChanged

    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click

    End Sub

    Private Sub welcome1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles welcome1.TextChanged
        ' Any change to the picture path counts as an unsaved edit, including changes made in
        ' code, such as the browse button's assignment.
        key_pressed = "Y"
        ' A path inside the application folder is cut down to the part after the folder and its
        ' separator. For example, with folder C:\App and text C:\App\car.jpg, Mid starts at 6 + 2
        ' = 8 and leaves car.jpg. That assignment raises this handler again with the short value
        ' before the current run goes on.
        If Mid(welcome1.Text, 1, Len(My.Application.Info.DirectoryPath)) = My.Application.Info.DirectoryPath Then
            welcome1.Text = Mid(welcome1.Text, Len(My.Application.Info.DirectoryPath) + 2)
        End If
        Dim PathName As String
        ' A bare file name is looked up in the application folder. Any text that contains a
        ' separator is used exactly as typed.
        If InStr(welcome1.Text, IO.Path.DirectorySeparatorChar) = 0 Then
            PathName = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & welcome1.Text
        Else
            PathName = welcome1.Text
        End If

        ' From here on a path that Dir$ refuses only refreshes the box and keeps the previous
        ' picture.
        On Error GoTo err_handling
        ' Dir$ returns the file's name when a normal file matches the path, and an empty string
        ' when none does.
        MyFile = Dir$(PathName, FileAttribute.Normal)

        If MyFile <> "" Then
            ' The shown picture is released first, so one that fails to load, such as a file that
            ' is not an image, leaves the box blank.
            If (PictureBox1.Image IsNot Nothing) Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            PictureBox1.Image = System.Drawing.Image.FromFile(PathName)
        Else
            ' When no file matches, any picture already shown is disposed and the box is cleared
            ' instead of keeping a stale image.
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing

            End If
        End If
        Exit Sub
err_handling:
        PictureBox1.Refresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the first two letters of MY_Language are compared, so any value that starts with
        ' "Da" picks the Danish labels; every other value picks English.
        If Mid(MY_Language, 1, 2) = "Da" Then
            OpenFileDialog1.Filter = "billeder|*.gif;*.jpg;*.bmp;*.tif" & "|Alle filer|*.*"
        Else
            OpenFileDialog1.Filter = "pictures|*.gif;*.jpg;*.bmp;*.tif" & "|All files|*.*"
        End If

        ' Cancelling leaves the path box unchanged. On OK, the assignment below triggers
        ' welcome1_TextChanged, which marks the form as edited, shortens the path and loads the
        ' picture.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        welcome1.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' error_flag starts as "N" and is set to "Y" by the first check that fails or by a file
        ' that will not load. Only one problem is reported per click, in the order interval 1,
        ' interval 2, unit.
        error_flag = "N"
        ' Val turns text that is empty or not numeric into 0, so such an interval counts as not
        ' filled in. For example, months "6" with an empty task text fails here, while months
        ' "abc" with an empty task passes.
        If ((Val(alertmonths1.Text) > 0 Or Val(alertmilage1.Text) > 0) And alertwhat1.Text = "") Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Der skal sætter tekst på 'hvad skal gøres' hvis intervaller udfyldes !")
            Else
                MsgBox("You have to identify the task in 'what should be done' if you fill in service intervals !")
            End If
            ' The tab that holds the faulty field is brought forward before focus is set on the
            ' field, so the cursor lands where the user has to type.
            TabControl1.SelectedTab = TabPage6
            TabPage6.Focus()
            alertwhat1.Focus()
            error_flag = "Y"
        ElseIf ((Val(alertmonths2.Text) > 0 Or Val(alertmilage2.Text) > 0) And alertwhat2.Text = "") Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Der skal sætter tekst på 'hvad skal gøres' hvis intervaller udfyldes !")
            Else
                MsgBox("You have to identify the task in 'what should be done' if you fill in service intervals !")
            End If
            TabControl1.SelectedTab = TabPage6
            TabPage6.Focus()
            alertwhat2.Focus()
            error_flag = "Y"
        ElseIf (RadioButton1.Checked = False And RadioButton2.Checked = False) Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Der skal angives om der angives i Miles (M) eller KM (K)")
            Else
                MsgBox("You have to fill in, if it is in Miles (M) or KM (K) ")
            End If
            TabControl1.SelectedTab = TabPage1
            TabPage1.Focus()
            RadioButton1.Focus()
            error_flag = "Y"

        Else

            ' The document is loaded again from disk on every save. With resolveExternals off,
            ' MSXML does not resolve external DTDs or entities while parsing.
            xmldoc = New MSXML2.DOMDocument()
            xmldoc.resolveExternals = False
            ' If the file cannot be loaded, nothing is written, key_pressed keeps its value and
            ' the form stays open.
            If xmldoc.load(XMLOUTPATH) Then

                ' Each field goes through InsertNewSub with the same path /ROOT/EVENT and the type
                ' STAM, and the field name is the only thing that differs. The licence name comes
                ' from MY_licensename rather than from a control on the form.
                InsertNewSub("/ROOT/EVENT", "STAM", "LICENSEOWNER", "", "", MY_licensename)
                InsertNewSub("/ROOT/EVENT", "STAM", "MARK_MODEL", "", "", markmodel.Text)
                ' RadioButton1 stands for kilometres and is written as K; RadioButton2 stands for
                ' miles and is written as M.
                If RadioButton1.Checked = True Then
                    InsertNewSub("/ROOT/EVENT", "STAM", "KM_OR_MILES", "", "", "K")
                End If
                If RadioButton2.Checked = True Then
                    InsertNewSub("/ROOT/EVENT", "STAM", "KM_OR_MILES", "", "", "M")
                End If
                InsertNewSub("/ROOT/EVENT", "STAM", "REGNO", "", "", Regno.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "CHASNO", "", "", Chasno.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "MOTORNO", "", "", motorno.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "GEARBOXNO", "", "", Gearboxno.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "INSURANCE_NAME", "", "", forsikname.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "INSURANCE_NO", "", "", policeno.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "WELCOME", "", "", welcome1.Text)
                ' Dates are written with the custom format dd-MM-yyyy: two-digit day, two-digit
                ' month and four-digit year joined by literal hyphens, whatever the culture.
                InsertNewSub("/ROOT/EVENT", "STAM", "DATE_BOUGTH", "", "", kobdato.Value.ToString("dd-MM-yyyy"))
                InsertNewSub("/ROOT/EVENT", "STAM", "MILAGE_WHEN_BOUGHT", "", "", kmvkob.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "PRICE_WHEN_BOUGHT", "", "", kobspris.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "FIRST_REG_DATO", "", "", forstreg.Value.ToString("dd-MM-yyyy"))
                InsertNewSub("/ROOT/EVENT", "STAM", "ACT_VALUE", "", "", aktvurd.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "KEYNO1", "", "", keyno1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "KEYNO2", "", "", keyno2.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "KEYNO3", "", "", keyno3.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ENGINETYPE", "", "", enginetype.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ENGINESIZE", "", "", enginesize.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "PERFORMANCE", "", "", performance.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "TYRESIZE", "", "", tyresize.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "WEIGTH1", "", "", weigth1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "WEIGTH2", "", "", weigth2.Text)

                ' Both service alerts are stored whether or not they are filled in. The
                ' last-service dates always come from their pickers, even when the alert fields
                ' are empty.
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTWHAT1", "", "", alertwhat1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTMONTHS1", "", "", alertmonths1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTMILAGE1", "", "", alertmilage1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTLASTDATE1", "", "", alertlastdate1.Value.ToString("dd-MM-yyyy"))
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTLASTMILAGE1", "", "", alertlastmilage1.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTWHAT2", "", "", alertwhat2.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTMONTHS2", "", "", alertmonths2.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTMILAGE2", "", "", alertmilage2.Text)
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTLASTDATE2", "", "", alertlastdate2.Value.ToString("dd-MM-yyyy"))
                InsertNewSub("/ROOT/EVENT", "STAM", "ALERTLASTMILAGE2", "", "", alertlastmilage2.Text)

                ' The changes are written back to the file they were loaded from, and only after
                ' every field has been inserted.
                xmldoc.save(XMLOUTPATH)
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Stam-oplysninger er nu opdaterede !")
                Else
                    MsgBox("Basic information has been updated")
                End If

                ' Clearing key_pressed only after the save marks the form as having no unsaved
                ' edits.
                key_pressed = "N"
            Else
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Ukendt fil")
                Else
                    MsgBox("Unknown file")
                End If
                ' error_flag is also set to "Y" when the file cannot be loaded, not only when an
                ' input check fails.
                error_flag = "Y"
            End If

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim resp As String
        If Mid(MY_Language, 1, 2) = "Da" Then
            ' MsgBox returns a MsgBoxResult, which is stored in a String here, and the reply is
            ' then compared with vbNo.
            resp = (MsgBox("Vil du fjerne dette køretøj fuldstændigt ?", MsgBoxStyle.YesNo))

        Else
            resp = (MsgBox("Are you sure that you will remove this vehicle entirely ?", MsgBoxStyle.YesNo))
        End If
        If resp = vbNo Then Exit Sub
        ' The vehicle's file is deleted from the application folder with a fixed backslash
        ' separator. The confirmation message appears only if Kill finishes without raising an
        ' error.
        Kill(My.Application.Info.DirectoryPath & "\" & VehichleName)
        If Mid(MY_Language, 1, 2) = "Da" Then
            MsgBox("Køretøj er nu slettet !")
        Else
            MsgBox("Vehicle has been deleted !")
        End If
        ' main_panel_control is set to "X" before the form closes.
        main_panel_control = "X"
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' EventForm is opened without touching event_panel_control, so that variable keeps
        ' whatever value the last context-menu item stored.
        My.Forms.EventForm.Show()
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click


    End Sub

    Private Sub TabPage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles log_option.Click

    End Sub

    Private Sub ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView_log_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_log.CellClick
        ' A click on a grid with no current row does nothing, so the Index and cell reads below
        ' never see Nothing.
        If DataGridView_log.CurrentRow Is Nothing Then Exit Sub
        ' The second menu item is made visible again on every click, because a click in the
        ' mangler grid may have hidden it.
        ToolStripMenuItem2.Visible = True
        ' The menu is placed in form coordinates, 350 pixels right of the grid's left edge and
        ' level with the clicked row, assuming rows 20 pixels high plus an 80-pixel offset. For
        ' example, current row 7 with row 3 shown first gives (7 − 3) × 20 + 80 = 160 pixels below
        ' the grid's top, plus the tab control's offset.
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_log.Location.X + 350, TabControl2.Location.Y + DataGridView_log.Location.Y + (DataGridView_log.CurrentRow.Index - DataGridView_log.FirstDisplayedScrollingRowIndex) * 20 + 80)
        ' The menu call returns at once, so the choice and key set here are already stored before
        ' the user can pick a menu item.
        MY_ChoiceX = log_lit_en
        ' The event key is the choice, a hyphen, then the first two cells with spaces trimmed and
        ' joined by one space. For example, choice X with cells " a " and "b " gives X-a b.
        MY_Event_KeyX = MY_ChoiceX & "-" & LTrim(RTrim(DataGridView_log.CurrentRow.Cells(0).Value)) & " " & LTrim(RTrim(DataGridView_log.CurrentRow.Cells(1).Value))

    End Sub


    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_log.CellContentClick

    End Sub

    Private Sub DataGridView11_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Label26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.Click

    End Sub

    Private Sub DataGridView8_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub alle_option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alle_option.Click

    End Sub

    Private Sub DataGridView_mangler_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_mangler.CellClick
        ' The same guard is used as for the log grid: the menu only opens when a current row
        ' exists.
        If DataGridView_mangler.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_mangler.Location.X + 350, TabControl2.Location.Y + DataGridView_mangler.Location.Y + (DataGridView_mangler.CurrentRow.Index - DataGridView_mangler.FirstDisplayedScrollingRowIndex) * 20 + 80)
        ' When is_there_mangler equals 1, the second menu item is hidden again right after the
        ' menu opens, so only the other items can be chosen.
        If is_there_mangler = 1 Then ToolStripMenuItem2.Visible = False
        MY_ChoiceX = mangler_lit_en
        ' The key for this grid uses a fixed suffix in place of the row's cell values, so every
        ' row in the grid produces the same key.
        MY_Event_KeyX = MY_ChoiceX & "-01-01-0001" & " ?"
    End Sub

    Private Sub DataGridView2_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_mangler.CellContentClick

    End Sub

    Private Sub hist_option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hist_option.Click

    End Sub

    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub DataGridView_tankning_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_tankning.CellClick
        ' Same placement and key scheme as the log grid, but the choice comes from
        ' tankning_lit_en.
        If DataGridView_tankning.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_tankning.Location.X + 350, TabControl2.Location.Y + DataGridView_tankning.Location.Y + (DataGridView_tankning.CurrentRow.Index - DataGridView_tankning.FirstDisplayedScrollingRowIndex) * 20 + 80)
        MY_ChoiceX = tankning_lit_en
        MY_Event_KeyX = MY_ChoiceX & "-" & LTrim(RTrim(DataGridView_tankning.CurrentRow.Cells(0).Value)) & " " & LTrim(RTrim(DataGridView_tankning.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_tankning_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_tankning.CellContentClick

    End Sub

    Private Sub DataGridView_tankning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView_tankning.Click

    End Sub

    Private Sub DataGridView_tankning_ColumnHeaderCellChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView_tankning.ColumnHeaderCellChanged

    End Sub

    Private Sub DataGridView_rep_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView_tankning.MouseDown

    End Sub

    ''' <summary>
    ''' Same placement and key scheme as the log grid, but the choice comes from rep_lit_en.
    ''' </summary>
    Private Sub DataGridView_rep_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_rep.CellClick
        If DataGridView_rep.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_rep.Location.X + 350, TabControl2.Location.Y + DataGridView_rep.Location.Y + (DataGridView_rep.CurrentRow.Index - DataGridView_rep.FirstDisplayedScrollingRowIndex) * 20 + 80)
        MY_ChoiceX = rep_lit_en
        MY_Event_KeyX = MY_ChoiceX & "-" & LTrim(RTrim(DataGridView_rep.CurrentRow.Cells(0).Value)) & " " & LTrim(RTrim(DataGridView_rep.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_rep_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_rep.CellContentClick

    End Sub

    Private Sub DataGridView_rep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView_rep.Click

    End Sub

    Private Sub DataGridView_rep_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView_rep.MouseDown

    End Sub

    Private Sub DataGridView_rep_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView_rep.Scroll

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The three menu items differ only in the letter they store in event_panel_control (E, O
        ' or S), which is set before EventForm is shown. They use the choice and key left by the
        ' most recent grid click.
        event_panel_control = "E"
        My.Forms.EventForm.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' This item can be hidden by a click in the mangler grid, so O can only be stored after a
        ' click in one of the other grids or in a mangler grid where is_there_mangler is not 1.
        event_panel_control = "O"
        My.Forms.EventForm.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' The letter S is set first, and then EventForm is shown the same way as by the other two
        ' items.
        event_panel_control = "S"
        My.Forms.EventForm.Show()
    End Sub
End Class
