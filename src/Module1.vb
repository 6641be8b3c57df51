' Keeps an MSXML DOM document of events in the module field xmldoc and provides routines that
' search, read, update, insert and delete in it, plus a translation of event-type names between
' Danish and English literals. Each routine selects nodes with an XPath expression, walks them
' with nextNode, matches an event by its EVENTID attribute and then walks that event's children by
' index. Inside an event, an EVENTTYPE child with a STAMP attribute opens a section, and the
' DETAIL_LINES children after it hold lines whose names end in a suffix after their second
' underscore. All routines share module-level fields, including the node cursors, the loop
' counters i and ii and the found_sw flag, so xmldoc must be loaded first and these fields keep
' their last values after each call.
Imports MSXML2
Module Module1
    ''' <summary>
    ''' Each _en literal has a _dk partner below, and Event_Translate maps one to the other only
    ''' when MY_Language starts with "Da"; LOG and ARRANGEMENT read the same in both languages.
    ''' </summary>
    Public log_lit_en As String = "LOG"
    Public rep_lit_en As String = "REPAIR"
    Public season_start_lit_en As String = "SEASON_BEGIN"
    Public season_slut_lit_en As String = "SEASON_END"
    Public mangler_lit_en As String = "MISSING_TO_DO"
    Public tankning_lit_en As String = "FUELLING"
    Public arrangement_lit_en As String = "ARRANGEMENT"
    Public kontakt_lit_en As String = "CONTACT_INFO"
    Public syn_lit_en As String = "MOT"
    Public hist_lit_en As String = "HISTORY"
    Public log_lit_dk As String = "LOG"
    Public rep_lit_dk As String = "REP/SERVICE"
    Public season_start_lit_dk As String = "SÆSON-START"
    Public season_slut_lit_dk As String = "SÆSON-SLUT"
    Public mangler_lit_dk As String = "MANGLER"
    Public tankning_lit_dk As String = "TANKNING"
    Public arrangement_lit_dk As String = "ARRANGEMENT"
    Public kontakt_lit_dk As String = "KONTAKTER"
    Public syn_lit_dk As String = "SYN"
    Public hist_lit_dk As String = "HISTORIE"
    Public url_tab(0 To 9999, 0 To 2) As String
    Public main_panel_control As String = "0"
    Public event_panel_control As String
    Public n As Integer
    Public eventdate2 As String
    Public MY_licensename As String
    Public MY_licenseKey As String
    Public MY_antalevents As Double
    Public SubTot As Double
    Public Skal_Med As String
    Public MyFile As String
    Public MY_Language As String
    Public VehichleName As String
    Public VehichleNameX As String
    Public err1 As Integer
    Public nxxx As Integer
    Public free_val As Integer
    Public resultz As String
    Public wcnt As Integer
    Public workxx As String
    Public antal_events As Integer
    Public workerx As String
    Public workxxxx As String
    Public worker As String
    Public med_sw As String
    Public kmseason As Double
    Public eventdate1 As String
    Public i As Integer
    Public ii As Integer
    Public found_sw As String
    Public foundn_sw As String
    Public wsum As String
    Public wmax As String
    Public mytext As String
    Public wtext As String
    Public wtext1 As String
    Public pos As Integer
    Public myevent As String
    Public workzz As String
    Public point_sw As String
    Public find_cnt1 As Integer
    Public find_eventx As String
    Public find_attribx As String
    Public cnt_nodes As Double
    Public gcnt_nodeskm As Double
    Public gcnt_nodesdate As String
    Public mkey_inkm As String
    Public mkey_indate As String
    Public mkey_xmldate As String
    Public mkey_xmlkm As String

    Public gcnt_nodes As Double
    Public result As String
    Public n_url As Double
    ''' <summary>
    ''' Holds the event most recently matched by a routine; InsertNewSub, searchnodes and the U mode
    ''' of FindDetail append, replace or delete through it.
    ''' </summary>
    Public ccccNode As IXMLDOMNode
    Public ccnnnode As IXMLDOMNode
    Public delnode As IXMLDOMNode
    Public xnode As IXMLDOMElement
    Public xyynode As IXMLDOMElement
    Public xynode As IXMLDOMNode
    Public cnode As IXMLDOMElement
    Public fnode As IXMLDOMElement
    Public root As IXMLDOMElement
    Public Attribvalue As IXMLDOMAttribute
    Public NewAttrib As IXMLDOMAttribute
    Public xxnode As IXMLDOMElement

    Public objxmldomnode As IXMLDOMElement
    Public nodelist As IXMLDOMNodeList
    Public nodelistx As IXMLDOMNodeList
    Public objnodelist As IXMLDOMNodeList
    ''' <summary>
    ''' Only ReleaseObjects touches this field; every routine here reads and changes xmldoc instead.
    ''' </summary>
    Public odoc As DOMDocument
    Public XMLOUTPATH As String
    ''' <summary>
    ''' The document that all routines read and change; none of them checks it for Nothing, so it
    ''' needs a loaded document with a documentElement before any call.
    ''' </summary>
    Public xmldoc As MSXML2.DOMDocument
    Public list_index As Integer

    Public opret_ret_flag As String
    Public browser_url As String
    Public my_event_key As String
    Public MY_Choice As String
    Public MY_ChoiceX As String
    Public MY_Event_KeyX As String
    Public find_attrib As String
    Public find_event As String
    Public max_urls As Integer
    Public save_key As String
    Public resultx As String
    Public readsw As String
    Public km_or_miles As String
    ''' <summary>
    ''' Position of the last hit from search_all; it persists between calls so each call resumes
    ''' after it, and setting it to 0 makes the next search start at the first child.
    ''' </summary>
    Public find_cnt As Integer
    Public search_Text As String

    ''' <summary>
    ''' For each node selected by the XPath Node_level whose EVENTID equals Eventid, copies that id
    ''' into myevent; with no match myevent keeps its previous value. It assigns no return value, so
    ''' it returns Nothing, and it resets list_index to 1 on every call.
    ''' </summary>
    Public Function Fillentries(ByVal Node_level As String, ByVal Eventid As String)


        objnodelist = xmldoc.selectNodes(Node_level)
        ' nextNode returns the next node of the selection and Nothing after the last one, which
        ' ends the Do While loop.
        objxmldomnode = objnodelist.nextNode()
        list_index = 1
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.getAttribute("EVENTID") = Eventid Then
                myevent = objxmldomnode.getAttribute("EVENTID")
            End If

            objxmldomnode = objnodelist.nextNode()
        Loop
    End Function

    ''' <summary>
    ''' Reads or changes one detail line under the EVENTTYPE whose STAMP equals NewAttrib in an
    ''' event with this EVENTID, as chosen by opret_ret_dis. F returns the suffix of the first line,
    ''' N the first suffix that sorts after mytext, S the text of the line named mytext, U writes
    ''' New_value into lines of that name, and D removes the first such line and returns "DELETET".
    ''' A line counts only if its name has two underscores. Newnode is never read, and a case that
    ''' finds nothing returns "?".
    ''' </summary>
    Public Function FindDetail(ByVal Node_level As String, ByVal Eventid As String, _
    ByVal Newnode As String, ByVal NewAttrib As String, _
     ByVal New_value As String, ByVal mytext As String, ByVal opret_ret_dis As String) As String
        ' found_sw moves from N (no section yet) to Y (inside the matching section) to X (section
        ' closed); foundn_sw becomes Y only once a line has produced a result.
        found_sw = "N"
        foundn_sw = "N"
        objnodelist = xmldoc.selectNodes(Node_level)
        objxmldomnode = objnodelist.nextNode()
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.getAttribute("EVENTID") = Eventid Then
                ccccNode = objxmldomnode
                If objxmldomnode.hasChildNodes Then
                    nodelist = objxmldomnode.childNodes


                    For i = 0 To nodelist.length - 1

                        xnode = nodelist.nextNode()
                        ' Once a matching EVENTTYPE is seen, every later DETAIL_LINES in the same
                        ' event is scanned, up to the next EVENTTYPE.
                        If xnode.nodeName = "EVENTTYPE" Or found_sw = "Y" Then
                            ' A second EVENTTYPE closes the section, and because the STAMP test
                            ' below runs only while found_sw is N, nothing can reopen it.
                            If found_sw = "Y" And xnode.nodeName = "EVENTTYPE" Then found_sw = "X"

                            If found_sw = "N" Then
                                If xnode.nodeName = "EVENTTYPE" And xnode.getAttribute("STAMP") = NewAttrib Then
                                    found_sw = "Y"
                                End If
                            End If

                            If found_sw = "Y" And xnode.nodeName = "DETAIL_LINES" Then
                                ccccNode = objxmldomnode
                                nodelistx = xnode.childNodes
                                For ii = 0 To nodelistx.length - 1
                                    xynode = xnode.childNodes.item(ii)

                                    ' Example: a line named KM_LINE_3 has its first underscore at
                                    ' 3 and its second at 8, so Mid from 9 gives the suffix 3; a
                                    ' name with only one underscore is skipped.
                                    pos = InStr(xynode.nodeName, "_")
                                    If pos > 0 Then
                                        pos = InStr(pos + 1, xynode.nodeName, "_")
                                        If pos > 0 Then
                                            If opret_ret_dis = "F" Or opret_ret_dis = "N" Then
                                                FindDetail = Mid(xynode.nodeName, pos + 1)
                                                If opret_ret_dis = "F" Then
                                                    foundn_sw = "Y"
                                                    GoTo keep_result
                                                ElseIf opret_ret_dis = "N" Then
                                                    ' This is a string comparison, not a numeric one, so
                                                    ' with mytext "2" a suffix "10" does not qualify
                                                    ' while "3" does.
                                                    If mytext < FindDetail Then
                                                        foundn_sw = "Y"
                                                        GoTo keep_result
                                                    End If
                                                End If
                                            ElseIf opret_ret_dis = "S" Or opret_ret_dis = "U" Or opret_ret_dis = "D" Then
                                                If mytext = xynode.nodeName Then
                                                    If opret_ret_dis = "S" Then
                                                        FindDetail = xynode.text
                                                        foundn_sw = "Y"
                                                        GoTo keep_result
                                                    ElseIf opret_ret_dis = "U" Then
                                                        ' Unlike the other modes, U does not leave the
                                                        ' loops, so every line with that name in the section
                                                        ' gets New_value.
                                                        xynode.text = New_value
                                                        ccccNode.replaceChild(xnode, xnode)
                                                        FindDetail = New_value
                                                        foundn_sw = "Y"
                                                    ElseIf opret_ret_dis = "D" Then
                                                        root = xmldoc.documentElement
                                                        ' The jump out of both loops comes right after the
                                                        ' removal, so the shortened child list is never
                                                        ' indexed again.
                                                        xnode.removeChild(xynode)
                                                        FindDetail = "DELETET"
                                                        GoTo keep_result
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Next 'in detaillinie

                            End If
                        End If
                    Next 'for
                    ' found_sw is not reset for the next event, so once the section is closed no
                    ' later event with the same EVENTID can match in this call.
                    If found_sw = "Y" Then
                        found_sw = "X" ' FUNDET
                    End If

                End If
            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
        ' U returns the new value once it has updated the line. F, N, S and D jump past this line
        ' to keep their result.
        If found_sw = "N" Or foundn_sw = "N" Then
            FindDetail = "?" 'IKKE FUNDET
        End If
