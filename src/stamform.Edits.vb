' Gives the stamform window its grid-click and field-change behaviour. A click on any row of the
' category grids opens ContextMenuStrip1 next to that row and stores a category literal in
' MY_ChoiceX and a row key in MY_Event_KeyX; choosing ToolStripMenuItem4 afterwards copies both
' into MY_Choice and my_event_key and shows urlform, so a grid click has to come before that menu
' choice. Most edit handlers only set the shared key_pressed flag to "Y" when an input changes,
' and kmmiles_TextChanged relabels the distance captions for km or miles and for Danish or
' English. Button6 to Button10 and PictureBox4 reuse the Button3 and Button1 click handlers.
Partial Public Class stamform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the combined grid, whose column 0 holds each row's category label in Danish or
    ''' English. Every pair of tests maps either spelling to the _en literal, so MY_ChoiceX is
    ''' always the English form. If no label matches, MY_ChoiceX keeps whatever an earlier click
    ''' left in it, and the key is built from that stale value.
    ''' </summary>
    Private Sub DataGridView_all_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_all.CellClick
        ' With no current row there is no position to place the menu at and no cells to read, so
        ' the handler leaves both the menu and the stored key untouched.
        If DataGridView_all.CurrentRow Is Nothing Then Exit Sub
        ' The kontakt and historie handlers can hide this item, so it is shown again on every
        ' click before the menu opens.
        ToolStripMenuItem2.Visible = True
        ' Places the menu in form coordinates: x is TabControl2.X + grid.X + 350, and y adds the
        ' row's offset from the first visible row at 20 pixels per row plus 80. For example, with
        ' the tab control at (10, 40), the grid at (5, 30), current row 7 and first displayed row
        ' 4, the menu opens at x = 365 and y = 40 + 30 + 3*20 + 80 = 210.
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_all.Location.X + 350, TabControl2.Location.Y + DataGridView_all.Location.Y + ((DataGridView_all.CurrentRow.Index - DataGridView_all.FirstDisplayedScrollingRowIndex) * 20) + 80)
        ' LTrim(RTrim(...)) strips surrounding spaces so padded cell text still equals the label
        ' literals. Each line re-reads cell 0 rather than caching it.
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = syn_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = syn_lit_en Then MY_ChoiceX = syn_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = hist_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = hist_lit_en Then MY_ChoiceX = hist_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = kontakt_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = kontakt_lit_en Then MY_ChoiceX = kontakt_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = season_start_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = season_start_lit_en Then MY_ChoiceX = season_start_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = season_slut_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = season_slut_lit_en Then MY_ChoiceX = season_slut_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = arrangement_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = arrangement_lit_en Then MY_ChoiceX = arrangement_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = mangler_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = mangler_lit_en Then MY_ChoiceX = mangler_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = log_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = log_lit_en Then MY_ChoiceX = log_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = rep_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = rep_lit_en Then MY_ChoiceX = rep_lit_en
        If LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = tankning_lit_dk Or LTrim(RTrim(DataGridView_all.CurrentRow.Cells(0).Value)) = tankning_lit_en Then MY_ChoiceX = tankning_lit_en
        ' The key is category, a dash, then trimmed column 1, a space and trimmed column 2. For
        ' example, cells "  a " and "b  " give the key MY_ChoiceX & "-a b". The category-specific
        ' grids use columns 0 and 1 instead, because their category is fixed.
        MY_Event_KeyX = MY_ChoiceX + "-" + LTrim(RTrim(DataGridView_all.CurrentRow.Cells(1).Value)) + " " + LTrim(RTrim(DataGridView_all.CurrentRow.Cells(2).Value))
    End Sub

    ''' <summary>
    ''' Left empty; the CellClick handler above already reacts to clicks that land on cell content.
    ''' </summary>
    Private Sub DataGridView_all_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_all.CellContentClick

    End Sub

    ''' <summary>
    ''' The category is fixed to the season-start literal, and the key comes from columns 0 and 1 of
    ''' the clicked row.
    ''' </summary>
    Private Sub DataGridView_season_start_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_season_start.CellClick
        If DataGridView_season_start.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_season_start.Location.X + 350, TabControl2.Location.Y + DataGridView_season_start.Location.Y + ((DataGridView_season_start.CurrentRow.Index - DataGridView_season_start.FirstDisplayedScrollingRowIndex) * 20) + 80)
        MY_ChoiceX = season_start_lit_en
        MY_Event_KeyX = MY_ChoiceX + "-" + LTrim(RTrim(DataGridView_season_start.CurrentRow.Cells(0).Value)) + " " + LTrim(RTrim(DataGridView_season_start.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_season_start_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_season_start.CellContentClick

    End Sub

    ''' <summary>
    ''' Same pattern as the season-start grid, with the category fixed to the season-end literal.
    ''' </summary>
    Private Sub DataGridView_season_slut_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_season_slut.CellClick
        If DataGridView_season_slut.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_season_slut.Location.X + 350, TabControl2.Location.Y + DataGridView_season_slut.Location.Y + ((DataGridView_season_slut.CurrentRow.Index - DataGridView_season_slut.FirstDisplayedScrollingRowIndex) * 20) + 80)
        MY_ChoiceX = season_slut_lit_en
        MY_Event_KeyX = MY_ChoiceX + "-" + LTrim(RTrim(DataGridView_season_slut.CurrentRow.Cells(0).Value)) + " " + LTrim(RTrim(DataGridView_season_slut.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_season_slut_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_season_slut.CellContentClick

    End Sub

    ''' <summary>
    ''' Same pattern again, with the category fixed to the arrangement literal and the key taken
    ''' from columns 0 and 1.
    ''' </summary>
    Private Sub DataGridView_arrangement_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_arrangement.CellClick
        If DataGridView_arrangement.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_arrangement.Location.X + 350, TabControl2.Location.Y + DataGridView_arrangement.Location.Y + ((DataGridView_arrangement.CurrentRow.Index - DataGridView_arrangement.FirstDisplayedScrollingRowIndex) * 20) + 80)
        MY_ChoiceX = arrangement_lit_en
        MY_Event_KeyX = MY_ChoiceX + "-" + LTrim(RTrim(DataGridView_arrangement.CurrentRow.Cells(0).Value)) + " " + LTrim(RTrim(DataGridView_arrangement.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_arrangement_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_arrangement.CellContentClick

    End Sub

    ''' <summary>
    ''' The kontakt grid does not build its key from the row. Every row yields the same fixed key,
    ''' so any row selects the same entry.
    ''' </summary>
    Private Sub DataGridView_kontakt_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_kontakt.CellClick
        If DataGridView_kontakt.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_kontakt.Location.X + 350, TabControl2.Location.Y + DataGridView_kontakt.Location.Y + ((DataGridView_kontakt.CurrentRow.Index - DataGridView_kontakt.FirstDisplayedScrollingRowIndex) * 20) + 80)
        ' When is_there_kontakt equals 1, ToolStripMenuItem2 is hidden after the menu has already
        ' opened, so it disappears from the open menu. Any other value leaves it visible.
        If is_there_kontakt = 1 Then
            ToolStripMenuItem2.Visible = False
        End If
        MY_ChoiceX = kontakt_lit_en
        ' A constant suffix takes the place of row cells, so the key is the kontakt literal
        ' followed by "-01-01-0001 ?".
        MY_Event_KeyX = MY_ChoiceX + "-01-01-0001 ?"
    End Sub

    Private Sub DataGridView_kontakt_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_kontakt.CellContentClick

    End Sub

    ''' <summary>
    ''' The syn grid follows the fixed-category pattern and builds its key from columns 0 and 1.
    ''' </summary>
    Private Sub DataGridView_syn_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_syn.CellClick
        If DataGridView_syn.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_syn.Location.X + 350, TabControl2.Location.Y + DataGridView_syn.Location.Y + ((DataGridView_syn.CurrentRow.Index - DataGridView_syn.FirstDisplayedScrollingRowIndex) * 20) + 80)
        MY_ChoiceX = syn_lit_en
        MY_Event_KeyX = MY_ChoiceX + "-" + LTrim(RTrim(DataGridView_syn.CurrentRow.Cells(0).Value)) + " " + LTrim(RTrim(DataGridView_syn.CurrentRow.Cells(1).Value))
    End Sub

    Private Sub DataGridView_syn_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_syn.CellContentClick

    End Sub

    ''' <summary>
    ''' Mirrors the kontakt handler: it hides ToolStripMenuItem2 when is_there_historie equals 1 and
    ''' stores the constant "-01-01-0001 ?" key under the history literal.
    ''' </summary>
    Private Sub DataGridView_historie_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_historie.CellClick
        If DataGridView_historie.CurrentRow Is Nothing Then Exit Sub
        ToolStripMenuItem2.Visible = True
        ContextMenuStrip1.Show(Me, TabControl2.Location.X + DataGridView_historie.Location.X + 350, TabControl2.Location.Y + DataGridView_historie.Location.Y + ((DataGridView_historie.CurrentRow.Index - DataGridView_historie.FirstDisplayedScrollingRowIndex) * 20) + 80)
        If is_there_historie = 1 Then
            ToolStripMenuItem2.Visible = False
        End If
        MY_ChoiceX = hist_lit_en
        MY_Event_KeyX = MY_ChoiceX + "-01-01-0001 ?"
    End Sub

    Private Sub DataGridView_historie_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_historie.CellContentClick

    End Sub

    Private Sub TabPage1_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TabPage1.PreviewKeyDown

    End Sub

    ''' <summary>
    ''' Sets the form-wide key_pressed flag to "Y", like most handlers below, marking that an input
    ''' field changed. Nothing here resets the flag.
    ''' </summary>
    Private Sub markmodel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles markmodel.TextChanged
        key_pressed = "Y"
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only when it is wired up or called elsewhere. It records
    ''' the unit choice in km_or_miles, then writes the km captions in the chosen language and
    ''' overwrites them when miles apply.
    ''' </summary>
    Private Sub kmmiles_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key_pressed = "Y"
        ' km_or_miles changes only when one of the two radio buttons is checked. With neither
        ' checked, it keeps its previous value and the captions follow that value.
        If RadioButton1.Checked = True Then km_or_miles = "K"
        If RadioButton2.Checked = True Then km_or_miles = "M"
        ' Mid(MY_Language, 1, 2) takes the first two characters, so any language value beginning
        ' with "Da" gets the Danish captions. Every other value, including a shorter or empty one,
        ' gets English.
        If Mid(MY_Language, 1, 2) = "Da" Then
            Label9.Text = "Kmstand ved køb :"
            Label14.Text = "Pris per km.:"
            Label17.Text = "Højeste km registreret:"
            Label20.Text = "KM i sæson:"
            Label12.Text = "Egne kørte km:"
        Else
            Label9.Text = "Mileage at purchase:"
            Label14.Text = "Price per km.:"
            Label17.Text = "Highest km registered:"
            Label20.Text = "KM this season:"
            Label12.Text = "Own mileage:"
        End If
        ' The miles captions are applied after the km ones, so for "M" they replace the text just
        ' written, and for "K" the km text stays.
        If km_or_miles = "M" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                Label9.Text = "Miles-stand ved køb :"
                Label14.Text = "Pris per mile:"
                Label17.Text = "Højeste miles registreret:"
                Label20.Text = "Miles i sæson"
                Label12.Text = "Egne kørte miles:"
            Else
                Label14.Text = "Mileage at purchase:"
                Label14.Text = "Price per mile:"
                Label17.Text = "Highest mile registered:"
                Label20.Text = "Miles this season:"
                Label12.Text = "Own mileage:"
            End If
        End If

    End Sub

    Private Sub Regno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Regno.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub forsikname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles forsikname.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub policeno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles policeno.TextChanged
        key_pressed = "Y"
    End Sub
    ''' <summary>
    ''' Not attached to any event. forstreg is flagged through its ValueChanged handler further down
    ''' instead.
    ''' </summary>
    Private Sub forstreg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key_pressed = "Y"

    End Sub
    Private Sub Chasno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chasno.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub Gearboxno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gearboxno.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub motorno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motorno.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub aktvurd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aktvurd.TextChanged
        key_pressed = "Y"
    End Sub
    ''' <summary>
    ''' Not attached to any event either. kobdato changes are flagged by kobdato_ValueChanged.
    ''' </summary>
    Private Sub kobdato_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key_pressed = "Y"
    End Sub
    Private Sub kmvkob_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kmvkob.TextChanged
        key_pressed = "Y"
    End Sub
    Private Sub kobspris_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kobspris.TextChanged
        key_pressed = "Y"
    End Sub

    ''' <summary>
    ''' Copies the values saved by the most recent grid click into the shared fields at the moment
    ''' the menu item is chosen. Later grid clicks then change only MY_ChoiceX and MY_Event_KeyX and
    ''' leave these values alone. Without an earlier grid click, whatever the X fields already held
    ''' is copied.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        MY_Choice = MY_ChoiceX
        my_event_key = MY_Event_KeyX
        ' Shows the urlform default instance without blocking, so this handler returns right away.
        urlform.Show()
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub enginesize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enginesize.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub tyresize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tyresize.TextChanged
        key_pressed = "Y"
    End Sub

    ''' <summary>
    ''' The weight, engine, tyre, performance and key-number fields all mark changes the same way
    ''' through key_pressed.
    ''' </summary>
    Private Sub weigth1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weigth1.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click

    End Sub

    Private Sub performance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles performance.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub keyno1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keyno1.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub keyno2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keyno2.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub keyno3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keyno3.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub enginetype_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enginetype.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub weigth2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weigth2.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub Label38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Both alert blocks (suffix 1 and suffix 2) flag changes to their mileage, last mileage,
    ''' months and description fields. Their date fields are flagged through the ValueChanged
    ''' handlers below.
    ''' </summary>
    Private Sub alertmilage1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertmilage1.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertlastmilage1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertlastmilage1.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub TabPage6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.Click

    End Sub

    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label42.Click

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub alertmonths1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertmonths1.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertmilage2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertmilage2.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertwhat1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertwhat1.TextChanged
        key_pressed = "Y"
    End Sub
    ''' <summary>
    ''' Not attached to any event. alertlastdate1 is covered by alertlastdate1_ValueChanged.
    ''' </summary>
    Private Sub alertlastdate1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key_pressed = "Y"
    End Sub
    Private Sub alertwhat2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertwhat2.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertmonths2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertmonths2.TextChanged
        key_pressed = "Y"
    End Sub

    ''' <summary>
    ''' Not attached to any event. alertlastdate2 is covered by alertlastdate2_ValueChanged.
    ''' </summary>
    Private Sub alertlastdate2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key_pressed = "Y"
    End Sub

    Private Sub alertlastmilage2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertlastmilage2.TextChanged
        key_pressed = "Y"
    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub

    Private Sub ProgressBar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar3.Click

    End Sub

    Private Sub Label44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label44.Click

    End Sub

    ''' <summary>
    ''' Switching the unit radio buttons only flags a change here. km_or_miles and the captions are
    ''' updated only when kmmiles_TextChanged runs.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        key_pressed = "Y"
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        key_pressed = "Y"
    End Sub

    ''' <summary>
    ''' Runs the Button1 click logic and passes Button1 as the sender, so that handler sees the same
    ''' sender as a real button click.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Button1_Click(Button1, New System.EventArgs())

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Unlike the other input fields, minekm, omkperkm and personomkst do not set key_pressed, so
    ''' changes to them are not flagged.
    ''' </summary>
    Private Sub minekm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minekm.TextChanged

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    Private Sub omkperkm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles omkperkm.TextChanged

    End Sub

    Private Sub personomkst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles personomkst.TextChanged

    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click

    End Sub

    ''' <summary>
    ''' These four controls report edits through ValueChanged rather than TextChanged, and each sets
    ''' the same key_pressed flag as the text fields.
    ''' </summary>
    Private Sub forstreg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles forstreg.ValueChanged
        key_pressed = "Y"
    End Sub

    Private Sub kobdato_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kobdato.ValueChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertlastdate2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertlastdate2.ValueChanged
        key_pressed = "Y"
    End Sub

    Private Sub alertlastdate1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alertlastdate1.ValueChanged
        key_pressed = "Y"
    End Sub

    ''' <summary>
    ''' Buttons 6 through 10 all forward to Button3_Click with Button3 as the sender, so each runs
    ''' exactly the Button3 logic and none adds behaviour of its own.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Button3_Click(Button3, New System.EventArgs())

    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Button3_Click(Button3, New System.EventArgs())

    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Button3_Click(Button3, New System.EventArgs())
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Button3_Click(Button3, New System.EventArgs())
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Button3_Click(Button3, New System.EventArgs())
    End Sub

End Class
