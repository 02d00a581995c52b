' Keeps the form's display settings in the per-user Visual Basic settings store under
' Application.ProductName and shows them in the settings controls, and adds some tools to the same
' form: a digit-by-digit divisibility checker for long numbers that are typed in or loaded from
' files, concordance page navigation, and word lists filled from the database. Settings go from
' the controls to the store on apply and from the store to the controls on load, with
' ApplySettings run after either. A flag key decides whether the defaults must be written before
' anything is read.
Option Strict Off
Imports ADODB
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the starting value for every key that LoadSettings reads and also sets the SApply4.1
    ''' flag to "Yes", so LoadSettings will not call this again on the next start.
    ''' </summary>
    Sub RestoreDefault()
        ' Stored as a signed ARGB integer so Color.FromArgb in LoadSettings can rebuild the
        ' colour.
        SaveSetting(Application.ProductName, "Settings", "AppBackground", -2364694)
        SaveSetting(Application.ProductName, "Settings", "FontName", "Arial")
        SaveSetting(Application.ProductName, "Settings", "VerseSize", 13)
        SaveSetting(Application.ProductName, "Settings", "FNSize", 11)
        SaveSetting(Application.ProductName, "Settings", "NotesSize", 11)
        SaveSetting(Application.ProductName, "Settings", "HighlightColor", "Yellow")
        SaveSetting(Application.ProductName, "Settings", "NoOfVerses", 1)
        SaveSetting(Application.ProductName, "Settings", "InterBLines", 2)
        SaveSetting(Application.ProductName, "Settings", "IntraBLines", 1)
        SaveSetting(Application.ProductName, "Settings", "ToggleFN", False)
        SaveSetting(Application.ProductName, "Settings", "Subtitle1Line", False)
        SaveSetting(Application.ProductName, "Settings", "SApply4.1", "Yes")
    End Sub

    ''' <summary>
    ''' Shows the saved settings in their controls and applies them; a first start writes the
    ''' defaults first.
    ''' </summary>
    Sub LoadSettings()
        ' GetSetting returns the given default "" when the flag key is missing, so a fresh store
        ' gets the defaults first. The reads below pass no default and rely on this step having
        ' filled every key.
        If GetSetting(Application.ProductName, "Settings", "SApply4.1", "") <> "Yes" Then RestoreDefault()
        ' With Option Strict Off, the stored string is converted to an Integer implicitly for
        ' FromArgb.
        imgColor.BackColor = Color.FromArgb(GetSetting(Application.ProductName, "Settings", "AppBackground"))
        cmbFontName.Text = GetSetting(Application.ProductName, "Settings", "FontName")
        txtVerseSize.Text = GetSetting(Application.ProductName, "Settings", "VerseSize")
        txtFNSize.Text = GetSetting(Application.ProductName, "Settings", "FNSize")
        txtNotesSize.Text = GetSetting(Application.ProductName, "Settings", "NotesSize")
        cmbHColor.Text = GetSetting(Application.ProductName, "Settings", "HighlightColor")
        txtNoOfVerses.Text = GetSetting(Application.ProductName, "Settings", "NoOfVerses")
        txtInterBLines.Text = GetSetting(Application.ProductName, "Settings", "InterBLines")
        txtIntraBLines.Text = GetSetting(Application.ProductName, "Settings", "IntraBLines")
        ' SaveSetting stores Booleans as "True" or "False", and these convert back implicitly when
        ' assigned to Checked.
        ToggleFN.Checked = GetSetting(Application.ProductName, "Settings", "ToggleFN")
        Subtitle1Line.Checked = GetSetting(Application.ProductName, "Settings", "Subtitle1Line")
        ApplySettings()
    End Sub

    ''' <summary>
    ''' Copies the control values into the store under the same keys LoadSettings reads, then
    ''' applies them. The size and count boxes are saved as typed, without a numeric check.
    ''' </summary>
    Private Sub cmdSApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSApply.Click
        SaveSetting(Application.ProductName, "Settings", "AppBackground", imgColor.BackColor.ToArgb())
        SaveSetting(Application.ProductName, "Settings", "FontName", cmbFontName.Text)
        SaveSetting(Application.ProductName, "Settings", "VerseSize", txtVerseSize.Text)
        SaveSetting(Application.ProductName, "Settings", "FNSize", txtFNSize.Text)
        SaveSetting(Application.ProductName, "Settings", "NotesSize", txtNotesSize.Text)
        SaveSetting(Application.ProductName, "Settings", "HighlightColor", cmbHColor.Text)
        SaveSetting(Application.ProductName, "Settings", "NoOfVerses", txtNoOfVerses.Text)
        SaveSetting(Application.ProductName, "Settings", "InterBLines", txtInterBLines.Text)
        SaveSetting(Application.ProductName, "Settings", "IntraBLines", txtIntraBLines.Text)
        SaveSetting(Application.ProductName, "Settings", "ToggleFN", ToggleFN.Checked)
        SaveSetting(Application.ProductName, "Settings", "Subtitle1Line", Subtitle1Line.Checked)
        ' ApplySettings here only runs setColor, so the background colour is the only saved value
        ' this code pushes onto the form.
        ApplySettings()
    End Sub

    ''' <summary>
    ''' Only changes the preview swatch; nothing is stored until cmdSApply is clicked.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If dlgColor.ShowDialog() = DialogResult.OK Then imgColor.BackColor = dlgColor.Color
    End Sub

    ''' <summary>
    ''' imgColor is the single source of the colour: the form, the ten tab pages and three rich text
    ''' boxes all copy its BackColor, so it must hold the loaded value before this runs.
    ''' </summary>
    Sub setColor()
        Me.BackColor = imgColor.BackColor
        TabPage1.BackColor = imgColor.BackColor
        TabPage2.BackColor = imgColor.BackColor
        TabPage3.BackColor = imgColor.BackColor
        TabPage4.BackColor = imgColor.BackColor
        TabPage5.BackColor = imgColor.BackColor
        TabPage6.BackColor = imgColor.BackColor
        TabPage7.BackColor = imgColor.BackColor
        TabPage8.BackColor = imgColor.BackColor
        TabPage9.BackColor = imgColor.BackColor
        TabPage10.BackColor = imgColor.BackColor
        rtfProclamation.BackColor = imgColor.BackColor
        rtfGlossary.BackColor = imgColor.BackColor
        rtfIndex.BackColor = imgColor.BackColor
    End Sub
    Sub ApplySettings()
        setColor()
    End Sub

    Private Sub wbConcord_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
    End Sub

    Private Sub cmbConcordance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbConcordance.SelectedIndexChanged
        ' Only the first three entries open a page, and the item text becomes the file name, so an
        ' item "X" loads Files\Concordance\X.htm under the startup folder.
        If cmbConcordance.SelectedIndex >= 0 And cmbConcordance.SelectedIndex < 3 Then
            wbConcord.Navigate(Application.StartupPath & "\Files\Concordance\" & cmbConcordance.Text & ".htm")
            wbConcord.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Writes the defaults and then reloads them, so the controls show the defaults and the colour
    ''' is reapplied at once.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RestoreDefault()
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Adds the bare names of the files in directory that match the wildcard fileType to lstNumDiv.
    ''' The list is not cleared first, so repeated calls append.
    ''' </summary>
    Sub ListDir(ByVal directory As String, ByVal fileType As String)
        Dim Files() As FileInfo
        Dim folder As New DirectoryInfo(directory)
        Files = folder.GetFiles(fileType)
        'Now list the Filenames to listbox
        For Each info As FileInfo In Files
            Me.lstNumDiv.Items.Add(info.Name)
        Next
    End Sub

    Private Sub lstNumDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNumDiv.SelectedIndexChanged
        ' The selected item is a bare file name from ListDir, joined to the Files\Numbers folder
        ' and read into rtfNum as plain text.
        rtfNum.LoadFile(Application.StartupPath & "\Files\Numbers\" & lstNumDiv.SelectedItem, RichTextBoxStreamType.PlainText)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Files\Numbers.htm")
    End Sub

    ''' <summary>
    ''' Tests whether the number in rtfNum divides by 19 using long division one digit at a time, so
    ''' numbers thousands of digits long never have to fit in a numeric type. rtfRes1 gets the
    ''' verdict and the quotient, and rtfRes2 says whether the digit count is itself a multiple of
    ''' 19.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim K1, K2 As Object
        Dim NumDiv As New RichTextBox
        rtfRes1.Clear()
        rtfRes2.Clear()
        Dim I, J As String
        Dim K, N, N1 As Object
        Dim Repeat As Integer
        If rtfNum.Text = "" Then Exit Sub
        Repeat = MsgBoxResult.Yes
        ' Repeat starts at Yes, so short inputs go ahead without asking.
        If Len(rtfNum.Text) > 1000 Then Repeat = MsgBox("Since the Number of Digits is in Thousands, it may take a while to divide. Do you wish to continue?", MsgBoxStyle.YesNo)
        If Repeat <> MsgBoxResult.Yes Then Exit Sub
        ' A hidden RichTextBox holds the working copy, so rtfNum keeps what the user entered.
        NumDiv.Text = rtfNum.Text
        NumDiv.Text = Replace(NumDiv.Text, vbTab, "")
        NumDiv.Text = Replace(NumDiv.Text, vbCrLf, "")

        ' Each non-numeric character is overwritten with a space in place, which keeps the
        ' positions stable during the loop; all the spaces are removed right after.
        For N1 = 1 To Len(NumDiv.Text)
            If IsNumeric(Mid(NumDiv.Text, N1, 1)) Then
            Else
                NumDiv.SelectionStart = N1 - 1
                NumDiv.SelectionLength = 1
                NumDiv.SelectedText = " "
            End If
        Next

        NumDiv.Text = Replace(NumDiv.Text, " ", "")
        K1 = 0
        K2 = 0
        I = ""
        J = ""
        K = 0
        N = 0
        N1 = 0
        rtfRes1.Text = ""
        ' A one-digit number is its own remainder, and the quotient string J stays empty.
        If Len(NumDiv.Text) = 1 Then
            K = 0
            N = Val(NumDiv.Text)
        Else

            ' K1 carries the running remainder, starting with the first digit.
            N1 = N1 + 1 : K1 = Val(Mid(NumDiv.Text, N1, 1))
            Do While N1 < Len(NumDiv.Text)
                N1 = N1 + 1
                K2 = Val(Mid(NumDiv.Text, N1, 1))
                ' Joining the remainder's text to the next digit equals remainder times 10 plus
                ' that digit, so remainder 12 and digit 3 give "123".
                I = K1.ToString & K2.ToString
                K = Val(I) / 19
                ' The fractional part times 19 recovers the whole remainder, and rounding absorbs
                ' floating-point error: 123/19 is 6.47…, and 0.47…×19 rounds to 9.
                N = Math.Round((K - Int(K)) * 19)
                K = Int(K)
                ' For 123, the first step "12" gives quotient digit 0 with remainder 12, and the
                ' second step "123" gives 6 with remainder 9, so J is "06" and N is 9.
                J = J & K.ToString
                K1 = N
            Loop
        End If
        ' Drops one leading zero from the quotient, turning "06" into "6".
        If Mid(J, 1, 1) = "0" Then J = Mid(J, 2, Len(J))
        If N = 0 Then
            rtfRes1.Text = "This number IS a multiple of 19 " & vbCrLf & "(19 x " & J & ")"
        Else : rtfRes1.Text = "This number is NOT a multiple of 19. The remainder comes to " & Math.Round(N, 0)
        End If
        ' The digit count is tested apart from the value, after the non-digits are gone.
        If Len(NumDiv.Text) Mod 19 = 0 Then
            rtfRes2.Text = "The no. of digits is " & Len(NumDiv.Text) & " which is a multiple of 19 (19 x " & Len(NumDiv.Text) / 19 & ")"
        Else : rtfRes2.Text = "The no. of digits is " & Len(NumDiv.Text) & " - NOT a multiple of 19."
        End If
    End Sub

    Private Sub btnClearNumDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearNumDiv.Click
        clearNumDiv()
    End Sub
    Sub clearNumDiv()
        rtfNum.Clear()
        rtfRes1.Clear()
        rtfRes2.Clear()
    End Sub

    ''' <summary>
    ''' Same long division as the fixed-19 check, but with a divisor the user enters. Non-digits are
    ''' stripped with a regular expression, and the quotient keeps any leading zero.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next
        Dim K1, K2 As Object
        Dim NumDiv As New RichTextBox
        rtfRes1.Clear()
        rtfRes2.Clear()
        Dim I, J As Object
        Dim K, N, N1 As Object
        Dim Divisor, Repeat As Integer
        ' Under On Error Resume Next, a blank or non-numeric answer fails the conversion to
        ' Integer and leaves Divisor at 0, so the next check falls back to 19.
        Divisor = InputBox("Enter the divisor: ", "Divisor", 19)
        If Divisor = 0 Then
            MsgBox("Nothing entered. So assuming the divisor as 19."): Divisor = 19
        End If
        If rtfNum.Text = "" Or Trim(Conversion.Str(Divisor)) = "" Or Trim(Conversion.Str(Divisor)) = "0" Then
            MsgBox("Please enter a valid number", MsgBoxStyle.Information)
            Exit Sub
        End If
        Repeat = MsgBoxResult.Yes
        If Len(rtfNum.Text) > 1000 Then Repeat = MsgBox("Since the Number of Digits is in Thousands, it may take a while to divide. Do you wish to continue?", MsgBoxStyle.YesNo)
        If Repeat <> MsgBoxResult.Yes Then Exit Sub
        NumDiv.Text = rtfNum.Text
        NumDiv.Text = Replace(NumDiv.Text, vbTab, "")
        NumDiv.Text = Replace(NumDiv.Text, vbCrLf, "")
        NumDiv.Text = System.Text.RegularExpressions.Regex.Replace(NumDiv.Text, "[^0-9]", "")
        K1 = 0
        K2 = 0
        I = ""
        J = ""
        K = 0
        N = 0
        N1 = 0
        rtfRes1.Text = ""
        If Len(NumDiv.Text) = 1 Then
            K = 0
            N = Val(NumDiv.Text)
        Else

            ' Same digit-by-digit division as the fixed-19 check, on the digits alone.
            N1 = N1 + 1 : K1 = Val(Mid(NumDiv.Text, N1, 1))
            Do While N1 < Len(NumDiv.Text)
                N1 = N1 + 1
                K2 = Val(Mid(NumDiv.Text, N1, 1))
                I = K1.ToString & K2.ToString
                K = Val(I) / Divisor
                N = Math.Round((K - Int(K)) * Divisor)
                K = Int(K)
                J = J & K.ToString
                K1 = N
            Loop
        End If
        If N = 0 Then
            rtfRes1.Text = "This number IS A multiple of " & Divisor & vbCrLf & "(" & Divisor & " x " & J & ")"
        Else : rtfRes1.Text = "This number is NOT A multiple of " & Divisor & ". The remainder comes to " & Math.Round(N, 0)
        End If
        ' The digit-count test uses the same user divisor.
        If Len(NumDiv.Text) Mod Divisor = 0 Then
            rtfRes2.Text = "The no. of digits is " & Len(NumDiv.Text) & " which is a multiple of " & Divisor & " (" & Divisor & " x " & Len(NumDiv.Text) / Divisor & ")"
        Else : rtfRes2.Text = "The no. of digits is " & Len(NumDiv.Text) & " - NOT a multiple of " & Divisor & "."
        End If

    End Sub

    ''' <summary>
    ''' Setting txtSuraBox.Text raises its TextChanged handler, which runs QSuraChanged before
    ''' btnGo_Click is called with this sender and these event arguments.
    ''' </summary>
    Private Sub SearchSelectedWordPhraseInQuranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchSelectedWordPhraseInQuranToolStripMenuItem.Click
        txtSuraBox.Text = Trim$(RTFbox.SelectedText)
        Call btnGo_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Loads every row of AppDistinctWords, in word order, into an autocomplete list for
    ''' txtAppSearch, each entry being the word followed by "(around N occurrence)".
    ''' </summary>
    Private Sub FillSearchResult()
        Dim MyCollection As New AutoCompleteStringCollection()

        sqlStr = "select Words, Cnt from AppDistinctWords order by Words"
        sqlRecset.Open(sqlStr, sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        ' A static cursor gives a usable RecordCount, so the loop runs once per row, and MoveNext
        ' keeps the cursor in step with I.
        For I As Integer = 0 To sqlRecset.RecordCount - 1
            MyCollection.Add(sqlRecset.Fields(0).Value & " (around " & sqlRecset.Fields(1).Value & " occurrence)")
            sqlRecset.MoveNext()
        Next

        ' sqlRecset is shared with AdvFillSearchResult, so it must be closed before the other query
        ' can open it.
        sqlRecset.Close()
        Me.txtAppSearch.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.txtAppSearch.AutoCompleteSource = AutoCompleteSource.CustomSource
        ' Suggest mode with a custom source shows matching entries in a drop-down without filling
        ' them into the box.
        Me.txtAppSearch.AutoCompleteCustomSource = MyCollection

    End Sub

    ''' <summary>
    ''' Fills LstQWords the same way from DistinctWords. Items are appended, so a second call lists
    ''' each word twice.
    ''' </summary>
    Public Sub AdvFillSearchResult()
        sqlStr = "select Words, Cnt from DistinctWords order by Words"
        sqlRecset.Open(sqlStr, sqlCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        For I As Integer = 0 To sqlRecset.RecordCount - 1
            LstQWords.Items.Add(sqlRecset.Fields(0).Value & " (around " & sqlRecset.Fields(1).Value & " occurrence)")
            sqlRecset.MoveNext()
        Next
        sqlRecset.Close()
    End Sub

    Private Sub txtSuraBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuraBox.TextChanged
        Call QSuraChanged()

    End Sub

    ''' <summary>
    ''' Counts exact matches of ch in value; an empty string gives 0.
    ''' </summary>
    Public Function CountCharacter(ByVal value As String, _
                            ByVal ch As Char) As Integer
        Dim cnt As Integer = 0
        For Each c As Char In value
            If c = ch Then
                cnt += 1
            End If
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Returns the run of text around iPos bounded by the characters in s_acSeparators, and iPos
    ''' must lie inside the text. The backward search includes iPos itself, and the start lands just
    ''' after the separator it finds, or at 0 when there is none. The forward search also starts at
    ''' iPos and falls back to the text length. If iPos sits on a separator, the end comes before
    ''' the start and "" is returned. For example, in "ab cd" with space as a separator and iPos 3,
    ''' the start is 3, the end is 5, and the result is "cd".
    ''' </summary>
    Public Function ExtractWord(ByVal sText As String, _
                         ByVal iPos As Integer)
        Dim iStart As Integer
        Dim iEnd As Integer

        iStart = sText.LastIndexOfAny( _
            s_acSeparators, iPos) + 1
        iEnd = sText.IndexOfAny( _
            s_acSeparators, iPos)
        If iEnd < 0 Then
            iEnd = sText.Length
        End If
        If iEnd < iStart Then Return ""
        Return sText.Substring( _
            iStart, iEnd - iStart)
    End Function        ' ExtractWord
End Class
