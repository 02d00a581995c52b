Imports System.IO

''' <summary>
''' A note per location ("2:3" or "Sura 2"), kept as a plain text file in the MyNotes folder beside
''' the program and shown in the My Notes size of Settings.
''' </summary>
Public Class frmMyNotes

    Private Function NoteFile() As String
        Return Application.StartupPath & "\MyNotes\" & Replace(Trim(txtLocation.Text), ":", "_") & ".txt"
    End Function

    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        rtfNotes.Font = New Font(rtfNotes.Font.FontFamily, CSng(Val(frmMain.txtNotesSize.Text)))
        rtfNotes.Clear()
        If File.Exists(NoteFile()) Then rtfNotes.LoadFile(NoteFile(), RichTextBoxStreamType.PlainText)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Directory.CreateDirectory(Application.StartupPath & "\MyNotes")
        rtfNotes.SaveFile(NoteFile(), RichTextBoxStreamType.PlainText)
    End Sub
End Class