keep_result:
    End Function

    '************************************************************************************************************************
    Public Function FindNodeText(ByVal Node_level As String, ByVal Eventid As String, _
     ByVal nodenavn As String, ByVal styre_flag As String) As String
        ' Gathers the text of children named nodenavn in events with this EVENTID, or in every
        ' selected node when Eventid starts with "?". styre_flag picks the result: SUM adds their
        ' Val, FROMdd-mm-yyyy adds the Val of those in events dated on or after that day, NYESTE
        ' keeps the last one that is not "?" and is above zero, MAX keeps the one with the highest
        ' Val with dates compared as yyyymmdd, and any other flag keeps the last one seen. With no
        ' match, the plain, NYESTE and MAX cases return Nothing.
        wsum = 0 : wmax = 0
        wtext = ""
        objnodelist = xmldoc.selectNodes(Node_level)
        objxmldomnode = objnodelist.nextNode()
        SubTot = 0.0
        Do While Not (objxmldomnode Is Nothing)
            ' Only the first character is tested, so both "?" and "?x" aggregate over the whole
            ' selection.
            If objxmldomnode.getAttribute("EVENTID") = Eventid Or Mid(Eventid, 1, 1) = "?" Then
                If objxmldomnode.hasChildNodes Then
                    nodelist = objxmldomnode.childNodes
                    For i = 0 To nodelist.length - 1

                        xnode = objxmldomnode.childNodes.item(i)
                        If xnode.nodeName = "DATE" And Mid(styre_flag, 1, 4) = "FROM" Then
                            ' Both dates become yyyymmdd so Val can compare them: a DATE of
                            ' 05-03-2020 gives 20200305, and styre_flag FROM01-01-2020 gives
                            ' 20200101 from positions 11, 8 and 5, so that event is counted.
                            wtext = Mid(xnode.text, 7, 4) & Mid(xnode.text, 4, 2) & Mid(xnode.text, 1, 2)
                            wtext1 = Mid(styre_flag, 11, 4) & Mid(styre_flag, 8, 2) & Mid(styre_flag, 5, 2)
                            ' An event dated before the FROM day is left out, and the same day
                            ' counts. Skal_Med is set only here, so a value child must follow its
                            ' event's DATE, or it uses the flag left by the previous DATE seen.
                            If Val(wtext1) > Val(wtext) Then
                                Skal_Med = "N"
                            Else
                                Skal_Med = "Y"
                            End If
                        End If
                        If xnode.nodeName = nodenavn Then
                            mytext = xnode.text
                            ' Every flag except NYESTE and MAX overwrites the result here, so it
                            ' ends as the last match in document order; SUM and FROM replace it
                            ' after the loop.
                            If styre_flag <> "NYESTE" And styre_flag <> "MAX" Then
                                FindNodeText = mytext
                            End If

                            If styre_flag = "SUM" Then
                                wsum = wsum + Val(mytext)
                            End If
                            If Mid(styre_flag, 1, 4) = "FROM" Then
                                If Skal_Med = "Y" Then
                                    SubTot = SubTot + Val(mytext)
                                End If
                            End If
                            If styre_flag = "NYESTE" Then
                                ' Example: values 1200, ? and 0 in that order leave 1200, because
                                ' the two later values fail this test.
                                If mytext <> "?" And Val(mytext) > 0 Then
                                    FindNodeText = mytext
                                End If
                            End If
                            If styre_flag = "MAX" Then
                                If nodenavn = "DATE" Then
                                    ' A DATE text dd-mm-yyyy is reordered so the highest Val is
                                    ' the latest day; a "?" leaves wtext at its previous value,
                                    ' which cannot exceed wmax.
                                    wtext = Mid(mytext, 7, 4) & Mid(mytext, 4, 2) & Mid(mytext, 1, 2)
                                ElseIf mytext <> "?" Then
                                    wtext = mytext
                                ElseIf mytext = "?" Then
                                End If
                                ' wmax starts at 0, so a MAX value whose Val is 0 or less,
                                ' including text that Val cannot read, is never returned.
                                If Val(wtext) > Val(wmax) Then
                                    If styre_flag = "MAX" And Eventid = "?" Then

                                    End If
                                    wmax = wtext
                                    FindNodeText = mytext

                                    If styre_flag = "MAX" And Eventid = "?" Then

                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
        ' SUM and FROM return their totals in string form, and the total is 0 when nothing
        ' matched.
        If styre_flag = "SUM" Then
            FindNodeText = wsum
        Else
            If Mid(styre_flag, 1, 4) = "FROM" Then
                FindNodeText = SubTot
            Else
            End If
        End If

        If styre_flag = "MAX" And Eventid = "?" Then

        End If

    End Function

    ''' <summary>
    ''' Clears odoc only; xmldoc and the shared node fields keep their references.
    ''' </summary>
    Public Sub ReleaseObjects()
        odoc = Nothing
    End Sub

    ''' <summary>
    ''' Appends to the end of the root a new Node_level element whose Attribname attribute holds
    ''' Text, with one Elemname child whose attribname1 attribute holds Attribvalue. Node_level is
    ''' used here as an element name, not as an XPath, and the existing events are not searched for
    ''' the same key.
    ''' </summary>
    Public Sub insertnewnode(ByVal Node_level As String, ByVal Elemname As String, _
      ByVal Attribname As String, ByVal Attribvalue As String, ByVal attribname1 As String, ByVal Text As String)

        root = xmldoc.documentElement
        Dim eventnode As Object = xmldoc.createElement(Node_level)
        eventnode.setAttribute(Attribname, Text)
        fnode = xmldoc.createElement(Elemname)
        fnode.setAttribute(attribname1, Attribvalue)
        eventnode.appendChild(fnode)
        root.appendChild(eventnode)
    End Sub

    '*****************************************************************************************************************************************
    Public Sub InsertNewSub(ByVal Node_level As String, ByVal Eventid As String, _
     ByVal Newnode As String, ByVal NewAttrib As String, ByVal Attrib_value As String, ByVal mytext As String)

        ' This sets the text of every child named Newnode in every event with this id. If the last
        ' matching event has none, a Newnode child is appended to it. With no matching event,
        ' nothing is added.
        found_sw = "X"
        ' found_sw starts at X, so when no event matches, the append below never uses ccccNode.
        objnodelist = xmldoc.selectNodes(Node_level)
        objxmldomnode = objnodelist.nextNode()
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.getAttribute("EVENTID") = Eventid Then
                ccccNode = objxmldomnode
                ' The flag is reset for each matching event, so only the last matching event
                ' decides whether a child is appended.
                found_sw = "N"
                If objxmldomnode.hasChildNodes Then
                    nodelist = objxmldomnode.childNodes
                    For i = 0 To nodelist.length - 1
                        xnode = objxmldomnode.childNodes.item(i)
                        If xnode.nodeName = Newnode Then
                            xxnode = xnode
                            found_sw = "Y"
                            ' Every child with this name is updated, not only the first one.
                            xxnode.text = mytext
                            ccccNode.replaceChild(xnode, xnode)
                        End If

                    Next
                End If
            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
        If found_sw = "N" Then
            cnode = xmldoc.createElement(Newnode)
            ' The attribute is set only when NewAttrib is non-empty, and the new child goes at the
            ' end of the event.
            If NewAttrib <> "" Then
                cnode.setAttribute(NewAttrib, Attrib_value)
            End If
            cnode.text = mytext

            ccccNode.appendChild(cnode)

        End If
    End Sub
    '****************************************************************************************

    Public Function InsertNewSubx(ByVal Node_level As String, ByVal Eventid As String, _
ByVal Newnode As String, ByVal NewAttrib As String, ByVal Attrib_value As String, ByVal mytext As String) As String

        ' Appends a new Newnode element with text mytext to the last DETAIL_LINES that follows an
        ' EVENTTYPE whose STAMP equals NewAttrib, in any event with this EVENTID, and returns
        ' "APPEND". With no such DETAIL_LINES it adds nothing and returns Nothing. found_sw is X
        ' before any matching event, N outside a matching section and M inside one.
        found_sw = "X"
        point_sw = "N"

        objnodelist = xmldoc.selectNodes(Node_level)
        objxmldomnode = objnodelist.nextNode()
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.getAttribute("EVENTID") = Eventid Then
                ccccNode = objxmldomnode
                found_sw = "N"
                If objxmldomnode.hasChildNodes Then
                    nodelist = objxmldomnode.childNodes
                    For i = 0 To nodelist.length - 1
                        xnode = objxmldomnode.childNodes.item(i)
                        If xnode.nodeName = "DETAIL_LINES" Then
                            ' xxnode is overwritten each time, so a later qualifying DETAIL_LINES
                            ' wins, even one in a later event.
                            If found_sw = "M" Then
                                xxnode = objxmldomnode.childNodes.item(i)
                                point_sw = "Y"
                            End If
                        End If
                        ' Within a matching event found_sw is N or M, and both sort before X, so
                        ' every EVENTTYPE there is tested; a different STAMP ends the section.
                        If found_sw < "X" Then
                            If xnode.nodeName = "EVENTTYPE" Then
                                If xnode.getAttribute("STAMP") = NewAttrib Then
                                    found_sw = "M"
                                End If
                                If xnode.getAttribute("STAMP") <> NewAttrib Then
                                    found_sw = "N"
                                End If
                            End If
                        End If

                    Next
                End If
            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
        If point_sw = "Y" Then
            cnode = xmldoc.createElement(Newnode)
            cnode.text = mytext
            xxnode.appendChild(cnode)
            InsertNewSubx = "APPEND"
        Else
        End If

    End Function
    '*****************************************************************************************************************************************
    Public Function FindFreeDetail(ByVal Node_level As String, ByVal Eventid As String, _
     ByVal Newnode As String, ByVal NewAttrib As String, ByVal Attrib_value As String, ByVal mytext As String) As String

        ' Returns the suffix after the second underscore of the last qualifying child name, taken
        ' in document order rather than by size. Children of the matching EVENTTYPE and of every
        ' node after it qualify, up to the next EVENTTYPE, so other events with this id do not count.
        ' "APPEND" means no STAMP matched, and a match with no suffixed names returns Nothing.
        found_sw = "N"
        objnodelist = xmldoc.selectNodes(Node_level)
        objxmldomnode = objnodelist.nextNode()
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.getAttribute("EVENTID") = Eventid Then
                ccccNode = objxmldomnode
                If objxmldomnode.hasChildNodes Then
                    nodelist = objxmldomnode.childNodes
                    For i = 0 To nodelist.length - 1
                        xnode = objxmldomnode.childNodes.item(i)
                        ' The children of every node inside the section are scanned, whatever that
                        ' node's name, and each suffixed name overwrites the result.
                        If found_sw = "Y" Then
                            nodelistx = xnode.childNodes
                            For ii = 0 To nodelistx.length - 1
                                xynode = xnode.childNodes.item(ii)
                                pos = InStr(xynode.nodeName, "_")
                                If pos > 0 Then
                                    pos = InStr(pos + 1, xynode.nodeName, "_")
                                    If pos > 0 Then
                                        FindFreeDetail = Mid(xynode.nodeName, pos + 1)
                                    End If
                                End If
                            Next
                        End If
                        If xnode.nodeName = "EVENTTYPE" Then
                            ' An EVENTTYPE first closes an open section and then, if its STAMP
                            ' matches, opens a new one, so a later EVENTTYPE with the same STAMP
                            ' adds more qualifying nodes.
                            If found_sw = "Y" Then found_sw = "X"
                            If xnode.getAttribute("STAMP") = NewAttrib Then
                                found_sw = "Y"
                                ' The children of the matching EVENTTYPE itself count too.
                                ' Example: children A_B_1 then A_B_4 give 4, and A_B_9 then A_B_2
                                ' give 2.
                                nodelistx = xnode.childNodes
                                For ii = 0 To nodelistx.length - 1
                                    xynode = xnode.childNodes.item(ii)
                                    pos = InStr(xynode.nodeName, "_")
                                    If pos > 0 Then
                                        pos = InStr(pos + 1, xynode.nodeName, "_")
                                        If pos > 0 Then
                                            FindFreeDetail = Mid(xynode.nodeName, pos + 1)
                                        End If
                                    End If
                                Next

                            End If
                        End If

                    Next
                End If

            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
        ' Only N means no STAMP ever matched; a match that found no suffixed name leaves the
        ' result unset.
        If found_sw = "N" Then
            FindFreeDetail = "APPEND" 'IKKE FUNDET
        End If

    End Function

    ''' <summary>
    ''' Maps an event-type name between the _dk and _en literals: FRAFORM turns a Danish name into
    ''' its English partner and FRAXML does the reverse, but only when MY_Language starts with "Da";
    ''' otherwise the input comes back unchanged. Under Danish, an input that matches no literal
    ''' returns Nothing, and so does any other param.
    ''' </summary>
    Public Function Event_Translate(ByVal inp_val As String, ByVal param As String) As String
        If param = "FRAFORM" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                If inp_val = log_lit_dk Then
                    Event_Translate = log_lit_en
                End If
                If inp_val = rep_lit_dk Then
                    Event_Translate = rep_lit_en
                End If
                If inp_val = season_start_lit_dk Then
                    Event_Translate = season_start_lit_en
                End If
                If inp_val = season_slut_lit_dk Then
                    Event_Translate = season_slut_lit_en
                End If
                If inp_val = mangler_lit_dk Then
                    Event_Translate = mangler_lit_en
                End If
                If inp_val = tankning_lit_dk Then
                    Event_Translate = tankning_lit_en
                End If
                If inp_val = arrangement_lit_dk Then
                    Event_Translate = arrangement_lit_en
                End If
                If inp_val = kontakt_lit_dk Then
                    Event_Translate = kontakt_lit_en
                End If
                If inp_val = syn_lit_dk Then
                    Event_Translate = syn_lit_en
                End If
                If inp_val = hist_lit_dk Then
                    Event_Translate = hist_lit_en
                End If

            Else
                Event_Translate = inp_val
            End If
        End If
        If param = "FRAXML" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                If inp_val = log_lit_en Then
                    Event_Translate = log_lit_dk
                End If
                If inp_val = rep_lit_en Then
                    Event_Translate = rep_lit_dk
                End If
                If inp_val = season_start_lit_en Then
                    Event_Translate = season_start_lit_dk
                End If
                If inp_val = season_slut_lit_en Then
                    Event_Translate = season_slut_lit_dk
                End If
                If inp_val = mangler_lit_en Then
                    Event_Translate = mangler_lit_dk
                End If
                If inp_val = tankning_lit_en Then
                    Event_Translate = tankning_lit_dk
                End If
                If inp_val = arrangement_lit_en Then
                    Event_Translate = arrangement_lit_dk
                End If
                If inp_val = kontakt_lit_en Then
                    Event_Translate = kontakt_lit_dk
                End If
                If inp_val = syn_lit_en Then
                    Event_Translate = syn_lit_dk
                End If
                If inp_val = hist_lit_en Then
                    Event_Translate = hist_lit_dk
                End If

            Else
                Event_Translate = inp_val
            End If
        End If

    End Function


    '**************************************************************************************************************************************
    Public Function search_all(ByVal searchtree As String, ByVal search_Text As String) As String
        ' Returns the text of the next child whose text contains search_Text, ignoring case, after
        ' the hit recorded in find_cnt. It stores that child's EVENTID in find_event, the STAMP of
        ' the nearest earlier EVENTTYPE in find_attrib and its position in find_cnt. Example: with
        ' hits at positions 3 and 7 and find_cnt at 0, three calls return hit 3, then hit 7, then
        ' "?" with find_cnt left at 7.
        objnodelist = xmldoc.selectNodes(searchtree)
        objxmldomnode = objnodelist.nextNode()
        find_cnt1 = 0
        search_all = "?"
        Do While Not (objxmldomnode Is Nothing)
            If objxmldomnode.nodeName = "EVENT" Then
                ' find_eventx changes only at EVENT nodes and find_attribx only at EVENTTYPE
                ' children, so a hit reports the last values seen, which may come from an earlier
                ' node.
                find_eventx = objxmldomnode.getAttribute("EVENTID")
            End If
            ccccNode = objxmldomnode
            If objxmldomnode.hasChildNodes Then
                nodelist = objxmldomnode.childNodes
                For i = 0 To nodelist.length - 1
                    xnode = objxmldomnode.childNodes.item(i)
                    ' Children are numbered from 1 across all selected nodes in document order, so
                    ' the document must not change between calls for find_cnt to point past the
                    ' same child.
                    find_cnt1 = find_cnt1 + 1
                    If xnode.nodeName = "EVENTTYPE" Then
                        find_attribx = xnode.getAttribute("STAMP")
                    End If
                    If find_cnt1 > find_cnt And search_all = "?" Then
                        ' The text property includes the text of descendants, so a hit can lie
                        ' deeper than the child itself.
                        If InStr(UCase(xnode.text), UCase(search_Text)) > 0 Then
                            search_all = xnode.text
                            find_event = find_eventx
                            find_attrib = find_attribx
                            find_cnt = find_cnt1
                        End If
                    End If

                Next
            End If
            objxmldomnode = objnodelist.nextNode()
        Loop
    End Function
    '**************************************************************************************************************************************

    Public Function searchnodes(ByVal searchtree As String, ByVal Node_level As String, ByVal Elemname As String, _
     ByVal Attribname As String, ByVal Attribvalue As String, ByVal attribname1 As String, _
     ByVal Text As String, ByVal subnode As String, ByVal opret_ret_dis As String, ByVal NewText As String) As String

        ' "??" is the result for a key that exists with no subnode, and U mode relies on it, so it is
        ' refused as a new value.
        If NewText = "??" Then
            If Mid(MY_Language, 1, 2) = "Da" Then
                MsgBox("illegal værdi (??)")
            Else
                MsgBox("illegal value (??)")
            End If

            Return "ERROR"
        End If
        cnt_nodes = 0 : gcnt_nodeskm = 0 : gcnt_nodesdate = 0

        ' The key is split into a distance and a date. For a key such as "A-05-03-2020 12345", the
        ' text from the first space has a Val of 12345, and the ten characters after the first
        ' hyphen, 05-03-2020, become 20200305.
        mkey_inkm = "" : If InStr(Attribvalue, " ") > 0 Then mkey_inkm = Mid(Attribvalue, InStr(Attribvalue, " "))
        ' With no hyphen, InStr gives 0 and the date is read from the start of the key.
        mkey_indate = Mid(Attribvalue, InStr(Attribvalue, "-") + 1, 10)
        mkey_indate = Mid(mkey_indate, 7, 4) & Mid(mkey_indate, 4, 2) & Mid(mkey_indate, 1, 2)
        If opret_ret_dis <> "F" Then
        End If
        objnodelist = xmldoc.selectNodes(searchtree)
        objxmldomnode = objnodelist.nextNode()
        found_sw = "N"
        ' found_sw is cleared at the start of each node and tested in the loop condition, so the
        ' walk stops right after the node that holds the key.
        Do While Not (objxmldomnode Is Nothing Or found_sw = "Y")
            ' cnt_nodes numbers every selected node from 1, including nodes with no Elemname
            ' child; the insert walk below counts the same way.
            cnt_nodes = cnt_nodes + 1
            ccccNode = objxmldomnode
            found_sw = "N"
            If objxmldomnode.hasChildNodes Then

                nodelist = objxmldomnode.childNodes

                For i = 0 To nodelist.length - 1
                    xnode = objxmldomnode.childNodes.item(i)

                    If xnode.nodeName = Elemname Then
                        ' Appending " - " makes sure both InStr calls find a space and a hyphen; a
                        ' stored key with neither gives an empty distance and an empty date, both
                        ' with a Val of 0.
                        workzz = (xnode.getAttribute(attribname1) & " - ")
                        mkey_xmlkm = Mid(xnode.getAttribute(attribname1), InStr(workzz, " "))
                        mkey_xmldate = Mid(xnode.getAttribute(attribname1), InStr(workzz, "-") + 1, 10)
                        mkey_xmldate = Mid(mkey_xmldate, 7, 4) & Mid(mkey_xmldate, 4, 2) & Mid(mkey_xmldate, 1, 2)

                        If Val(mkey_xmlkm) > Val(mkey_inkm) And opret_ret_dis = "I" Then
                            If gcnt_nodeskm = 0 Then gcnt_nodeskm = cnt_nodes
                        End If
                        If Val(mkey_xmldate) > Val(mkey_indate) And opret_ret_dis = "I" Then
                            If gcnt_nodesdate = 0 Then gcnt_nodesdate = cnt_nodes
                        End If

                        ' The key must match exactly as text; the distance and date tests above
                        ' only decide where an insert goes.
                        If xnode.getAttribute(attribname1) = Attribvalue Then
                            found_sw = "Y"
                            searchnodes = "??"
                            If opret_ret_dis = "D" Then
                                gcnt_nodes = cnt_nodes
                                delnode = ccccNode
                            Else
                                ' Only siblings after the key element are searched, and if several
                                ' are named subnode, the text of the last one is returned.
                                For ii = i + 1 To nodelist.length - 1
                                    xxnode = objxmldomnode.childNodes.item(ii)
                                    If xxnode.nodeName = subnode Then
                                        searchnodes = xxnode.text
                                        If opret_ret_dis = "U" Then
                                            xxnode.text = NewText
                                            ccccNode.replaceChild(xnode, xnode)
                                            searchnodes = NewText
                                        End If
                                    End If
                                Next
                            End If
                            ' A result still at "??" means no subnode followed the key, so U
                            ' appends one at the end of the node.
                            If searchnodes = "??" And opret_ret_dis = "U" Then
                                cnode = xmldoc.createElement(subnode)
                                cnode.text = NewText
                                ccccNode.appendChild(cnode)
                                searchnodes = NewText
                            End If
                            GoTo next_node
                        End If
                        ' Only the first Elemname child of a node is examined, and this jump skips
                        ' the rest of its children.
                        GoTo next_node

                    End If
                Next
            End If
next_node:
            objxmldomnode = objnodelist.nextNode()

        Loop
        If found_sw = "Y" And opret_ret_dis = "D" Then
            root = xmldoc.documentElement
            ' delnode is removed from the document element, so the matched node must be a direct
            ' child of the root.
            xmldoc.documentElement.removeChild(delnode)
            searchnodes = "DELETED"
        End If
        If found_sw = "N" And opret_ret_dis = "I" Then
            ' If the distance and date positions disagree, the date wins. Example: nodes dated
            ' 01-01, 01-02 and 01-03 of one year with an input of 15-01 give position 2, so the
            ' new node goes before the second node. A position of 0 means no later node exists,
            ' and the new node is appended at the end.
            If gcnt_nodeskm = gcnt_nodesdate Then
                gcnt_nodes = gcnt_nodeskm
            Else
                gcnt_nodes = gcnt_nodesdate
            End If

            If gcnt_nodes = 0 Then
                cnode = xmldoc.createElement(Node_level)
                root = xmldoc.documentElement
                cnode.setAttribute(Attribname, Text)
                fnode = xmldoc.createElement(Elemname)
                fnode.setAttribute(attribname1, Attribvalue)
                cnode.appendChild(fnode)
                root.appendChild(cnode)

                searchnodes = "ADDERET"
            Else
                ' The second walk restarts the count, so it stops on the same node numbered in the
                ' first pass, and the new node is inserted before it under the root.
                cnt_nodes = 0
                objnodelist = xmldoc.selectNodes(searchtree)
                objxmldomnode = objnodelist.nextNode()
                Do While Not (objxmldomnode Is Nothing Or found_sw = "Y")
                    cnt_nodes = cnt_nodes + 1

                    ccnnnode = objxmldomnode

                    If cnt_nodes >= gcnt_nodes Then
                        Exit Do
                    End If
                    objxmldomnode = objnodelist.nextNode()
                Loop
                cnode = xmldoc.createElement(Node_level)
                cnode.setAttribute(Attribname, Text)
                fnode = xmldoc.createElement(Elemname)
                fnode.setAttribute(attribname1, Attribvalue)
                cnode.appendChild(fnode)

                root = xmldoc.documentElement
                root.insertBefore(cnode, ccnnnode)
                searchnodes = "ADDERET"

            End If
        End If
        ' A delete of a missing key returns "?" instead of leaving the result unset.
        If found_sw = "N" And opret_ret_dis = "D" Then
            searchnodes = "?"
        End If
        ' These checks run last, so with an empty subnode they replace DELETED, ADDERET or ? with
        ' FOUND or NOTFOUND.
        If found_sw = "Y" And subnode = "" Then
            searchnodes = "FOUND"
        End If
        If found_sw = "N" And subnode = "" Then
            searchnodes = "NOTFOUND"
        End If
    End Function
    '*************************************************************************************************************************

End Module
