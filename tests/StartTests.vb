Imports QuranExplorer

Public Class StartTests

    ''' <summary>The program as its start command runs it, through My.Application.</summary>
    <Test()>
    Public Sub StartShowsSplashThenMainWindowAndClosingItEnds()
        ' Run drives the program's own start-up, splash screen included, and returns only once the
        ' main window closes.
        Dim app As New Global.QuranExplorer.My.MyApplication()
        Dim seenMain As Boolean
        Dim watch As New Timer With {.Interval = 200}
        ' The timer waits until the main form is visible, records whether the sura tree has node
        ' 1:1, and then closes the form, which lets Run return.
        AddHandler watch.Tick, Sub()
                                   Dim main As frmMain = Global.QuranExplorer.My.MyProject.Forms.frmMain
                                   If main.Visible Then
                                       watch.Stop()
                                       seenMain = main.sideview.Nodes("Sura 1").Nodes.ContainsKey("1:1")
                                       main.Close()
                                   End If
                               End Sub
        ' Queued before Run so the shortcut question is answered Yes when it appears.
        Dialogs.Answer("Yes")
        watch.Start()
        app.Run(New String() {})
        ' Exactly one dialog, the shortcut question, may appear during start-up.
        Check(Dialogs.Seen.Count = 1 AndAlso Dialogs.Seen(0).StartsWith("Do you want to create shortcut"), "the shortcut question, once")
        Check(File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/Quran Explorer.lnk"), "a desktop shortcut")
        Check(seenMain, "the main window with its sura tree")
    End Sub
End Class
