''' <summary>
''' Lets the user attach picture files to one event in a shared XML document, detach them and
''' preview them. Loading queries searchnodes for URLPATH1 upward and fills list2 with every
''' non-blank answer. It also fills url_tab, so each list row can be mapped back to the URLPATH
''' number it came from. Picking a row or browsing puts a path in eventurl, whose TextChanged
''' handler refreshes the preview. Adding and removing both save xmldoc to XMLOUTPATH, rerun the
''' load handler to rebuild the list and adjust the count on EventForm. The state they share
''' (my_event_key, MY_Choice, MY_Language, url_tab, wcnt, result) is declared outside this class.
''' </summary>
Public Class urlform

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub urlform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first matters because add and remove call this handler again; without it every
        ' entry would appear twice.
        list2.Items.Clear()
        ' Blanks both columns of url_tab rows 1 through 9999; n_url ends at 10000.
        n_url = 1

        Do
            url_tab(n_url, 1) = ""
            url_tab(n_url, 2) = ""
            n_url = n_url + 1

        Loop Until n_url > 9999

        ' Only a MY_Language starting with "Da" gives Danish text; any other value, empty
        ' included, falls through to English.
        If Mid(MY_Language, 1, 2) = "Da" Then
            Label1.Text = "Køretøj " & VehichleNameX
        Else
            Label1.Text = "Vehicle " & VehichleNameX
        End If

        ' wcnt numbers the URLPATH fields from 1 and ucnt numbers list rows from 0, so they drift
        ' apart after a skipped field. Example: URLPATH1 "a.jpg", URLPATH2 " ", URLPATH3 "b.jpg"
        ' give rows 0 and 1, with url_tab(0,2) = 1 and url_tab(1,2) = 3.
        wcnt = 1
        Dim ucnt As Integer
        ucnt = 0
        result = "  "


        ' A key of "?" means no event is chosen, so nothing is looked up and the list stays empty.
        If my_event_key <> "?" Then
            ' Reads URLPATH1 up to URLPATH(max_urls - 1). "??" and blank answers, such as the " " a
            ' removed picture leaves, are skipped, so the list has no gaps even when the URLPATH
            ' numbers do.
            Do While wcnt < max_urls

                ' The event is picked by the same my_event_key and MY_Choice pair the add and
                ' remove handlers pass; the field name gets wcnt appended, e.g. "URLPATH12".
                result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, "URLPATH" & wcnt, "F", "")
                If result <> "??" And LTrim(RTrim(result)) <> "" Then
                    list2.Items.Add(result)
                    url_tab(ucnt, 2) = wcnt 'record index number in URL_TAB for location of URLPATH in xml
                    url_tab(ucnt, 1) = result 'record the full path in url_tab
                    ucnt = ucnt + 1
                End If
                wcnt = wcnt + 1
            Loop
        End If

        ' Each branch sets all captions and tooltips in one language. Some tooltips are copied
        ' from another control with GetToolTip, so the source control's tooltip must be set before
        ' it is copied.
        If Mid(MY_Language, 1, 2) = "Da" Then

            ToolTip1.SetToolTip(command1, "Her klikkes for at forlade billedet")
            ToolTip1.SetToolTip(command2, "Ved at klikke her startes Windows standard billed-fremvisning-programmet med det ønskede billede")
            ToolTip1.SetToolTip(command5, "Her klikkes for at tilføje det ønskede billede til den aktuelle begivenhed")
            ToolTip1.SetToolTip(command7, "Her klikkes for at fjerne det ønskede billede fra den aktuelle begivenhed")
            ToolTip1.SetToolTip(PictureBox1, "Når man peger på et billede vil det blive vist her i denne boks. Hvis man peger på noget der ikke er et validt billede, vil det blive blankt !")
            ToolTip1.SetToolTip(eventurl, "Når man peger på et billede vha de nederste navigations-felter, vil det fulde navn blive indsat her. Man kan også indtaste navnet her direkte. Hvis det ikke er et validt billede, vil billede-feltet blive blankt !")
            ToolTip1.SetToolTip(Label5, ToolTip1.GetToolTip(eventurl))
            ToolTip1.SetToolTip(Button1, ToolTip1.GetToolTip(eventurl))
            ToolTip1.SetToolTip(Label1, "Det aktuelle køretøj")
            ToolTip1.SetToolTip(Label7, "Her er en liste af de billeder, der er lagt ind på den aktuelle begivenhed. Vælg ved at klikke.")
            ToolTip1.SetToolTip(list2, ToolTip1.GetToolTip(Label7))

            Label3.Text = "KlassikerLog - En elektronisk kørebog designet til klassiske køretøjer ."
            Label4.Text = "Opdater billeder for en begivenhed"
            Label5.Text = "Indsæt fuldt fil-navn til billede. Det kan også vælges via 'gennemse'-knappen nedenunder :"
            Label7.Text = ""

            command5.Text = "&Tilføj billede til begivenhed"
            command2.Text = "&Vis billede i nyt panel"
            command7.Text = "&Fjern billede fra begivenhed"
            command1.Text = "&Luk"
            Button1.Text = "Gennemse"
            VisBilledeToolStripMenuItem.Text = "Vis billede"

        Else

            ToolTip1.SetToolTip(Label5, "When you point to a picture-file by means of the navigations-fields below, the full path/filename will be inserted here. You can type it in manually. If you point to a not-valid picture-file the box bill be blank !")
            ToolTip1.SetToolTip(eventurl, ToolTip1.GetToolTip(Label5))
            ToolTip1.SetToolTip(Button1, ToolTip1.GetToolTip(eventurl))
            ToolTip1.SetToolTip(PictureBox1, "When you point at a picture, it will be shown here. If you point to a file that is not a valid picture-file the box bill be blank !")

            ToolTip1.SetToolTip(command2, "Here you click to display the picture with Windows standard picture viewer")


            ToolTip1.SetToolTip(command1, "Here you click to leave the panel.")
            ToolTip1.SetToolTip(command5, "Here you click to add the desired picture to the actual event")
            ToolTip1.SetToolTip(command7, "Here you click to remove the desired picture from the actual event")
            ToolTip1.SetToolTip(Label1, "The selected vehicle")
            ToolTip1.SetToolTip(Label7, "Here is a list of the pictures currently attached to the event. Choose one by clicking at it !")

            Label3.Text = "ClassicVehicleLog - An electronic logbook written by an enthusiast for enthusiasts"
            Label4.Text = "maintain pictures for an event"

            Label5.Text = "Insert full file-name for a picture. The picture can also be chosen by clicking the 'browse'-button below :"
            Label7.Text = ""

            command5.Text = "&Add picture to the event"
            command2.Text = "&Show picture in new panel"
            command7.Text = "&Remove picture from event"
            command1.Text = "&Close"
            Button1.Text = "Browse"
            VisBilledeToolStripMenuItem.Text = "Show picture"

        End If

    End Sub

    Private Sub Label1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click


    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    ''' <summary>
    ''' Previews the typed or chosen file. A name without a path separator (a backslash on
    ''' Windows) is looked up in the application folder.
    ''' </summary>
    Private Sub eventurl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eventurl.TextChanged
        Dim tmpFile As String
        ' InStr gives 0 when no separator is present: "car.jpg" becomes the app folder plus
        ' "\car.jpg", while "C:\pics\car.jpg" is used as typed.
        If InStr(eventurl.Text, IO.Path.DirectorySeparatorChar) = 0 Then
            tmpFile = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & eventurl.Text
        Else
            tmpFile = eventurl.Text
        End If


        ' A path that Dir refuses makes the handler just exit and leave the previous preview.
        On Error GoTo errexit
        ' With a file path, Dir returns the bare file name if the file exists and "" if not; only
        ' whether it is empty is tested.
        MyFile = Dir(tmpFile)   ' Retrieve the first entry.

        If MyFile <> "" Then
            ' The previous preview is released first, so a file that is not a readable image, or
            ' the folder itself when the box is empty, leaves the box blank.
            If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ' Image.FromFile keeps the file open until the image is disposed, which is one reason
            ' the old preview is disposed first. If FromFile raises an error, control jumps to
            ' errexit with the box already cleared.
            PictureBox1.Image = Image.FromFile(tmpFile)
        Else
            If Not (PictureBox1.Image Is Nothing) Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
        End If
errexit:
    End Sub

    Private Sub list2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list2.SelectedIndexChanged

        ' Mid from position 1 returns the whole text. The trim then strips surrounding blanks, and
        ' each assignment that changes the text triggers the preview handler.
        eventurl.Text = Mid(list2.Text, 1)
        eventurl.Text = LTrim(RTrim(eventurl.Text))
    End Sub

    Private Sub command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command1.Click
        Me.Close()
    End Sub

    Private Sub command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command5.Click

        ' A blank or all-space name stops the add before the document is touched.
        If LTrim(RTrim(eventurl.Text)) = "" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge et billede før du kan tilføje det !")
            Else
                MsgBox("You have to select a picture, before it can be added !")

            End If
        Else
            ' Makes a file picked from the application folder relative. Example: folder "C:\App"
            ' (length 6) and "C:\App\a.jpg" give Mid from position 8, "a.jpg"; the +2 skips the
            ' separator. The preview handler resolves such a bare name against the folder again.
            If Mid(eventurl.Text, 1, Len(My.Application.Info.DirectoryPath)) = My.Application.Info.DirectoryPath Then 'remove the App-path fro new selected picture
                eventurl.Text = Mid(eventurl.Text, Len(My.Application.Info.DirectoryPath) + 2)
            End If

            ' An empty field name only checks that the event exists; "NOTFOUND" is the one answer
            ' that stops the add.
            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, "", "F", "")
            If result = "NOTFOUND" Then
                MsgBox(my_event_key)
                MsgBox(MY_Choice)
                If Mid(MY_Language, 1, 2) = "Da" Then
                    MsgBox("Der findes ikke en begivenhed af samme type på samme dato og km-tal")
                Else
                    MsgBox("There is no event of that type on same date and mileage")

                End If
            Else
                ' Searches for a free slot: the first URLPATH number whose lookup answers "??". A
                ' field blanked to " " by a removal is not "??", so it is passed over. Example:
                ' URLPATH1 to 3 answer something and URLPATH4 answers "??", so the new picture
                ' goes to URLPATH4.
                wcnt = 1
                result = "  "
                If my_event_key <> "?" Then
                    Do While wcnt < max_urls

                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, "URLPATH" & wcnt, "F", "")
                        If result = "??" Then
                            Exit Do
                        End If
                        wcnt = wcnt + 1
                    Loop

                    ' wcnt only reaches max_urls when URLPATH1 to URLPATH(max_urls - 1) all
                    ' answered something other than "??".
                    If wcnt > max_urls - 1 Then
                        If Mid(MY_Language, 1, 2) = "Da" Then
                            MsgBox("Max 500 billeder per begivenhed, desværre !")
                        Else
                            MsgBox("Sorry, but max 500 pictures on one event !")
                        End If
                        Exit Sub
                    Else
                        ' Passes "U" and the path for the free field. xmldoc is saved straight
                        ' after, so the file at XMLOUTPATH matches the document.
                        result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, "URLPATH" & wcnt, "U", eventurl.Text)
                        xmldoc.save(XMLOUTPATH)
                        If Mid(MY_Language, 1, 2) = "Da" Then
                            MsgBox("Billede er nu tilføjet !")
                        Else
                            MsgBox("Picture is added to event !")

                        End If
                        eventurl.Text = ""
                        Refresh()
                        ' Rebuilding list2 and url_tab from the document keeps the list rows
                        ' matched to their URLPATH numbers for a later removal.
                        urlform_Load(Me, New System.EventArgs)
                        If EventForm.antal_urls.Text <> "" Then
                            ' VB converts the text to a number for the addition, so "3" becomes 4;
                            ' an empty count is left alone.
                            EventForm.antal_urls.Text = EventForm.antal_urls.Text + 1
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    Private Sub command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command2.Click

    End Sub

    Private Sub command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command7.Click
        Dim AreYouSure As String


        ' A list selection is needed as well as text, because the field to clear comes from
        ' url_tab at the selected row, not from the text.
        If LTrim(RTrim(eventurl.Text)) = "" Or list2.SelectedIndex < 0 Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Du skal vælge et billede fra boksen, før du kan fjerne det !")
            Else
                MsgBox("You have to select a picture from the dropdown-list, before it can be removed !")

            End If
        Else
            If Mid(MY_Language, 1, 2) = "Da" Then
                AreYouSure = MsgBox("Vil du fjerne dette billede fra begivenheden ?", MsgBoxStyle.YesNo)
            Else
                AreYouSure = MsgBox("Are you sure that you will remove this picture from the event ?", MsgBoxStyle.YesNo)
            End If

            ' Only an explicit No cancels; any other answer goes on to clear the field.
            If AreYouSure = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The URLPATH number is read from url_tab at the selected row; in the load example,
            ' selecting the second row clears URLPATH3. A single space is written instead of
            ' removing the field, so the other numbers stay the same and the load loop skips it as
            ' blank.
            result = searchnodes("/ROOT/EVENT", "EVENT", "EVENTTYPE", "EVENTID", my_event_key, "STAMP", MY_Choice, "URLPATH" & url_tab(list2.SelectedIndex, 2), "U", " ")
            xmldoc.save(XMLOUTPATH)
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Billede er nu fjernet fra begivenheden !")
            Else
                MsgBox("Picture is now removed from the event !")

            End If

            eventurl.Text = ""
            Refresh()
            urlform_Load(Me, New System.EventArgs)
            If EventForm.antal_urls.Text <> "" Then
                ' Mirrors the add handler: a shown count such as "4" drops to 3, and an empty one
                ' is left alone.
                EventForm.antal_urls.Text = EventForm.antal_urls.Text - 1
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        If Mid(MY_Language, 1, 2) = "Da" Then
            ' Filter text alternates description and patterns: first an entry for gif, jpg, bmp
            ' and tif files, then one for all files.
            OpenFileDialog1.Filter = "billeder|*.gif;*.jpg;*.bmp;*.tif|Alle filer|*.*"
        Else
            OpenFileDialog1.Filter = "pictures|*.gif;*.jpg;*.bmp;*.tif|All files|*.*"

        End If
        ' A cancelled dialog leaves the typed name. Otherwise the chosen name is copied, which
        ' also fires the preview.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub


        eventurl.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens the context menu at the picture box's top-left corner in form coordinates; its
        ' item starts the full-screen viewer.
        ContextMenuStrip1.Show(Me, PictureBox1.Location.X, PictureBox1.Location.Y)
    End Sub


    Private Sub PictureBox1_Invalidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles PictureBox1.Invalidated

    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter

    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Close()
    End Sub

    Private Sub VisBilledeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisBilledeToolStripMenuItem.Click
        Dim pathname As String
        Dim strWinDir As String
        pathname = eventurl.Text
        ' Same rule as the preview: a name without a separator is taken from the application
        ' folder.
        If InStr(pathname, IO.Path.DirectorySeparatorChar) = 0 Then
            pathname = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & pathname
        Else
            pathname = eventurl.Text
        End If

        MyFile = pathname
        If InStr(MyFile, IO.Path.DirectorySeparatorChar) = 0 Then
            MyFile = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & MyFile
        End If

        ' Dir returns "" when the file is not found, which gives the message below instead of
        ' starting the viewer.
        MyFile = Dir(MyFile)

        If MyFile = "" Then

            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("Billedet eksisterer ikke !")
            Else
                MsgBox("The requested picture is not at the indicated position !")
            End If
        Else

            ' Environ reads the systemroot environment variable, the Windows folder, to build the
            ' path to the system32 folder.
            strWinDir = Environ("systemroot")


            ' The command has rundll32 call the ImageView_Fullscreen entry point of shimgvw.dll
            ' with the resolved picture path.
            Dim strRunDll32 As String = "rundll32.exe " & strWinDir & "\system32\shimgvw.dll,ImageView_Fullscreen " & pathname

            ' Shell starts the viewer as its own process and returns without waiting for it to
            ' close.
            Shell(strRunDll32, AppWinStyle.MinimizedFocus)

        End If
    End Sub
End Class
