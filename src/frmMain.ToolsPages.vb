' Handles the form's reference-tooltip, suggestion-list, speech, page-loading, find and
' appendix-search tools. The MouseMove handler gets a word from GetWordUnderMouse, reduces it to a
' reference and passes it to seperatevals, which leaves the verse text in temp_rtf for the
' tooltip. QSuraChanged saves the word at the caret in SearchStr and fills LstSuggest through
' doLookup; picking a suggestion replaces that word in the sura box. The start and lastFind fields
' carry FindNext's position between clicks. initVoice sets voice_enable, which gates both speech
' methods, and read_option tells RTFspeak whether to read on.
Imports System.Text.RegularExpressions
Imports System.Media
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses "2:5", "2:5-10", "2:5-3:4" or "2:1,3,5" into sura and verse numbers and fills
    ''' temp_rtf with the matching Words. Ranges and lists add a CR LF after every verse; a single
    ''' verse gets none. A reference without a colon leaves temp_rtf empty.
    ''' </summary>
    Sub seperatevals(ByVal reference As String)
        Dim i, j, temp_pos As Integer
        Dim verseList As String
        Dim sur1, ver1, sur2, ver2 As Integer

        ' Cleared first so that a reference that fails to parse or matches nothing leaves no text
        ' from an earlier tooltip.
        temp_rtf = ""

        If InStr(reference, ":") <> 0 Then
            If InStr(reference, "-") <> 0 Then
                ' Two colons means a cross-sura range. Val stops at the first non-digit, so the
                ' long Mid lengths do no harm: for "2:5-3:4", temp_pos=2, j=4, i=6,
                ' sur1=Val("2:")=2, ver1=Val("5-3:")=5, sur2=Val("3:4")=3, ver2=4.
                If CountCharacter(reference, ":") = 2 Then
                    temp_pos = InStr(reference, ":")
                    sur1 = Val(Mid(reference, 1, temp_pos))
                    j = InStr(reference, "-")
                    i = InStr(j + 1, reference, ":")
                    ver1 = Val(Mid(reference, temp_pos + 1, j))
                    sur2 = Val(Mid(reference, j + 1, i))
                    ver2 = Val(Mid(reference, i + 1))
                Else
                    ' Range within one sura: for "2:5-10", ver1=Val("5-10")=5, sur2 copies sur1,
                    ' ver2=10.
                    temp_pos = InStr(reference, ":")
                    sur1 = Val(Mid(reference, 1, temp_pos))
                    i = InStr(reference, "-")
                    ver1 = Val(Mid(reference, temp_pos + 1, i))
                    sur2 = sur1
                    ver2 = Val(Mid(reference, i + 1))
                End If

                ' A zero from a missing part, as in "2:5-", drops to the single-verse query below
                ' if sur1 and ver1 are still set.
                If sur1 <> 0 And sur2 <> 0 And ver1 <> 0 And ver2 <> 0 Then
                    ' sura*1000+verse orders verses across suras, so 2:5-3:4 selects keys 2005 to
                    ' 3004. This holds only while verse numbers stay below 1000.
                    sqlRecset.Open("Select Sura,Verse,Words from AEVQSch where ((sura*1000)+verse) >= " & (sur1 * 1000) + ver1 & " and ((sura*1000)+verse) <= " & (sur2 * 1000) + ver2 & " order by sura, verse", sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    Do Until sqlRecset.EOF
                        temp_rtf = temp_rtf & sqlRecset.Fields("Words").Value
                        temp_rtf = temp_rtf & vbCrLf

                        sqlRecset.MoveNext()
                    Loop
                    sqlRecset.Close()
                ElseIf sur1 <> 0 And ver1 <> 0 Then
                    sqlRecset.Open("Select Sura,Verse,Words from AEVQSch where sura = " & sur1 & " and verse = " & ver1 & " order by sura, verse", sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not sqlRecset.EOF Then temp_rtf = sqlRecset.Fields("Words").Value
                    sqlRecset.Close()
                End If
            ElseIf InStr(reference, ",") <> 0 Then
                temp_pos = InStr(reference, ":")
                sur1 = Val(Mid(reference, 1, temp_pos))
                ' A comma after the last verse, as in "2:1,3,", is dropped.
                verseList = Trim(Mid(reference, temp_pos + 1)).Trim(","c)

                ' The list is pasted straight into the IN clause, so only digits, spaces and
                ' commas get through to the query.
                If sur1 <> 0 And verseList <> "" And Regex.IsMatch(verseList, "^[\d\s,]+$") Then
                    sqlRecset.Open("Select Sura,Verse,Words from AEVQSch where sura = " & sur1 & " and verse in (" & verseList & ") order by sura, verse", sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    Do Until sqlRecset.EOF
                        temp_rtf = temp_rtf & sqlRecset.Fields("Words").Value
                        temp_rtf = temp_rtf & vbCrLf

                        sqlRecset.MoveNext()
                    Loop
                    sqlRecset.Close()
                End If
            Else
                ' Plain "sura:verse" form.
                sur1 = Val(Mid(reference, 1, InStr(reference, ":")))
                ver1 = Val(Mid(reference, InStr(reference, ":") + 1))

                If sur1 <> 0 And ver1 <> 0 Then
                    sqlRecset.Open("Select Sura,Verse,Words from AEVQSch where sura = " & sur1 & " and verse = " & ver1 & " order by sura, verse", sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not sqlRecset.EOF Then temp_rtf = sqlRecset.Fields("Words").Value
                    sqlRecset.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the text between the separators (space, CR, LF, ";" or ".") around the point. For
    ''' "see 2:5 here" with the mouse on "5", the scans give StartChar=4 and EndChar=9, and
    ''' Mid(Text,4,5) trimmed is "2:5". It returns Nothing when the backward scan reaches the first
    ''' character, so a word at the very start of the text yields no tip.
    ''' </summary>
    Function GetWordUnderMouse(ByRef Rtf As RichTextBox, ByVal X As Integer, ByVal Y As Integer) As String
        On Error Resume Next
        Dim Pt As Point : Pt.X = X : Pt.Y = Y
        Dim Text As String, ThisChar As String
        Dim CharIndex As Integer, StrLen As Integer, i As Integer, EndChar As Integer, StartChar As Integer

        GetWordUnderMouse = Nothing

        With Rtf
            StrLen = Len(.Text)
            Text = .Text
            ' The index is zero-based and Mid is one-based, hence the 1 added.
            CharIndex = Rtf.GetCharIndexFromPosition(Pt) + 1
            If CharIndex > 0 Then
                For i = CharIndex To 1 Step -1
                    ThisChar = Mid(Text, i, 1)
                    If ThisChar = " " Or ThisChar = vbCr Or i = 1 Or ThisChar = vbLf Or ThisChar = ";" Or ThisChar = "." Then
                        If i = 1 Then Exit Function
                        ' After vbCr the word starts two characters on, past the CR LF pair, and after a
                        ' lone line feed one on; other separators stay in and are trimmed or stripped
                        ' by the caller.
                        If ThisChar = vbCr Then StartChar = i + 2 Else If ThisChar = vbLf Then StartChar = i + 1 Else StartChar = i
                        Exit For
                    End If
                Next

                ' The loop stops at the next separator or at the last character. EndChar is one
                ' past it, so the separator is taken along and trimmed or stripped later.
                For i = CharIndex To StrLen
                    If Mid(Text, i, 1) = " " Or Mid(Text, i, 1) = vbCr Or i = StrLen Or Mid(Text, i, 1) = vbLf Or Mid(Text, i, 1) = ";" Or Mid(Text, i, 1) = "." Then
                        EndChar = i + 1
                        Exit For
                    End If
                Next

                ' If CharIndex is past the end, the loop never runs and EndChar stays 0, so "" is
                ' returned.
                If EndChar >= StartChar Then
                    GetWordUnderMouse = Trim(Mid(Text, StartChar, EndChar - StartChar))
                Else
                    GetWordUnderMouse = ""
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Finds the space-delimited word ending at or around the caret and looks up completions for
    ''' it.
    ''' </summary>
    Sub QSuraChanged()
        Dim j, i As Integer
        LstSuggest.Visible = False

        ' SelectionStart is zero-based, so used as a one-based Mid index it names the character
        ' just before the caret.
        j = txtSuraBox.SelectionStart

        ' At the start of the box the list is emptied only when the box is empty. Otherwise
        ' SearchStr and the hidden list keep their old contents.
        If j = 0 Then
            If txtSuraBox.Text = "" Then
                SearchStr = ""
                j = 0 : i = 0
                LstSuggest.Items.Clear()
            End If
            Exit Sub
        End If

        ' Walks back to a space or to position 1. For "al ba" with the caret at the end: j goes 5,
        ' 4, 3 (the space), i scans to 6, and SearchStr = Trim(" ba") = "ba".
        Do While j > 1
            If Mid(txtSuraBox.Text, j, 1) = " " Then
                GoTo stop_at_first_space
            Else
                j = j - 1
            End If
        Loop

stop_at_first_space:
        i = j + 1

        Do While i <= Len(txtSuraBox.Text)
            If Mid(txtSuraBox.Text, i, 1) = " " Then Exit Do
            i = i + 1
        Loop

        If j > 0 And (i - j) > 0 Then
            SearchStr = Trim(Mid(txtSuraBox.Text, j, i - j))
        End If

        If SearchStr = "" Then
            LstSuggest.Items.Clear()
        Else
            doLookup(SearchStr)
        End If

        If LstSuggest.Items.Count > 0 Then
            LstSuggest.Visible = True
            LstSuggest.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Copies every LstQWords entry that begins with input, ignoring case, into LstSuggest.
    ''' </summary>
    Sub doLookup(ByVal input As String)
        LstSuggest.Items.Clear()

        Dim itemIndex, lastIndex As Integer
        Dim entry As String

        ' Item 0 is tested on the first pass, because FindString searches only after the index
        ' given. lastIndex starts at 0, so if only item 0 matches, the wrap back to 0 ends the
        ' loop.
        itemIndex = 0
        Do While itemIndex < LstQWords.Items.Count
            entry = LstQWords.Items.Item(itemIndex)
            If entry.StartsWith(input, System.StringComparison.CurrentCultureIgnoreCase) Then LstSuggest.Items.Add(entry)
            ' FindString searches after itemIndex and wraps to the top, so the loop ends once the
            ' returned index stops growing (wrap-around, or -1 for no match).
            itemIndex = LstQWords.FindString(input, itemIndex)

            If itemIndex > lastIndex Then
                lastIndex = itemIndex
            Else
                Exit Do
            End If
        Loop
    End Sub

    Private Sub LstSuggest_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSuggest.LostFocus
        ' Keeps the list open while focus has moved to the sura box it serves.
        If Not txtSuraBox.ContainsFocus Then LstSuggest.Visible = False
    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        If LstSuggest.Visible = True Then LstSuggest.Visible = False
    End Sub

    ''' <summary>
    ''' Only the direct children of these four containers are hooked; controls nested deeper do not
    ''' close the list.
    ''' </summary>
    Private Sub AddGenericEventHandler()

        ' Attach GenericClickHandler to the Click event of the controls, except the suggestion list and the sura box
        For Each c As Control In Me.tbMain.Controls
            If c.Name <> "LstSuggest" And c.Name <> "txtSuraBox" Then
                AddHandler c.Click, AddressOf GenericClickHandler
            End If
        Next

        For Each c As Control In Me.TabPage4.Controls
            If c.Name <> "LstSuggest" And c.Name <> "txtSuraBox" Then
                AddHandler c.Click, AddressOf GenericClickHandler
            End If
        Next

        For Each c As Control In Me.GroupBox1.Controls
            If c.Name <> "LstSuggest" And c.Name <> "txtSuraBox" Then
                AddHandler c.Click, AddressOf GenericClickHandler
            End If
        Next

        For Each c As Control In Me.GroupBox2.Controls
            If c.Name <> "LstSuggest" And c.Name <> "txtSuraBox" Then
                AddHandler c.Click, AddressOf GenericClickHandler
            End If
        Next

    End Sub

    ''' <summary>
    ''' Also handles clicks on the form itself.
    ''' </summary>
    Sub GenericClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        If LstSuggest.Visible = True Then LstSuggest.Visible = False
    End Sub

    Private Sub LstSuggest_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSuggest.SelectedValueChanged
        ' Clearing or refilling the list raises this too, with no item chosen.
        If LstSuggest.SelectedItem Is Nothing Then Exit Sub
        ' Replaces the last Len(SearchStr) characters, so the typed word is taken to be at the end
        ' of the box. "al ba" with "baqara (around 3 occurrence)" chosen gives "al baqara".
        txtSuraBox.Text = Mid(txtSuraBox.Text, 1, Len(txtSuraBox.Text) - Len(SearchStr)) & Regex.Replace(LstSuggest.SelectedItem, " \(around .* occurrence\)", "")
        LstSuggest.Visible = False
        txtSuraBox.Focus()
        txtSuraBox.SelectionStart = txtSuraBox.Text.Length
    End Sub

    Private Sub txtAppSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAppSearch.TextChanged
        Dim al As Integer
        ' Strips the occurrence suffix that a pasted suggestion brings along. The new text no
        ' longer holds "(around ", so the change event this raises does nothing more.
        al = InStr(txtAppSearch.Text, "(around ")
        If al > 0 Then
            txtAppSearch.Text = Regex.Replace(txtAppSearch.Text, " \(around .* occurrence\)", "")
            txtAppSearch.SelectionStart = 0
        End If
    End Sub

    ''' <summary>
    ''' Shared by three rich text boxes. psTip keeps the last reference so the query runs only when
    ''' the reference under the mouse changes.
    ''' </summary>
    Private Sub rtfIndex_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtfIndex.MouseMove, RTFbox.MouseMove, rtfProclamation.MouseMove
        sTip = GetWordUnderMouse(sender, e.X, e.Y)

        If sTip <> "" Then
            ' Tips of one character, or with a line feed anywhere but at the end, clear the
            ' tooltip.
            If InStr(Mid(sTip, 1, Len(sTip) - 1), vbLf) = 0 And Len(sTip) > 1 And sTip <> Nothing Then
                sTip = Replace(sTip, vbLf, "")
                ' Keeps only digits and ":", ",", "-" and "^"; the later carets in the class are
                ' literal. "(2:5)." becomes "2:5".
                sTip = Regex.Replace(sTip, "([^\d^:^,^-]*)", "")
                If psTip <> sTip And InStr(sTip, ":") > 0 Then
                    seperatevals(sTip)
                    ToolTip1.SetToolTip(sender, "Quran: " & vbCrLf & temp_rtf)
                End If
            Else
                ToolTip1.SetToolTip(sender, "")
            End If
        Else
            ToolTip1.SetToolTip(sender, "")
        End If
        psTip = sTip
    End Sub

    Private Sub rtfIndex_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfIndex.TextChanged
    End Sub

    Private Sub btnVoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoice.Click
        If voice_enable = False Then Exit Sub

        ' In the speech API, flag 2 purges queued speech and stops what is playing and flag 1
        ' speaks asynchronously. This stops speech on both branches.
        SAPI.Speak(".", 2)

        If btnVoice.Text = "Auto Read Verse" Then
            ' read_option 2 tells RTFspeak to read each newly shown verse.
            read_option = 2
            btnVoice.Text = "Stop Reading"

            ' Turns line breaks and closing brackets into sentence ends so the engine pauses
            ' there, and pads colons so references are read as separate numbers.
            speaktext = Replace(Replace(Replace(Replace(RTFbox.Text, "*", " "), ":", " : "), vbLf, ". "), "]", "]. ")
            SAPI.Speak(speaktext, 1)
        Else
            read_option = 0
            btnVoice.Text = "Auto Read Verse"
        End If

    End Sub

    Sub initVoice()
        ' A missing speech engine does not raise here; voice_enable then gates btnVoice_Click and
        ' RTFspeak.
        On Error Resume Next
        SAPI = CreateObject("SAPI.spvoice")
        If SAPI IsNot Nothing Then voice_enable = True Else voice_enable = False
    End Sub

    Private Sub RTFbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTFbox.TextChanged

    End Sub

    ''' <summary>
    ''' With read_option 2 it stops current speech and reads RTFbox again. With 1 it only stops
    ''' speech and resets the option to 0.
    ''' </summary>
    Sub RTFspeak()
        If voice_enable = True And (read_option = 2 Or read_option = 1) Then
            SAPI.Speak(".", 2)

            If read_option = 2 Then

                speaktext = Replace(Replace(Replace(Replace(RTFbox.Text, "*", " "), ":", " : "), vbLf, ". "), "]", "]. ")
                SAPI.Speak(speaktext, 1)

            End If

            If read_option = 1 Then
                read_option = 0
            End If

        End If

    End Sub

    Private Sub cmbHColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' When the selected node looks like a reference or a sura, it is passed as the location
        ' and the notes form's Button2_Click runs with it.
        frmMyNotes.Show()

        If sideview.SelectedNode IsNot Nothing AndAlso (InStr(sideview.SelectedNode.Text, ":") > 0 Or InStr(sideview.SelectedNode.Text, "Sura") > 0) Then
            frmMyNotes.txtLocation.Text = sideview.SelectedNode.Text
            frmMyNotes.Button2_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected tab's page from Files the first time it is shown.
    ''' </summary>
    Private Sub tbMain_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tbMain.Selected
        ' An empty box or a null Url marks a page not yet loaded, so each file is read only once;
        ' the search controls appear only after the load.
        If e.TabPage Is TabPage2 And rtfGlossary.Text = "" Then
            rtfGlossary.LoadFile(Application.StartupPath & "\Files\Glossary.rtf")
            txtGlosSearch.Visible = True
            btnGlosSearch.Visible = True
        ElseIf e.TabPage Is TabPage6 And rtfIndex.Text = "" Then
            rtfIndex.LoadFile(Application.StartupPath & "\Files\Index.rtf")
            txtIndexSearch.Visible = True
            Button7.Visible = True
        ElseIf e.TabPage Is TabPage3 And wbIntroduction.Url Is Nothing Then
            wbIntroduction.Navigate(Application.StartupPath & "\Files\Introduction.htm")
        ElseIf e.TabPage Is TabPage9 And wbTutorial.Url Is Nothing Then
            wbTutorial.Navigate(Application.StartupPath & "\Files\Tutorial.htm")
        End If
    End Sub

    ''' <summary>
    ''' Shows Proclamation page proclamation_page + 1; the buttons stop at the first and the last page.
    ''' </summary>
    Sub ShowProclamation()
        ' proclamation_page is zero-based and the files are numbered from 1: page 0 loads 1.rtf
        ' and enables Next only if 2.rtf exists.
        rtfProclamation.LoadFile(Application.StartupPath & "\Files\Proclamation\" & proclamation_page + 1 & ".rtf")
        btnPPre.Enabled = proclamation_page > 0
        btnPNext.Enabled = IO.File.Exists(Application.StartupPath & "\Files\Proclamation\" & proclamation_page + 2 & ".rtf")
    End Sub

    Private Sub btnPPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPre.Click
        proclamation_page = proclamation_page - 1
        ShowProclamation()
    End Sub

    Private Sub btnPNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPNext.Click
        proclamation_page = proclamation_page + 1
        ShowProclamation()
    End Sub

    ''' <summary>
    ''' Holds "boxname:text" for the last search, so a change of box or word resets start.
    ''' </summary>
    Private lastFind As String

    ''' <summary>
    ''' Finds the next match after start, selects it and scrolls to it; with none, says so and
    ''' starts again from the top. Another word or box starts from the top; an empty word finds
    ''' nothing.
    ''' </summary>
    Sub FindNext(ByVal box As RichTextBox, ByVal text As String)
        If text = "" Then Exit Sub
        ' start is also reset when it lies past the end of the text.
        If start >= box.TextLength Or lastFind <> box.Name & ":" & text Then start = 0
        lastFind = box.Name & ":" & text
        ' Without MatchCase the search ignores case.
        indexOfSearchText = box.Find(text, start, RichTextBoxFinds.None)
        If indexOfSearchText >= 0 Then
            box.Select(indexOfSearchText, Len(text))
            box.Focus()
            box.ScrollToCaret()
            ' Continues after this match. With matches of length 3 at 10 and 40, clicks select 10,
            ' then 40; the third finds none, reports it and restarts at 0.
            start = indexOfSearchText + Len(text)
        Else
            start = 0
            MsgBox(text & " not found", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnGlosSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGlosSearch.Click
        FindNext(rtfGlossary, txtGlosSearch.Text)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        FindNext(rtfIndex, txtIndexSearch.Text)
    End Sub

    ''' <summary>
    ''' Ctrl+F asks the browser control for its own Find dialog.
    ''' </summary>
    Private Sub btnIntroFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntroFind.Click, btnAppFind.Click
        If sender Is btnIntroFind Then wbIntroduction.Focus() Else wbApp.Focus()
        SendKeys.Send("^f")
    End Sub

    Private Sub cmbApp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbApp.SelectedIndexChanged
        ' The first two characters of the chosen item name the page file, for example "05" loads
        ' 05.htm.
        wbApp.Navigate(Application.StartupPath & "\Files\Appendices\" & Mid(cmbApp.Text, 1, 2) & ".htm")
    End Sub

    ''' <summary>
    ''' Lists the appendices whose page text holds the search text, special characters ignored.
    ''' </summary>
    Private Sub btnAppSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppSearch.Click
        ' The same filter is applied to the page text below, so both sides compare as letters,
        ' digits and spaces only.
        AppSearchText = Regex.Replace(txtAppSearch.Text, "[^A-Za-z0-9 ]", "")
        AppSideView.Nodes.Clear()
        For Each app As String In cmbApp.Items
            Dim page As String = IO.File.ReadAllText(Application.StartupPath & "\Files\Appendices\" & Mid(app, 1, 2) & ".htm")
            ' Tags become spaces and entities are decoded before filtering, and CompareMethod.Text
            ' ignores case. A blank search lists nothing, while every file is still read.
            If Trim(AppSearchText) <> "" And InStr(Regex.Replace(Net.WebUtility.HtmlDecode(Regex.Replace(page, "<[^>]*>", " ")), "[^A-Za-z0-9 ]", ""), AppSearchText, CompareMethod.Text) > 0 Then
                AppSideView.Nodes.Add(app)
            End If
        Next
    End Sub

    Private Sub AppSideView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles AppSideView.AfterSelect
        ' Node text equals a combo item, so setting the index raises cmbApp_SelectedIndexChanged,
        ' which navigates to that page.
        cmbApp.SelectedIndex = cmbApp.Items.IndexOf(e.Node.Text)
    End Sub

    Private Sub TabPage7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNoOfVerses_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNoOfVerses.LostFocus
        ' Val gives 0 for non-numeric text, so "abc" is rejected like "0"; focus goes back to the
        ' box until a number is entered.
        If Trim(txtNoOfVerses.Text) = "" Or Trim(Val(txtNoOfVerses.Text)) = "0" Then
            MsgBox("Please enter valid number in the No. of Verses box", MsgBoxStyle.Information)
            txtNoOfVerses.Focus()
        End If
    End Sub

    Private Sub txtInterBLines_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterBLines.LostFocus
        ' Same check as txtNoOfVerses, for the blank-line count.
        If Trim(txtInterBLines.Text) = "" Or Trim(Val(txtInterBLines.Text)) = "0" Then
            MsgBox("Please enter valid number in the No. of Blank Lines between Verses box", MsgBoxStyle.Information)
            txtInterBLines.Focus()
        End If
    End Sub
End Class
