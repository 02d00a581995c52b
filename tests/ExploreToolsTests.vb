Imports QuranExplorer
Imports System.Diagnostics

''' <summary>Suggestions, reading aloud, notes, bookmark, random verse, saving,
''' tooltips and the display's menu.</summary>
Public Class ExploreToolsTests

    <Test()>
    Public Sub SuggestionsCompleteTheWordAndHideOnAClickElsewhere()
        Dim main As frmMain = OpenMain()
        main.txtSuraBox.Focus()
        ' Setting SelectedText inserts at the caret as typing would, which brings up the list. The
        ' list must be the first control of TabPage4, which puts it in front of the others.
        main.txtSuraBox.SelectedText = "merc"
        Check(main.LstSuggest.Visible, "the list shown")
        Check(main.TabPage4.Controls(0) Is main.LstSuggest, "the list in front")
        ' Each item pairs a completion with its count. Choosing mercy replaces the typed merc and
        ' hides the list.
        Equal("merciful (around 3 occurrence)|mercy (around 2 occurrence)", String.Join("|", main.LstSuggest.Items.Cast(Of String)()))
        main.LstSuggest.SelectedIndex = 1
        Equal("mercy", main.txtSuraBox.Text)
        Check(Not main.LstSuggest.Visible, "the list hidden")
        ' Typing on refills the list while an item is still chosen.
        main.txtSuraBox.SelectedText = " wor"
        ' Only the last word is completed: mercy stays, and wor gets its own suggestions.
        Equal("mercy wor", main.txtSuraBox.Text)
        Equal("world (around 1 occurrence)|worship (around 2 occurrence)", String.Join("|", main.LstSuggest.Items.Cast(Of String)()))
        ' Raise calls the protected OnClick of the display, then of the form, and each click must
        ' hide the list.
        Raise(main.RTFbox, "OnClick", EventArgs.Empty)
        Check(Not main.LstSuggest.Visible, "hidden by a click on the display")
        main.txtSuraBox.SelectedText = "s"
        Check(main.LstSuggest.Visible, "shown again")
        Raise(main, "OnClick", EventArgs.Empty)
        Check(Not main.LstSuggest.Visible, "hidden by a click on the form")
    End Sub

    <Test()>
    Public Sub AutoReadVerseSpeaksEachNewDisplayUntilStopped()
        Dim main As frmMain = OpenMain()
        Dim spoken As New IO.StringWriter()
        ' Standard output is captured because SpVoice writes each spoken text there. The old
        ' writer is restored in Finally so later tests are unaffected.
        Dim console0 As IO.TextWriter = Console.Out
        Console.SetOut(spoken)
        Try
            main.btnVoice.PerformClick()
            Equal("Stop Reading", main.btnVoice.Text)
            ' The first press reads the current display, 1:1, at once, with spaces around the
            ' colon. Each new display is read too until a second press, after which 2:4 is not
            ' spoken.
            Check(spoken.ToString().Contains("SAPI.SpVoice: [1 : 1].  Begin with the name of GOD"), "the display read")
            Go(main, "2:3")
            Check(spoken.ToString().Contains("SAPI.SpVoice: [2 : 3].  They trust"), "the new display read")
            main.btnVoice.PerformClick()
            Equal("Auto Read Verse", main.btnVoice.Text)
            Go(main, "2:4")
            Check(Not spoken.ToString().Contains("[2 : 4]"), "no more reading")
        Finally
            Console.SetOut(console0)
        End Try
    End Sub

    <Test()>
    Public Sub MyNotesKeepsTheNoteOfALocation()
        Dim main As frmMain = OpenMain()
        Go(main, "2:3")
        ' Button16 opens the notes form for the shown location at note size 11. Button1 saves the
        ' note as 2_3.txt in MyNotes, since frmMyNotes turns the colon into an underscore.
        main.Button16.PerformClick()
        Dim notes As frmMyNotes = Global.QuranExplorer.My.MyProject.Forms.frmMyNotes
        Equal("2:3", notes.txtLocation.Text)
        Equal(11.0F, notes.rtfNotes.Font.Size)
        notes.rtfNotes.Text = "Trust in the unseen."
        notes.Button1.PerformClick()
        ' Clearing the default instance forces a fresh form, so the later checks prove notes are
        ' read back from their files: 2:4 has none and opens empty, while 2:3 gets its saved text.
        Global.QuranExplorer.My.MyProject.Forms.frmMyNotes = Nothing
        main = OpenMain()
        Go(main, "2:4")
        main.Button16.PerformClick()
        Equal("", Global.QuranExplorer.My.MyProject.Forms.frmMyNotes.rtfNotes.Text)
        Go(main, "2:3")
        main.Button16.PerformClick()
        Equal("Trust in the unseen.", Global.QuranExplorer.My.MyProject.Forms.frmMyNotes.rtfNotes.Text)
        Global.QuranExplorer.My.MyProject.Forms.frmMyNotes = Nothing
    End Sub

    <Test()>
    Public Sub BookmarkedVerseIsWhereTheNextStartOpens()
        Dim main As frmMain = OpenMain()
        Go(main, "2:3")
        ' Button3 bookmarks the shown verse, and a newly opened main form starts at it. The
        ' setting is deleted afterwards so other tests start as usual.
        main.Button3.PerformClick()
        main = OpenMain()
        Equal("2:3", main.sideview.SelectedNode.Text)
        Check(main.RTFbox.Text.StartsWith("[2:3]"), "the verse shown")
        DeleteSetting(Application.ProductName, "Settings", "Bookmark")
    End Sub

    <Test()>
    Public Sub RandomVerseSelectsAndShowsAVerse()
        Dim main As frmMain = OpenMain()
        main.Button4.PerformClick()
        Dim verse As String = main.sideview.SelectedNode.Text
        ' The pattern *#:#* needs a digit, a colon and a digit somewhere, as in 2:3 or 112:4. That
        ' rules out nodes such as Sura 2 or Search.
        Check(verse Like "*#:#*", "a verse node: " & verse)
        Check(main.RTFbox.Text.StartsWith("[" & verse & "]"), "it is shown")
    End Sub

    <Test()>
    Public Sub SaveDisplayWritesTheChosenFile()
        Dim main As frmMain = OpenMain()
        ' A GUID name keeps the file apart from any other. The dialog's answer is set before the
        ' click, and its title must be the only dialog seen.
        Dim file As String = Path.Combine(Path.GetTempPath(), "display-" & Guid.NewGuid().ToString() & ".rtf")
        main.sfd1.FileName = file
        Dialogs.Answer("Save")
        main.Button5.PerformClick()
        Equal("Save to File", Dialogs.Seen.Single())
        Dim saved As New RichTextBox()
        saved.LoadFile(file)
        Equal(main.RTFbox.Text.Replace(vbCr, ""), saved.Text)
        IO.File.Delete(file)
    End Sub

    <Test()>
    Public Sub TooltipsShowTheVersesOfAReference()
        Dim main As frmMain = OpenMain()
        Go(main, "2:2-3")
        ' Hover gives the tooltip over the given text. A single reference gives only its verse, a
        ' comma list skips the unlisted 2:2, and a range runs between its ends whether the end
        ' names a sura or only a verse.
        Dim tip As String = Hover(main, main.RTFbox, "2:3]")
        Check(tip.StartsWith("Quran:") And tip.Contains("[2:3] They trust") And Not tip.Contains("[2:2]"), "the verse of 2:3: " & tip)
        main.RTFbox.Text = "See 2:1,3 and 1:1-1:3 or 2:5-6 here"
        tip = Hover(main, main.RTFbox, "2:1,3")
        Check(tip.Contains("[2:1]") And tip.Contains("[2:3]") And Not tip.Contains("[2:2]"), "a list of verses: " & tip)
        tip = Hover(main, main.RTFbox, "1:1-1:3")
        Check(tip.Contains("[1:1]") And tip.Contains("[1:3]") And Not tip.Contains("[1:4]"), "a range across suras: " & tip)
        tip = Hover(main, main.RTFbox, "2:5-6")
        Check(tip.Contains("[2:5]") And tip.Contains("[2:6]") And Not tip.Contains("[2:7]"), "a range in a sura: " & tip)
        main.RTFbox.Text = "See 2:4,6, not 2:99 nor 2:98- here"
        ' A comma after a list is not taken as one more verse. References to verses Sura 2 lacks,
        ' with or without a dash, give a tip with no verse.
        tip = Hover(main, main.RTFbox, "2:4,6,")
        Check(tip.Contains("[2:4]") And tip.Contains("[2:6]") And Not tip.Contains("[2:5]"), "a list with a comma after it: " & tip)
        Check(Not Hover(main, main.RTFbox, "2:99").Contains("["), "no verse for 2:99")
        Check(Not Hover(main, main.RTFbox, "2:98-").Contains("["), "no verse for 2:98-")
    End Sub

    <Test()>
    Public Sub DisplayMenuSelectsCopiesJumpsAndSearches()
        Dim main As frmMain = OpenMain()
        Equal(main.popupQRTF, main.RTFbox.ContextMenuStrip)
        main.SelectAllTextToolStripMenuItem.PerformClick()
        Equal(main.RTFbox.Text, main.RTFbox.SelectedText)
        main.RTFbox.Select(main.RTFbox.Text.IndexOf("Lord"), 4)
        main.CopyWithFormattingToolStripMenuItem.PerformClick()
        ' Copy with formatting puts RTF on the clipboard beside the text, while unformatted leaves
        ' text only. ToolStripMenuItem1 and ToolStripMenuItem2 do the same for the whole display.
        Check(Clipboard.GetText() = "Lord" And Clipboard.ContainsData(DataFormats.Rtf), "the selection with its formatting")
        main.CopyUnformattedToolStripMenuItem.PerformClick()
        Check(Clipboard.GetText() = "Lord" And Not Clipboard.ContainsData(DataFormats.Rtf), "the selection as plain text")
        main.ToolStripMenuItem1.PerformClick()
        Check(Clipboard.GetText() = main.RTFbox.Text And Clipboard.ContainsData(DataFormats.Rtf), "all with its formatting")
        main.ToolStripMenuItem2.PerformClick()
        Check(Clipboard.GetText() = main.RTFbox.Text And Not Clipboard.ContainsData(DataFormats.Rtf), "all as plain text")

        main.RTFbox.Select(main.RTFbox.Text.IndexOf("[1:4]"), 5)
        ' Jumping from a selected [1:4] selects its node, and searching the selected Judgment
        ' finds only 1:4.
        main.JumpToVerseToolStripMenuItem.PerformClick()
        Equal("1:4", main.sideview.SelectedNode.Text)
        main.RTFbox.Select(main.RTFbox.Text.IndexOf("Judgment"), 8)
        main.SearchSelectedWordPhraseInQuranToolStripMenuItem.PerformClick()
        Equal("1:4", Hits(main))
        ' With an empty selection, and then an empty display after Button11 with nothing ticked,
        ' both copy commands must do nothing and leave the form open.
        main.RTFbox.Select(0, 0)
        main.CopyUnformattedToolStripMenuItem.PerformClick()
        main.Button11.PerformClick()
        main.ToolStripMenuItem2.PerformClick()
        Check(main.Visible And main.RTFbox.Text = "", "nothing to copy, and the program goes on")
    End Sub

    ''' <summary>There is no browser here: Mono looks for the page as a program, first in the
    ''' current folder, so a stand-in placed there records the page asked for.</summary>
    <Test()>
    Public Sub DictionaryMeaningAsksTheBrowserForTheWord()
        Dim main As frmMain = OpenMain()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        ' The URL is laid out as a path under folder, with the slashes after https: collapsing.
        ' With folder as the current folder, the launch finds a file there and runs it.
        Dim page As String = folder & "/https:/www.merriam-webster.com/dictionary/guidance"
        Directory.CreateDirectory(Path.GetDirectoryName(page))
        ' The script only writes the file asked, which the check looks for. chmod makes it
        ' runnable and is run directly, not through the shell.
        File.WriteAllText(page, "#!/bin/sh" & vbLf & "echo asked > '" & folder & "/asked'" & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x """ & page & """") With {.UseShellExecute = False}).WaitForExit()
        Dim current As String = Environment.CurrentDirectory
        ' The current folder is changed only around the menu click and is restored in Finally.
        Environment.CurrentDirectory = folder
        Try
            Go(main, "1:6")
            main.RTFbox.Select(main.RTFbox.Text.IndexOf("guidance"), 8)
            main.GetDictionaryMeaningFromToolStripMenuItem.PerformClick()
        Finally
            Environment.CurrentDirectory = current
        End Try
        ' The script runs as its own process and may write its file late, so Pump(500) comes
        ' first. Afterwards the folder is deleted with all its contents.
        Pump(500)
        Check(File.Exists(folder & "/asked"), "the dictionary page of the selected word asked for")
        Directory.Delete(folder, True)
    End Sub
End Class
