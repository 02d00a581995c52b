Imports System.Numerics
Imports QuranExplorer

''' <summary>Concordance, Number Division and Settings.</summary>
Public Class ExtrasSettingsTests

    ''' <summary>
    ''' Changing the combo box alone is expected to load the page, so no button is clicked; index 2
    ''' must map to this exact path, including its spelling.
    ''' </summary>
    <Test()>
    Public Sub ConcordanceOpensThePageNamedByTheEntry()
        Dim main As frmMain = OpenMain()
        BrowserSpy.Watch(main.wbConcord)
        ' The tab is selected before the index is set, so the page load is seen after the browser
        ' is on screen.
        main.tbMain.SelectedTab = main.TabPage10
        main.cmbConcordance.SelectedIndex = 2
        Equal("/Files/Concordance/Footnotes Condordance.htm", BrowserSpy.LastPage())
    End Sub

    ''' <summary>
    ''' Shared setup for the division tests: a fresh main window switched to the tab inside the
    ''' tools tab that holds the division controls.
    ''' </summary>
    Private Function NumberDivision() As frmMain
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage10
        main.tbTools.SelectedTab = main.TabPage12
        Return main
    End Function

    <Test()>
    Public Sub DivideANumberFileBy19()
        Dim main As frmMain = NumberDivision()
        ' The list is expected to show exactly three number files.
        Equal(3, main.lstNumDiv.Items.Count)
        ' Selecting an item loads that file's digits into rtfNum, as the next comparison checks
        ' against the file itself.
        main.lstNumDiv.SelectedItem = "Multiple of 19.txt"
        Dim digits As String = File.ReadAllText(Application.StartupPath & "/Files/Numbers/Multiple of 19.txt").Trim()
        Equal(digits, main.rtfNum.Text.Trim())
        main.Button13.PerformClick()
        ' The quotient comes from BigInteger because the 38-digit number is far beyond Long. The
        ' expected text must match exactly, including the space before the line break; carriage
        ' returns are removed so only the line feed counts.
        Equal("This number IS a multiple of 19 " & vbLf & "(19 x " & (BigInteger.Parse(digits) / 19).ToString() & ")", main.rtfRes1.Text.Replace(vbCr, ""))
        ' The digit count is tested for divisibility by 19 too: 38 digits gives 19 x 2.
        Equal("The no. of digits is 38 which is a multiple of 19 (19 x 2)", main.rtfRes2.Text)
        main.lstNumDiv.SelectedItem = "Not a multiple.txt"
        main.Button13.PerformClick()
        ' The remainder is computed from whatever the second file put in rtfNum, so the test does
        ' not depend on that file's digits.
        Equal("This number is NOT a multiple of 19. The remainder comes to " & (BigInteger.Parse(main.rtfNum.Text.Trim()) Mod 19).ToString(), main.rtfRes1.Text.Replace(vbCr, ""))
        main.btnClearNumDiv.PerformClick()
        ' Concatenating the three boxes checks in one comparison that the clear button emptied
        ' every one of them.
        Equal("", main.rtfNum.Text & main.rtfRes1.Text & main.rtfRes2.Text)
    End Sub

    <Test()>
    Public Sub DivideBy19CleansTheDigitsFirst()
        Dim main As frmMain = NumberDivision()
        ' A one-digit number: 7 is below 19, so the remainder is 7 itself and one digit is not a
        ' multiple of 19.
        main.rtfNum.Text = "7"
        main.Button13.PerformClick()
        Equal("This number is NOT a multiple of 19. The remainder comes to 7", main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 1 - NOT a multiple of 19.", main.rtfRes2.Text)
        ' The comma, tab, space and letter are expected to be dropped before dividing, leaving 380
        ' = 19 x 20; only the three digits are counted.
        main.rtfNum.Text = "3,8" & vbTab & "0 x"
        main.Button13.PerformClick()
        Equal("This number IS a multiple of 19 " & vbLf & "(19 x 20)", main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 3 - NOT a multiple of 19.", main.rtfRes2.Text)
        ' This 19-digit number is not a multiple of 19, yet its digit count is (19 x 1), so the
        ' two result boxes disagree on purpose.
        main.rtfNum.Text = "1234567890123456789"
        main.Button13.PerformClick()
        Equal("This number is NOT a multiple of 19. The remainder comes to " & (BigInteger.Parse("1234567890123456789") Mod 19).ToString(), main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 19 which is a multiple of 19 (19 x 1)", main.rtfRes2.Text)
    End Sub

    <Test()>
    Public Sub DivideByACustomNumber()
        Dim main As frmMain = NumberDivision()
        main.rtfNum.Text = "1234567"
        ' The answer is queued before the click because the divisor prompt is modal and is only
        ' answered by the Dialogs poll timer while the click waits.
        Dialogs.Answer("OK", "13")
        main.Button15.PerformClick()
        ' The wording differs from the fixed-19 button ("NOT A" here). 1234567 Mod 13 is 9, since
        ' 13 x 94966 = 1234558.
        Equal("This number is NOT A multiple of 13. The remainder comes to " & (1234567 Mod 13), main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 7 - NOT a multiple of 13.", main.rtfRes2.Text)
        ' rtfNum keeps 1234567, so only the divisor changes: 1234567 Mod 128 = 7.
        Dialogs.Answer("OK", "128")
        main.Button15.PerformClick()
        Equal("This number is NOT A multiple of 128. The remainder comes to " & (1234567 Mod 128), main.rtfRes1.Text.Replace(vbCr, ""))
        main.rtfNum.Text = "12345671234561"
        Dialogs.Answer("OK", "7")
        main.Button15.PerformClick()
        ' The L suffix keeps 12345671234561 in Long, because it overflows Integer. Divided by 7 it
        ' gives 1763667319223, and its 14 digits are 7 x 2.
        Equal("This number IS A multiple of 7" & vbLf & "(7 x " & (12345671234561L \ 7) & ")", main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 14 which is a multiple of 7 (7 x 2)", main.rtfRes2.Text)
        ' As with the fixed button, the separators are dropped: 380 / 19 = 20.
        main.rtfNum.Text = "3,8" & vbLf & "0"
        Dialogs.Answer("OK", "19")
        main.Button15.PerformClick()
        Equal("This number IS A multiple of 19" & vbLf & "(19 x 20)", main.rtfRes1.Text.Replace(vbCr, ""))
        Equal("The no. of digits is 3 - NOT a multiple of 19.", main.rtfRes2.Text)
        main.rtfNum.Text = "38"
        ' An empty answer makes the button fall back to 19 and say so in a message; 38 = 19 x 2.
        Dialogs.Answer("OK", "")
        main.Button15.PerformClick()
        Check(Dialogs.Seen.Last() = "Nothing entered. So assuming the divisor as 19.", "the default divisor said")
        Equal("This number IS A multiple of 19" & vbLf & "(19 x 2)", main.rtfRes1.Text.Replace(vbCr, ""))
    End Sub

    ''' <summary>There is no browser here: the file is asked of the system, which says it has no
    ''' program to open it.</summary>
    <Test()>
    Public Sub DetailsOfTheNumbersAsksForTheirPage()
        ' The page must exist, so the expected exception comes from having no program to open it,
        ' not from a missing file.
        Dim main As frmMain = NumberDivision()
        Check(File.Exists(Application.StartupPath & "/Files/Numbers.htm"), "the page exists")
        Try
            main.Button8.PerformClick()
            ' Reached only if the click returned normally. The plain Exception thrown here is not
            ' a Win32Exception, so it escapes the Catch and fails the test.
            Check(False, "no browser on this machine")
        Catch ex As ComponentModel.Win32Exception
        End Try
    End Sub

    <Test()>
    Public Sub SettingsApplyIsKeptAndResetRestoresTheDefaults()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage7
        main.txtNoOfVerses.Text = "3"
        main.txtVerseSize.Text = "15"
        main.cmbHColor.Text = "Aqua"
        ' The colour dialog starts on LightGreen and is answered with OK, so Button12 keeps that
        ' colour as the chosen one.
        main.dlgColor.Color = Color.LightGreen
        Dialogs.Answer("OK")
        main.Button12.PerformClick()
        Equal(Color.LightGreen.ToArgb(), main.imgColor.BackColor.ToArgb())
        ' The colour is applied to the form only on Apply; before Apply only the preview box
        ' changes.
        main.cmdSApply.PerformClick()
        Equal(Color.LightGreen.ToArgb(), main.BackColor.ToArgb())

        ' OpenMain drops the default instance, so the new window shows only the settings Apply
        ' saved.
        main = OpenMain()
        Equal("3|15|Aqua", main.txtNoOfVerses.Text & "|" & main.txtVerseSize.Text & "|" & main.cmbHColor.Text)
        Equal(Color.LightGreen.ToArgb(), main.TabPage4.BackColor.ToArgb())
        Go(main, "2:3")
        ' With three verses per page, going to 2:3 shows 2:3 to 2:5 and stops before 2:6.
        Check(main.RTFbox.Text.Contains("[2:5]") And Not main.RTFbox.Text.Contains("[2:6]"), "three verses")
        ' A few characters are selected so that SelectionFont reports the verse text's size.
        main.RTFbox.Select(1, 3)
        Equal(15.0F, main.RTFbox.SelectionFont.Size)

        main.tbMain.SelectedTab = main.TabPage7
        main.Button1.PerformClick()
        Equal("1|13|11|11|Yellow|2|Arial", String.Join("|", main.txtNoOfVerses.Text, main.txtVerseSize.Text, main.txtFNSize.Text, main.txtNotesSize.Text, main.cmbHColor.Text, main.txtInterBLines.Text, main.cmbFontName.Text))
        ' The default background is compared as the integer ToArgb returns.
        Equal(-2364694, main.BackColor.ToArgb())
        ' Reopening shows that Reset saved the defaults, not just put them in the boxes.
        main = OpenMain()
        Equal("1", main.txtNoOfVerses.Text)
    End Sub

    <Test()>
    Public Sub EmptyOrZeroVersesAndBlankLinesAreRefused()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage7
        main.txtNoOfVerses.Text = ""
        ' Raise calls Control.OnLostFocus by reflection, as leaving the box would, and the empty
        ' box fails validation.
        Raise(main.txtNoOfVerses, "OnLostFocus", EventArgs.Empty)
        ' The verse count is made valid first, so the second message comes only from the zero
        ' blank-lines value.
        main.txtNoOfVerses.Text = "2"
        main.txtInterBLines.Text = "0"
        Raise(main.txtInterBLines, "OnLostFocus", EventArgs.Empty)
        ' The Dialogs poll records both messages in the order they were shown.
        Equal("Please enter valid number in the No. of Verses box|Please enter valid number in the No. of Blank Lines between Verses box", String.Join("|", Dialogs.Seen))
    End Sub
End Class
