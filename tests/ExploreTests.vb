Imports QuranExplorer

''' <summary>The Explore Quran tab's box, tree and buttons.</summary>
Public Class ExploreTests

    <Test()>
    Public Sub OpenSuraShowsItInTheSettingsFontWithTheGodLabels()
        Dim main As frmMain = OpenMain()
        main.txtSuraBox.SelectedIndex = 0
        Equal("Sura 1", main.sideview.SelectedNode.Text)
        Check(main.sideview.SelectedNode.IsExpanded, "Sura 1 expanded")
        Check(main.RTFbox.Text.Contains("[1:1]") And main.RTFbox.Text.Contains("[1:7]"), "the whole sura")
        ' Fonts are read through a selection because SelectionFont reports the run under it. Verse
        ' text at [1:3] is expected in Arial 13, and the run at *1:1 at 11.
        main.RTFbox.Select(main.RTFbox.Text.IndexOf("[1:3]"), 5)
        Equal(New Font("Arial", 13).FontFamily.Name, main.RTFbox.SelectionFont.FontFamily.Name)
        Equal(13.0F, main.RTFbox.SelectionFont.Size)
        main.RTFbox.Select(main.RTFbox.Text.IndexOf("*1:1"), 4)
        Equal(11.0F, main.RTFbox.SelectionFont.Size)
        ' Both labels must change when Sura 112 replaces Sura 1, from 2 and 3 to 7 and 15, so
        ' counts left over from Sura 1 would fail.
        Equal("Cumulative Frequency of the word GOD=2", main.lbloccurs.Text)
        Equal("Cumulative sum of verses where the word GOD occurs=3", main.lblsum.Text)

        Go(main, "Sura 112")
        Equal("Sura 112", main.sideview.SelectedNode.Text)
        ' Sura 112 must replace the display rather than be appended to it, so [1:1] has to be
        ' gone.
        Check(main.RTFbox.Text.Contains("[112:4]") And Not main.RTFbox.Text.Contains("[1:1]"), "Sura 112 alone")
        Equal("Cumulative Frequency of the word GOD=7", main.lbloccurs.Text)
        Equal("Cumulative sum of verses where the word GOD occurs=15", main.lblsum.Text)
    End Sub

    <Test()>
    Public Sub JumpToVerseShowsTheNumberOfVersesOfSettings()
        Dim main As frmMain = OpenMain()
        Go(main, "2:3")
        Equal("2:3", main.sideview.SelectedNode.Text)
        Check(main.RTFbox.Text.StartsWith("[2:3]") And Not main.RTFbox.Text.Contains("[2:4]"), "2:3 alone")
        ' With the verse count at 3, a jump to 2:4 shows 2:4, 2:5 and 2:6 and stops before 2:7.
        ' Under the earlier setting, 2:3 appeared alone.
        main.txtNoOfVerses.Text = "3"
        Go(main, "2:4")
        Check(main.RTFbox.Text.StartsWith("[2:4]") And main.RTFbox.Text.Contains("[2:6]") And Not main.RTFbox.Text.Contains("[2:7]"), "2:4 to 2:6")
        ' A verse size far beyond any usable font size is set before 2:5. The test only asks that,
        ' once the size is 13 again, 2:6 still shows, so one failed display must not block the
        ' next.
        main.txtVerseSize.Text = "99999999999"
        Go(main, "2:5")
        main.txtVerseSize.Text = "13"
        Go(main, "2:6")
        Check(main.RTFbox.Text.StartsWith("[2:6]"), "the next verse after one that could not be shown")
    End Sub

    <Test()>
    Public Sub UnknownSuraOrVerseIsSaidSo()
        Dim main As frmMain = OpenMain()
        ' Each bad reference must give exactly one message, in query order: first the sura that
        ' does not exist, then the verse Sura 2 does not have.
        Go(main, "115:1")
        Go(main, "2:99")
        Equal("Sura not found!|Verse not found!", String.Join("|", Dialogs.Seen))
    End Sub

    <Test()>
    Public Sub RangesShowTheirVersesInOrderAcrossSuras()
        Dim main As frmMain = OpenMain()
        ' Collects the [sura:verse] markers in display order, so each check tests both which
        ' verses are shown and their order.
        Dim verses As Func(Of String) = Function() String.Join(" ", Text.RegularExpressions.Regex.Matches(main.RTFbox.Text, "\[\d+:\d+\]").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value))
        ' A range may cross suras, so 1:6-2:2 runs through 1:7 and then from 2:1. A bare end
        ' number, as in 2:1-3, stays in the start's sura. A missing end, as in 2:2-, shows only
        ' the start verse.
        Go(main, "1:6-2:2")
        Equal("[1:6] [1:7] [2:1] [2:2]", verses())
        Go(main, "2:1-3")
        Equal("[2:1] [2:2] [2:3]", verses())
        Go(main, "2:2-")
        Equal("[2:2]", verses())
    End Sub

    <Test()>
    Public Sub SearchListsItsHitsAndHighlightsThem()
        Dim main As frmMain = OpenMain()
        Go(main, "mercy")
        ' The count line comes before the hit verses, and its 2 matches the two hits 1:3 and 2:5.
        Check(main.RTFbox.Text.StartsWith("Total Number of Verses: 2"), "the count line")
        Check(main.RTFbox.Text.Contains("[1:3]") And main.RTFbox.Text.Contains("[2:5]"), "the verses")
        Equal("1:3 2:5", Hits(main))
        Equal("Search", main.sideview.SelectedNode.Text)
        ' Mono's RichTextBox keeps no background colour in its text; the colour last applied is read.
        Equal(Color.Yellow, main.RTFbox.SelectionBackColor)
        main.sideview.SelectedNode = main.sideview.Nodes("Search").Nodes("2:5")
        Check(main.RTFbox.Text.StartsWith("[2:5]"), "the hit shown")
        Equal(Color.Yellow, main.RTFbox.SelectionBackColor)
        ' A query of only spaces counts as empty, and Single checks that it gives exactly one
        ' message.
        Go(main, "  ")
        Equal("Please enter/select a valid text", Dialogs.Seen.Single())
    End Sub

    <Test()>
    Public Sub SearchAfterAVerseOrAHitIsShownShowsItsOwnResults()
        Dim main As frmMain = OpenMain()
        Go(main, "2:3")
        Go(main, "mercy")
        Check(main.RTFbox.Text.StartsWith("Total Number of Verses: 2") And Not main.RTFbox.Text.Contains("[2:1]"), "the results after a verse")
        main.sideview.SelectedNode = main.sideview.Nodes("Search").Nodes("1:3")
        ' The 7 matches the seven God hits listed in the letter-case test. Selection must return
        ' to the Search node even though a hit node was selected before.
        Go(main, "god")
        Check(main.RTFbox.Text.StartsWith("Total Number of Verses: 7"), "the results after a hit")
        Equal("Search", main.sideview.SelectedNode.Text)
    End Sub

    <Test()>
    Public Sub SearchScopeTakesAnyOrAllOfTheWords()
        Dim main As frmMain = OpenMain()
        ' Any Word unites the verses of each word: 1:5 and 2:3. A doubled space changes nothing,
        ' so empty words from the split play no part. All Word(s) keeps only 1:5, which has both
        ' words, and Exact Text needs them side by side, which no verse has.
        main.chkSScope.Text = "Any Word"
        Go(main, "worship help")
        Equal("1:5 2:3", Hits(main))
        Go(main, "worship  help")
        Equal("1:5 2:3", Hits(main))
        main.chkSScope.Text = "All Word(s)"
        Go(main, "worship help")
        Equal("1:5", Hits(main))
        Go(main, "worship  help")
        Equal("1:5", Hits(main))
        main.chkSScope.Text = "Exact Text"
        Go(main, "worship help")
        Equal("", Hits(main))
    End Sub

    <Test()>
    Public Sub WholeWordsLetterCaseAndSpecialCharactersNarrowTheSearch()
        Dim main As frmMain = OpenMain()
        ' Without Whole Words, merc matches inside longer words in 1:1, 1:3 and 2:5. With it, merc
        ' finds nothing, while the full word worship still finds 1:5 and 2:3.
        Go(main, "merc")
        Equal("1:1 1:3 2:5", Hits(main))
        main.chkWhole.Checked = True
        Go(main, "merc")
        Equal("", Hits(main))
        Go(main, "worship")
        Equal("1:5 2:3", Hits(main))
        main.chkWhole.Checked = False

        Go(main, "God")
        Equal("1:1 1:2 2:2 2:7 112:1 112:2 114:3", Hits(main))
        ' Matching letter case cuts the seven God hits down to 114:3, the only verse with the word
        ' in exactly that case.
        main.chkCase.Checked = True
        Go(main, "God")
        Equal("114:3", Hits(main))
        main.chkCase.Checked = False

        Go(main, "GODs book")
        Equal("", Hits(main))
        ' GODs book finds nothing until special characters are ignored. Then GOD's book finds 2:2,
        ' and the box keeps the apostrophe as typed.
        main.chkIgnoreSpec.Checked = True
        Go(main, "GOD's book")
        Equal("2:2", Hits(main))
        Equal("GOD's book", main.txtSuraBox.Text)
    End Sub

    <Test()>
    Public Sub SearchInKeepsToTheSuraRange()
        Dim main As frmMain = OpenMain()
        ' The area runs from Sura 2 to Sura 112 inclusive, so 1:1, 1:2 and 114:3 drop out of the
        ' seven God hits.
        main.cmbSearchArea.Text = "Sura 2"
        main.cmbSearchArea2.Text = "Sura 112"
        Go(main, "GOD")
        Equal("2:2 2:7 112:1 112:2", Hits(main))
    End Sub

    <Test()>
    Public Sub HighlightWordThenStopHighlight()
        Dim main As frmMain = OpenMain()
        Go(main, "1:5")
        Equal(Color.White, main.RTFbox.SelectionBackColor)
        main.txtSuraBox.Text = "worship"
        ' Button14 highlights the box's word, and the highlight stays on later displays such as
        ' 2:3 until Button6 removes it. After that, no highlight control word is left in the RTF,
        ' and 1:5 reads white again.
        main.Button14.PerformClick()
        Equal(Color.Yellow, main.RTFbox.SelectionBackColor)
        Go(main, "2:3")
        Equal(Color.Yellow, main.RTFbox.SelectionBackColor)
        main.Button6.PerformClick()
        Check(Not main.RTFbox.Rtf.Contains("\highlight"), "no highlight in the display")
        Go(main, "1:5")
        Equal(Color.White, main.RTFbox.SelectionBackColor)
    End Sub

    <Test()>
    Public Sub ExpandAllAndCollapseAll()
        Dim main As frmMain = OpenMain()
        ' Button9 expands every sura that has verse nodes and Button10 collapses them. Both must
        ' leave the tree scrolled to its first node.
        main.Button9.PerformClick()
        Check(main.sideview.Nodes.Cast(Of TreeNode)().All(Function(n) n.IsExpanded Or n.Nodes.Count = 0), "all open")
        Equal("Sura 1", main.sideview.TopNode.Text)
        main.Button10.PerformClick()
        Check(Not main.sideview.Nodes.Cast(Of TreeNode)().Any(Function(n) n.IsExpanded And n.Nodes.Count > 0), "all closed")
        Equal("Sura 1", main.sideview.TopNode.Text)
    End Sub

    <Test()>
    Public Sub DisplaySelectedShowsEveryTickedVerse()
        Dim main As frmMain = OpenMain()
        ' Ticking a sura ticks all its verses, and unticking clears them. Button11 then shows only
        ' ticked verses: Sura 1 and 2:3, but not 2:2.
        main.sideview.Nodes("Sura 1").Checked = True
        Check(main.sideview.Nodes("Sura 1").Nodes.Cast(Of TreeNode)().All(Function(n) n.Checked), "a sura ticks its verses")
        main.sideview.Nodes("Sura 2").Nodes("2:3").Checked = True
        main.Button11.PerformClick()
        Check(main.RTFbox.Text.StartsWith("[1:1]") And main.RTFbox.Text.Contains("[1:7]") And main.RTFbox.Text.Contains("[2:3]"), "the ticked verses")
        Check(Not main.RTFbox.Text.Contains("[2:2]"), "no unticked verse")
        main.sideview.Nodes("Sura 1").Checked = False
        Check(Not main.sideview.Nodes("Sura 1").Nodes.Cast(Of TreeNode)().Any(Function(n) n.Checked), "clearing a sura clears its verses")
    End Sub

    <Test()>
    Public Sub ShowInEditableWindowCopiesTheDisplay()
        Dim main As frmMain = OpenMain()
        Go(main, "2:3")
        main.Button2.PerformClick()
        Dim win As frmNewWin = Application.OpenForms.OfType(Of frmNewWin)().Single()
        ' Carriage returns are dropped from the display text, so the copy must match it apart from
        ' those.
        Equal(main.RTFbox.Text.Replace(vbCr, ""), win.RichTextBox1.Text)
        Check(Not win.RichTextBox1.ReadOnly, "editable")
        win.Close()
    End Sub
End Class
