' Lets one input box act as a sura jump, a verse or verse-range lookup, or a text search, and
' shows the results as RTF in RTFbox and as nodes in the sideview tree. Verse text is read from
' the AEVQ table through the shared ADODB connection dbh and the shared recordset recset, both
' opened against the database that establishConnection connects to. Before each verse is appended,
' its RTF is rewritten to use the chosen font name and sizes. Search terms are kept in the shared
' highlight_words array, which SearchHighlight and the highlight buttons reuse to colour matches
' after the text is shown. The other handlers print, save, copy, bookmark, pick random verses and
' open a dictionary page.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Suggestion list for the input box, declared WithEvents so that its events can be handled
    ''' with Handles clauses; it is hidden when the box loses focus.
    ''' </summary>
    Public WithEvents LstSuggest As System.Windows.Forms.ListBox


    ''' <summary>
    ''' Picks a mode from the text: text starting with "Sura" selects that sura's node, text with a
    ''' colon is a verse reference or range, and any other text is a search. The shared sura_num and
    ''' verse_num are used as scratch values and are set back to 0 at the end of the reference
    ''' branches.
    ''' </summary>
    Public Sub go_click()

        If Mid(txtSuraBox.Text, 1, 4) = "Sura" Then
            With sideview
                .Focus()
                sideview.CollapseAll()
                ' The first eight characters hold the node key plus a colon or space, e.g. "Sura
                ' 12: x" gives "Sura 12:", then "Sura 12"; "Sura 1: x" gives "Sura 1 ", which is
                ' trimmed to "Sura 1".
                .SelectedNode = .Nodes(Trim(Replace(Mid(txtSuraBox.Text, 1, 8), ":", "")))
                .SelectedNode.Expand()
            End With

        ElseIf InStr(txtSuraBox.Text, ":") Then

            ' A hyphen means a range; it is accepted as "2:3-2:10", "2:5-" or "2:5-9".
            If InStr(txtSuraBox.Text, "-") Then
                Dim endingsura, first_colon, endingverse, hyphen_loc, second_colon As Integer
                lbloccurs.Text = ""
                lblsum.Text = ""

                ' Val reads only the leading number, so slices that run past it still work. For
                ' "2:3-2:10": first_colon=2 gives sura 2; hyphen_loc=4 and second_colon=6;
                ' Mid(...,3,4)="3-2:" gives verse 3; Mid(...,5,6)="2:10" gives ending sura 2; the
                ' tail "10" gives ending verse 10.
                If CountCharacter(txtSuraBox.Text, ":"c) = 2 Then


                    first_colon = InStr(txtSuraBox.Text, ":")
                    sura_num = Val(Mid(txtSuraBox.Text, 1, first_colon))


                    hyphen_loc = InStr(txtSuraBox.Text, "-")
                    second_colon = InStr(hyphen_loc + 1, txtSuraBox.Text, ":")
                    verse_num = Val(Mid(txtSuraBox.Text, first_colon + 1, hyphen_loc))

                    endingsura = Val(Mid(txtSuraBox.Text, hyphen_loc + 1, second_colon))
                    endingverse = Val(Mid(txtSuraBox.Text, second_colon + 1))
                ElseIf CountCharacter(txtSuraBox.Text, ":"c) = 1 And InStr(Trim(txtSuraBox.Text), "-") = Len(Trim(txtSuraBox.Text)) Then
                    first_colon = InStr(txtSuraBox.Text, ":")
                    sura_num = Val(Mid(txtSuraBox.Text, 1, first_colon))
                    hyphen_loc = InStr(txtSuraBox.Text, "-")
                    verse_num = Val(Mid(txtSuraBox.Text, first_colon + 1, hyphen_loc))
                    endingsura = sura_num
                    endingverse = verse_num
                ElseIf CountCharacter(txtSuraBox.Text, ":"c) = 1 And InStr(Trim(txtSuraBox.Text), "-") < Len(Trim(txtSuraBox.Text)) Then
                    first_colon = InStr(txtSuraBox.Text, ":")
                    sura_num = Val(Mid(txtSuraBox.Text, 1, first_colon))
                    hyphen_loc = InStr(txtSuraBox.Text, "-")
                    verse_num = Val(Mid(txtSuraBox.Text, first_colon + 1, hyphen_loc))
                    endingsura = sura_num
                    endingverse = Val(Mid(txtSuraBox.Text, hyphen_loc + 1))
                End If

                ' Each verse is keyed as sura*1000+verse, so "2:3-2:10" selects keys 2003 to 2010
                ' inclusive. Comparing by key matches ordering by sura and then verse as long as
                ' verse numbers stay below 1000.
                recset.Open("Select Sura,Verse,Words from AEVQ where ((sura*1000)+verse) >= " & _
                    (sura_num * 1000 + verse_num) & " and ((sura*1000)+verse) <= " & _
                    (endingsura * 1000 + endingverse) & " order by sura, verse", dbh, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                RTFbox.Text = ""
                rich_display = True

                While Not recset.EOF

                    If rich_display = True Then


                        ' The stored RTF is retargeted to the chosen font. RTF \fs values are in
                        ' half-points, so a size of 12 becomes \fs24; \fs24 and \fs21 take the
                        ' verse size, and \fs17 and \fs20 take the footnote size.
                        temp_rtf = Replace(recset.Fields("Words").Value, "Times New Roman", cmbFontName.Text)
                        temp_rtf = Replace(temp_rtf, "\fs24", "\fs" & (Val(txtVerseSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs21", "\fs" & (Val(txtVerseSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs17", "\fs" & (Val(txtFNSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs20", "\fs" & (Val(txtFNSize.Text) * 2))

                        ' Setting SelectedRtf inserts at the caret, so the verses build up in
                        ' query order, each followed by a line break.
                        RTFbox.SelectedRtf = temp_rtf
                        RTFbox.SelectedText = vbCrLf
                    End If
                    recset.MoveNext()
                End While
                RTFbox.Focus()
                RTFbox.SelectionStart = 0

                recset.Close()

                ' These are shared fields, so they are cleared so that later calls do not see this
                ' range's values.
                sura_num = 0
                verse_num = 0
                endingverse = 0
                endingsura = 0
            Else
                ' Single reference such as "2:5": Val stops at the colon for the sura, and the
                ' text after the colon gives the verse.
                sura_num = Val(Mid(txtSuraBox.Text, 1, InStr(txtSuraBox.Text, ":")))
                verse_num = Val(Mid(txtSuraBox.Text, InStr(txtSuraBox.Text, ":") + 1))

                ' The string indexer gives Nothing for an unknown key, so Contains is False and
                ' the matching message is shown. The verse is shown by selecting its node, not by
                ' querying here.
                If sideview.Nodes.Contains(sideview.Nodes("Sura " & sura_num)) Then
                    If sideview.Nodes("Sura " & sura_num).Nodes.Contains( _
                            sideview.Nodes("Sura " & sura_num).Nodes(sura_num & ":" & verse_num)) Then
                        sideview.Focus()
                        sideview.SelectedNode = sideview.Nodes("Sura " & sura_num).Nodes(sura_num & ":" & verse_num)
                    Else
                        MsgBox("Verse not found!", , "Invalid Verse")
                    End If
                Else
                    MsgBox("Sura not found!", , "Invalid Sura")
                End If
                sura_num = 0
                verse_num = 0
            End If

        Else
            ' Search mode; blank text only brings up a prompt.
            If Trim(txtSuraBox.Text) = "" Then
                MsgBox("Please enter/select a valid text")
            Else
                Dim j As Integer
                lbloccurs.Text = ""
                lblsum.Text = ""


                RTFbox.Rtf = ""
                ' Cleared here so that a failed query does not leave the previous count in place.
                search_count = ""

                ' A binary compare (0) is case-sensitive and a text compare (1) is not. The same
                ' values go to Jet's instr in the query and to VB InStr when highlighting.
                If chkCase.Checked Then
                    case_Value = CompareMethod.Binary
                Else
                    case_Value = CompareMethod.Text
                End If


                txtSuraBox.Text = Trim(txtSuraBox.Text)

                ' With special characters ignored, the search runs against AEVQ1 with punctuation
                ' stripped from the terms (e.g. "god's" becomes "gods"). The typed text is
                ' restored from tmpSrchString at the end.
                If chkIgnoreSpec.Checked = True Then
                    tbl = "AEVQ1"
                    tmpSrchString = txtSuraBox.Text
                    txtSuraBox.Text = Regex.Replace(txtSuraBox.Text, "[^A-Za-z0-9 ]", "")

                Else

                    tbl = "AEVQSch"
                End If
                query_str = "("

                If chkSScope.Text = "Any Word" Then


                    ' Any Word: each space-separated word becomes its own bracketed test, and the
                    ' tests are joined with OR, last word first. For "sun moon", case-insensitive,
                    ' the result is "( instr(1,Words,'moon',1) > 0) or ( instr(1,Words,'sun',1) >
                    ' 0)".
                    search_Words = txtSuraBox.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    For j = search_Words.Length - 1 To 0 Step -1

                        If query_str <> "(" Then
                            query_str = query_str & ") or ("
                        End If

                        If chkWhole.Checked Then

                            ' Whole-word mode adds a Jet LIKE that needs a non-letter character on
                            ' each side of the word; [!a-z] is a negated character list.
                            whole_words_str = " Words like '%[!a-z]" & Replace(search_Words(j), "'", "''") & "[!a-z]%' "
                        Else
                            whole_words_str = ""
                        End If

                        ' Single quotes are doubled so that the term stays inside its SQL string
                        ' literal; case_Value prints as 0 or 1 for Jet's instr compare argument.
                        query_str = query_str & whole_words_str & IIf(whole_words_str <> "", " and ", " ") & " instr(1,Words,'" & Replace(search_Words(j), "'", "''") & "'," & case_Value & ") > 0"
                    Next

                ElseIf chkSScope.Text = "All Word(s)" Then

                    ' All Word(s) builds the same per-word tests but joins them with AND, so a
                    ' verse has to contain every word.
                    search_Words = txtSuraBox.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                    For j = search_Words.Length - 1 To 0 Step -1

                        If query_str <> "(" Then
                            query_str = query_str & ") and ("
                        End If

                        If chkWhole.Checked Then

                            whole_words_str = " Words like '%[!a-z]" & Replace(search_Words(j), "'", "''") & "[!a-z]%' "
                        Else
                            whole_words_str = ""
                        End If

                        query_str = query_str & whole_words_str & IIf(whole_words_str <> "", " and ", " ") & " instr(1,Words,'" & Replace(search_Words(j), "'", "''") & "'," & case_Value & ") > 0"

                    Next

                Else
                    ' Phrase mode treats the whole trimmed text as one term.
                    If chkWhole.Checked Then

                        whole_words_str = " Words like '%[!a-z]" & Replace(Trim(txtSuraBox.Text), "'", "''") & "[!a-z]%' "
                    Else
                        whole_words_str = ""
                    End If

                    query_str = query_str & whole_words_str & IIf(whole_words_str <> "", " and ", " ") & " instr(1,Words,'" & Replace(txtSuraBox.Text, "'", "''") & "'," & case_Value & ") > 0"

                End If

                query_str = query_str + ")"
                ' When the split gives no words, the bare "()" is reduced to an empty string.
                query_str = Replace(query_str, "()", "")

                ' A Sura search area limits the results to a sura span; with "Sura 5" and "Sura
                ' 9", Mid(...,5) gives " 5" and " 9", so suras 5 to 9 are included.
                If InStr(1, cmbSearchArea.Text, "Sura") > 0 Then
                    recset.Open("Select X.sura , X.verse , X.Words from AEVQ X, (Select sura, verse from " & _
                             tbl & " where " + query_str + ") Y where X.sura=Y.sura and X.verse=Y.verse and X.sura between " & _
                              Val(Trim(Mid(cmbSearchArea.Text, 5))) & " and " & Val(Trim(Mid(cmbSearchArea2.Text, 5))) & " order by X.sura, X.verse", dbh, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                Else
                    ' The inner select finds matching sura/verse pairs in the search table (AEVQ1
                    ' or AEVQSch). The outer join then fetches the display RTF from AEVQ for those
                    ' pairs.
                    recset.Open("Select X.sura , X.verse , X.Words from AEVQ X, (Select sura, verse from " & _
                            tbl & " where " + query_str + ") Y where X.sura=Y.sura and X.verse=Y.verse order by X.sura, X.verse", dbh, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                End If

                RTFbox.SelectionBackColor = Color.FromName(cmbHColor.Text)

                RTFbox.SelectionAlignment = HorizontalAlignment.Center

                ' A static ADO cursor gives a real RecordCount, which is used both for the heading
                ' and for the 500-verse checks.
                RTFbox.SelectedText = "Total Number of Verses: " & recset.RecordCount
                search_count = recset.RecordCount
                RTFbox.SelectionBackColor = Color.White
                RTFbox.SelectedText = vbCrLf & vbCrLf

                RTFbox.SelectionAlignment = HorizontalAlignment.Left
                ' The "Search" node is emptied and refilled with one child per hit, so the results
                ' can be picked from the tree.
                sideview.SelectedNode = sideview.Nodes("Search")
                sideview.Nodes("Search").Nodes.Clear()
                rich_display = True

                ' For more than 500 hits, answering No sets rich_display to False; only tree nodes
                ' are then added and no verse text is written.
                If Val(search_count) > 500 Then

                    If MsgBox("Search returned more than 500 verses. Click Yes to continue the normal way. Click No to list down Verse Numbers in the Navigation list (on the left side of the screen). Selecting the Verse Number from the navigatton pane displays the Verse.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        rich_display = True
                    Else
                        rich_display = False
                    End If
                End If

                Do Until recset.EOF

                    ' The key and the text are both "sura:verse", e.g. "2:255".
                    sideview.Nodes("Search").Nodes.Add(recset.Fields("sura").Value.ToString & ":" & recset.Fields("verse").Value.ToString, recset.Fields("sura").Value.ToString & ":" & recset.Fields("verse").Value.ToString)
                    If rich_display = True Then


                        temp_rtf = Replace(recset.Fields("Words").Value, "Times New Roman", cmbFontName.Text)
                        temp_rtf = Replace(temp_rtf, "\fs24", "\fs" & (Val(txtVerseSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs21", "\fs" & (Val(txtVerseSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs17", "\fs" & (Val(txtFNSize.Text) * 2))
                        temp_rtf = Replace(temp_rtf, "\fs20", "\fs" & (Val(txtFNSize.Text) * 2))

                        RTFbox.SelectedRtf = temp_rtf

                        RTFbox.SelectedText = vbCrLf
                    End If

                    recset.MoveNext()

                Loop

                RTFbox.SelectedText = vbCrLf & "Search Results are available for selection in the Navigation Pane (on the left side of the screen). Please select the Verse Number to display."
                sideview.Focus()
                sideview.CollapseAll()

                ' SelectedNode is still the "Search" node set earlier, so after CollapseAll only
                ' the results stay open.
                sideview.SelectedNode.Expand()

                recset.Close()

                ' In word modes every word is highlighted separately; in phrase mode the whole
                ' text is one entry.
                If chkSScope.Text = "Any Word" Or chkSScope.Text = "All Word(s)" Then
                    highlight_words = search_Words
                Else

                    ReDim highlight_words(0)

                    highlight_words.SetValue(txtSuraBox.Text, 0)

                End If
                ' Only the case of more than 500 hits with full text asks before highlighting.
                ' When the hits were listed only in the tree, highlighting runs over the short
                ' summary text without asking.
                If Val(search_count) > 500 And rich_display = True Then

                    If MsgBox("Search returned more than 500 results. Word highlight would take time. Do you wish to continue with the highlight?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        Call SearchHighlight()

                    End If

                Else
                    Call SearchHighlight()
                End If
                If chkIgnoreSpec.Checked Then
                    txtSuraBox.Text = tmpSrchString
                End If


            End If
        End If
    End Sub

    Private Sub txtSuraBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuraBox.Leave


    End Sub


    Private Sub txtSuraBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuraBox.LostFocus
        ' Focus moving into the suggestion list itself keeps the list visible, so a suggestion can
        ' still be clicked.
        If Not LstSuggest.ContainsFocus Then LstSuggest.Visible = False

    End Sub

    Private Sub txtSuraBox_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuraBox.Move

    End Sub


    ''' <summary>
    ''' Choosing an entry from the list acts as if Go! were clicked.
    ''' </summary>
    Private Sub txtSuraBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuraBox.SelectedIndexChanged
        Call btnGo_Click(sender, e)

    End Sub

    Private Sub establishConnection()

        ' The database file is looked up next to the executable. The same string opens both dbh,
        ' used by the ADODB recordsets, and sqlCon.
        ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\English.mdb" & ";Jet OLEDB:Database Password=" & "YOUR_DATABASE_PASSWORD"
        dbh.Open(ConStr)
        sqlCon.Open(ConStr)


    End Sub


    ''' <summary>
    ''' Expands every sura and scrolls so that Sura 1 is at the top.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        With sideview
            .ExpandAll()
            .Focus()
            .SelectedNode = .Nodes("Sura 1")
            .TopNode = .Nodes("Sura 1")
        End With
    End Sub

    ''' <summary>
    ''' Collapses the tree back to sura level with Sura 1 at the top.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        With sideview
            .CollapseAll()

            .Focus()

            .SelectedNode = .Nodes("Sura 1")
            .TopNode = .Nodes("Sura 1")
        End With

    End Sub


    ''' <summary>
    ''' Colours every match of x in the plain text with the colour chosen in cmbHColor; y True means
    ''' a case-sensitive match. It also overwrites the shared case_Value.
    ''' </summary>
    Private Sub highlight_RTFbox(ByVal x, ByVal y)


        RTFbox.SelectionStart = 0

        If y = True Then
            case_Value = CompareMethod.Binary
        Else
            case_Value = CompareMethod.Text
        End If


        rtf_loc = 0
        While rtf_loc < RTFbox.TextLength


            ' InStr is 1-based and SelectionStart is 0-based, hence the -1 below. Each search
            ' resumes past the last match, and the loop ends when InStr returns 0.
            rtf_loc = InStr(rtf_loc + 1, RTFbox.Text, x, case_Value)

            If rtf_loc > 0 Then
                RTFbox.SelectionStart = rtf_loc - 1
                RTFbox.SelectionLength = Len(x)
                RTFbox.SelectionBackColor = Color.FromName(cmbHColor.Text)

                rtf_loc = rtf_loc + 1
            Else
                Exit While
            End If

        End While

        ' This resets the colour so text typed afterwards is not highlighted; the last match is
        ' deselected first so that it keeps its highlight.
        RTFbox.SelectionLength = 0
        RTFbox.SelectionBackColor = Color.White
    End Sub

    ''' <summary>
    ''' Adds the current input to the highlight list: it fills the first slot when that slot is
    ''' empty, or else grows the array by one and highlights every non-empty entry, newest first.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If highlight_words(0) = Nothing Then
            highlight_words(0) = txtSuraBox.Text

        Else
            Array.Resize(highlight_words, highlight_words.Length + 1)
            highlight_words(highlight_words.Length - 1) = txtSuraBox.Text


            For i As Integer = highlight_words.Length - 1 To 0 Step -1

                If highlight_words(i) = Nothing Then
                Else
                    Call HighLightWord(Me, RTFbox, highlight_words(i), Color.FromName(cmbHColor.Text), True, True)

                End If
            Next

        End If
        ' Applies all stored terms again, including the one just added.
        Call SearchHighlight()
    End Sub

    Public Sub show_progress()
        ' Opens the form's default frmNewWin instance as a modal dialog.
        frmNewWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' Highlights every stored term, last to first, in the colour currently chosen.
    ''' </summary>
    Public Sub SearchHighlight()

        For i As Integer = highlight_words.Length - 1 To 0 Step -1


            Call HighLightWord(Me, RTFbox, highlight_words(i), Color.FromName(cmbHColor.Text), True, True)


        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim printwin As frmNewWin
        printwin = New frmNewWin
        ' The copy gets the full RTF, including highlights, and is shown modeless so that the main
        ' form stays usable.
        printwin.RichTextBox1.Rtf = RTFbox.Rtf

        printwin.Show()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        lbl_warning.Visible = True
        RTFbox.Rtf = ""

        RTFbox.SelectionBackColor = Color.Yellow


        RTFbox.SelectionBackColor = Color.White

        ' lmargin sets the spacing between verses in CallRecursive; for example, 3 adds two line
        ' breaks after each verse.
        vmargin = Val(txtNoOfVerses.Text)

        lmargin = Val(txtInterBLines.Text)

        CallRecursive(sideview)


        lbl_cnt = 1
        lbl_sum = 1

        lbloccurs.Text = "Cumulative Frequency of the word GOD=" & lbl_cnt
        lblsum.Text = "Cumulative sum of verses where the word GOD occurs=" & lbl_sum

        ' Highlighting runs only when at least one term is stored.
        If Not highlight_words(0) = Nothing Then
            Call SearchHighlight()
        End If

        RTFbox.SelectionStart = 0
        lbl_warning.Visible = False

        Call RTFspeak()

    End Sub

    ''' <summary>
    ''' Shows every ticked verse node of the tree, in tree order, as sideview_AfterSelect shows a
    ''' verse.
    ''' </summary>
    Private Sub CallRecursive(ByVal aTreeView As TreeView)
        CallRecursive(aTreeView.Nodes)
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first, each node before its children. Nodes with a colon in their text
    ''' are verse nodes; a checked sura node adds nothing itself, but its children are still
    ''' visited.
    ''' </summary>
    Private Sub CallRecursive(ByVal nodes As TreeNodeCollection)
        Dim verse As New ADODB.Command
        verse.ActiveConnection = dbh
        verse.CommandText = "Select Words from AEVQ where sura = ? and verse = ?"
        For Each node As TreeNode In nodes
            If node.Checked And InStr(node.Text, ":") > 0 Then
                ' The positional ? parameters get the sura from Val, which stops at the colon, and
                ' the verse from the text after it; "2:255" becomes 2 and 255.
                Dim rs As ADODB.Recordset = verse.Execute(, New Object() {Val(node.Text), Val(Mid(node.Text, InStr(node.Text, ":") + 1))})
                If Not rs.EOF Then
                    temp_rtf = Replace(rs.Fields("Words").Value, "Times New Roman", cmbFontName.Text)
                    temp_rtf = Replace(temp_rtf, "\fs24", "\fs" & Val(txtVerseSize.Text) * 2)
                    temp_rtf = Replace(temp_rtf, "\fs21", "\fs" & Val(txtVerseSize.Text) * 2)
                    temp_rtf = Replace(temp_rtf, "\fs17", "\fs" & Val(txtFNSize.Text) * 2)
                    temp_rtf = Replace(temp_rtf, "\fs20", "\fs" & Val(txtFNSize.Text) * 2)
                    RTFbox.SelectedRtf = temp_rtf
                    ' The step -1 loop runs lmargin-1 times, so an lmargin of 1 or less adds no
                    ' break.
                    For setlmargin = lmargin To 2 Step -1
                        RTFbox.SelectedText = vbCrLf
                    Next
                End If
            End If
            CallRecursive(node.Nodes)
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If sideview.SelectedNode IsNot Nothing AndAlso InStr(sideview.SelectedNode.Text, ":") > 0 Then
            ' Only verse nodes are stored, in VB's per-user settings store under the application
            ' name.
            SaveSetting(Application.ProductName, "Settings", "Bookmark", sideview.SelectedNode.Text)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Randomize()
        ' The last node is "Search", so only the sura nodes before it are drawn from.
        Dim sura As TreeNode = sideview.Nodes(CInt(Int(Rnd() * (sideview.Nodes.Count - 1))))
        ' Picks a verse index from 0 to the number of child nodes minus 1.
        random_num = Int(Rnd() * sura.Nodes.Count)
        sideview.SelectedNode = sura.Nodes(random_num)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' SaveFile with only a path writes rich text, so formatting and highlights are kept.
        If sfd1.ShowDialog() = DialogResult.OK Then RTFbox.SaveFile(sfd1.FileName)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ReDim highlight_words(0)
        ' Removes every \highlightN control word, with its optional delimiting space, so all
        ' background colouring goes while the text and fonts stay.
        RTFbox.Rtf = Regex.Replace(RTFbox.Rtf, "\\highlight\d+ ?", "")
    End Sub

    Private Sub SelectAllTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllTextToolStripMenuItem.Click
        RTFbox.SelectAll()
    End Sub

    Private Sub CopyWithFormattingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyWithFormattingToolStripMenuItem.Click
        RTFbox.Copy()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        RTFbox.SelectAll()
        RTFbox.Copy()
    End Sub

    Private Sub CopyUnformattedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyUnformattedToolStripMenuItem.Click
        ' Clipboard.SetText rejects an empty string, hence the check.
        If RTFbox.SelectedText <> "" Then Clipboard.SetText(RTFbox.SelectedText)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If RTFbox.Text <> "" Then Clipboard.SetText(RTFbox.Text)
    End Sub

    Private Sub JumpToVerseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JumpToVerseToolStripMenuItem.Click
        ' Only the reference is kept, so a selected "[2:3]" jumps to 2:3.
        txtSuraBox.Text = Regex.Replace(RTFbox.SelectedText, "([^\d^:^,^-]*)", "")
        Call btnGo_Click(sender, e)
    End Sub

    Private Sub GetDictionaryMeaningFromToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetDictionaryMeaningFromToolStripMenuItem.Click
        ' Opens the default browser on an online dictionary page for the trimmed selection.
        System.Diagnostics.Process.Start("https://www.merriam-webster.com/dictionary/" & Trim(RTFbox.SelectedText))
    End Sub

End Class
