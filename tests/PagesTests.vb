Imports QuranExplorer

''' <summary>The Proclamation, Glossary, Introduction, Tutorial, Appendices and
''' Index tabs.</summary>
Public Class PagesTests

    <Test()>
    Public Sub ProclamationStepsThroughItsPagesAndStopsAtBothEnds()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage1
        Check(main.rtfProclamation.Text.Contains("Page 1"), "the first page")
        ' Previous is disabled on the first page.
        Check(Not main.btnPPre.Enabled, "no page before the first")
        main.btnPNext.PerformClick()
        Check(main.rtfProclamation.Text.Contains("Page 2") And main.btnPPre.Enabled, "the second page")
        main.btnPNext.PerformClick()
        ' Three pages are expected: Next is disabled on the third.
        Check(main.rtfProclamation.Text.Contains("Page 3") And Not main.btnPNext.Enabled, "the last page")
        main.btnPPre.PerformClick()
        main.btnPPre.PerformClick()
        ' Two steps back from page 3 reach page 1, where Previous is disabled again and Next is
        ' enabled.
        Check(main.rtfProclamation.Text.Contains("Page 1") And Not main.btnPPre.Enabled And main.btnPNext.Enabled, "back on the first page")
        ' The first "chapter:verse" pair that follows a space in the text is used, so the test
        ' does not depend on which verse the page cites.
        Dim reference As String = Text.RegularExpressions.Regex.Match(main.rtfProclamation.Text, " (\d+:\d+)").Groups(1).Value
        ' Hover moves the mouse onto the reference; its tooltip should contain the same reference
        ' in brackets.
        Check(Hover(main, main.rtfProclamation, reference).Contains("[" & reference & "]"), "the tooltip of " & reference)
    End Sub

    <Test()>
    Public Sub GlossarySearchFindsEachNextMatchThenSaysThereIsNone()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage2
        Check(main.rtfGlossary.Text.Length > 0 And main.txtGlosSearch.Visible And main.btnGlosSearch.Visible, "the glossary and its search")
        Dim term As String = "sura"
        ' Both expected positions are found case-insensitively in the glossary's own text, so the
        ' test follows whatever the glossary contains.
        Dim first As Integer = main.rtfGlossary.Text.IndexOf(term, StringComparison.OrdinalIgnoreCase)
        Dim second As Integer = main.rtfGlossary.Text.IndexOf(term, first + term.Length, StringComparison.OrdinalIgnoreCase)
        main.txtGlosSearch.Text = term
        main.btnGlosSearch.PerformClick()
        Equal(first, main.rtfGlossary.SelectionStart)
        Equal(term.Length, main.rtfGlossary.SelectionLength)
        ' A second click on the same word continues after the previous match instead of starting
        ' again.
        main.btnGlosSearch.PerformClick()
        Equal(second, main.rtfGlossary.SelectionStart)
        ' The harness clears Seen before each test, so zero here means no dialog opened at all.
        Check(Dialogs.Seen.Count = 0, "no message while there are matches")
        main.txtGlosSearch.Text = "zebra"
        main.btnGlosSearch.PerformClick()
        ' Single also asserts that exactly one message appeared.
        Equal("zebra not found", Dialogs.Seen.Single())
    End Sub

    <Test()>
    Public Sub AnotherWordOrBoxIsSearchedFromTheTopAndAnEmptyBoxFindsNothing()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage2
        main.txtGlosSearch.Text = "Hereafter"
        main.btnGlosSearch.PerformClick()
        main.txtGlosSearch.Text = "Lord"
        ' A new word is searched from the top, so "Lord" is found at its first occurrence, not
        ' after "Hereafter".
        main.btnGlosSearch.PerformClick()
        Equal(main.rtfGlossary.Text.IndexOf("Lord"), main.rtfGlossary.SelectionStart)
        ' The index has its own search box; its first search is also expected to land on the first
        ' occurrence.
        main.tbMain.SelectedTab = main.TabPage6
        main.txtIndexSearch.Text = "Lord"
        main.Button7.PerformClick()
        Equal(main.rtfIndex.Text.IndexOf("Lord"), main.rtfIndex.SelectionStart)
        ' Empty searches in both boxes must show no message, which the check at the end confirms.
        main.txtIndexSearch.Text = ""
        main.Button7.PerformClick()
        main.tbMain.SelectedTab = main.TabPage2
        main.txtGlosSearch.Text = ""
        main.btnGlosSearch.PerformClick()
        Check(Dialogs.Seen.Count = 0, "no message")
    End Sub

    <Test()>
    Public Sub IntroductionAndTutorialOpenTheirPagesAndFindAsksTheBrowser()
        Dim main As frmMain = OpenMain()
        ' Both browsers are watched, and LastPage is expected to give the page for whichever tab
        ' is opened.
        BrowserSpy.Watch(main.wbIntroduction, main.wbTutorial)
        main.tbMain.SelectedTab = main.TabPage3
        Equal("/Files/Introduction.htm", BrowserSpy.LastPage())
        ' Find is expected to move focus to the introduction browser.
        main.btnIntroFind.PerformClick()
        Equal(main.wbIntroduction, main.ActiveControl)
        main.tbMain.SelectedTab = main.TabPage9
        Equal("/Files/Tutorial.htm", BrowserSpy.LastPage())
    End Sub

    <Test()>
    Public Sub AppendicesOpenSuggestAndSearch()
        Dim main As frmMain = OpenMain()
        BrowserSpy.Watch(main.wbApp)
        main.tbMain.SelectedTab = main.TabPage5
        ' Index 1 of the list opens appendix 02.
        main.cmbApp.SelectedIndex = 1
        Equal("/Files/Appendices/02.htm", BrowserSpy.LastPage())
        Check(main.txtAppSearch.AutoCompleteCustomSource.Contains("mercy (around 3 occurrence)"), "the word suggested")
        ' Picking the suggestion is expected to drop the occurrence count and leave only "mercy".
        main.txtAppSearch.Text = "mercy (around 3 occurrence)"
        Equal("mercy", main.txtAppSearch.Text)
        main.btnAppSearch.PerformClick()
        ' Hits are compared by the first two characters of each node, the appendix number: 06, 15
        ' and 27.
        Equal("06|15|27", String.Join("|", main.AppSideView.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text.Substring(0, 2))))
        ' Choosing the second hit (appendix 15) should select list index 14, one less than the
        ' number, and open 15.htm.
        main.AppSideView.SelectedNode = main.AppSideView.Nodes(1)
        Equal(14, main.cmbApp.SelectedIndex)
        Equal("/Files/Appendices/15.htm", BrowserSpy.LastPage())
        ' The punctuation in "Covenant!" and the ampersand below must not stop a match; each
        ' search gives exactly one hit.
        main.txtAppSearch.Text = "Covenant!"
        main.btnAppSearch.PerformClick()
        Equal("02", main.AppSideView.Nodes.Cast(Of TreeNode)().Single().Text.Substring(0, 2))
        main.txtAppSearch.Text = "Drugs & Alcohol"
        main.btnAppSearch.PerformClick()
        Equal("35", main.AppSideView.Nodes.Cast(Of TreeNode)().Single().Text.Substring(0, 2))
        main.btnAppFind.PerformClick()
        Equal(main.wbApp, main.ActiveControl)
    End Sub

    <Test()>
    Public Sub IndexSearchesAndShowsVerseTooltips()
        Dim main As frmMain = OpenMain()
        main.tbMain.SelectedTab = main.TabPage6
        Check(main.txtIndexSearch.Visible And main.Button7.Visible, "the index search")
        ' The topic is the text before the index's first colon, so searching it should select
        ' position 0.
        Dim topic As String = main.rtfIndex.Text.Substring(0, main.rtfIndex.Text.IndexOf(":"))
        main.txtIndexSearch.Text = topic
        main.Button7.PerformClick()
        Equal(0, main.rtfIndex.SelectionStart)
        main.txtIndexSearch.Text = "zebra"
        main.Button7.PerformClick()
        Equal("zebra not found", Dialogs.Seen.Single())
        ' As on the Proclamation page, the first reference after a space is hovered to check its
        ' tooltip.
        Dim reference As String = Text.RegularExpressions.Regex.Match(main.rtfIndex.Text, " (\d+:\d+)").Groups(1).Value
        Check(Hover(main, main.rtfIndex, reference).Contains("[" & reference & "]"), "the tooltip of " & reference)
    End Sub
End Class
