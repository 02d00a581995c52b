' Shows a splash form that asks whether to create Quran Explorer shortcuts on the desktop and in
' the Programs menu, using Windows Script Host. The question appears the first time the form loads
' for a given product version. The form hands over to frmMain when Timer1 fires, and SaveSetting
' records that the question was asked for this version.
Imports IWshRuntimeLibrary

Public NotInheritable Class SplashScreen

    Dim prmpt As Object
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick runs once and frmMain is shown a single time.
        Timer1.Enabled = False
        frmMain.Show()
        Me.Hide()
    End Sub

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next a failure while creating a shortcut skips that statement, so
        ' Timer1 is still enabled and the main form still appears.
        On Error Resume Next
        Select Case GetSetting("QuranExplorer", Application.ProductVersion, "Shortcuts", "")
            Case "Y"
            Case "N"
            Case Else
                prmpt = MsgBox("Do you want to create shortcut for Quran Explorer on your Desktop/All Programs?", vbYesNo, "QuranExplorer")

                If prmpt = MsgBoxResult.Yes Then
                    Dim WshShell As New WshShell
                    Dim Shortcut As IWshShortcut
                    ' Read Desktop Directory path 
                    Dim DesktopFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                    ' CreateShortcut only builds the shortcut object for this path; the .lnk file
                    ' is written when Save is called.
                    Shortcut = DirectCast(WshShell.CreateShortcut(DesktopFolder & "\Quran Explorer.lnk"), IWshShortcut)
                    Shortcut.TargetPath = Application.ExecutablePath
                    Shortcut.WorkingDirectory = Application.StartupPath
                    Shortcut.Save()

                    ' create shortcut for ALL program
                    Dim ProgramsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Programs)
                    Shortcut = DirectCast(WshShell.CreateShortcut(ProgramsFolder & "\Quran Explorer.lnk"), IWshShortcut)
                    Shortcut.TargetPath = Application.ExecutablePath
                    Shortcut.WorkingDirectory = Application.StartupPath
                    Shortcut.Save()
                End If

                ' Y is saved whether the user chose yes or no, so the prompt appears only once per
                ' version.
                SaveSetting("QuranExplorer", Application.ProductVersion, "Shortcuts", "Y")

        End Select

        Timer1.Enabled = True
    End Sub
End Class
