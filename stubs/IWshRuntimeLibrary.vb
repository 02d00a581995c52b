' Stand-in for IWshRuntimeLibrary, the Windows Script Host's shell object: CreateShortcut gives a
' shortcut whose Save writes its target and working folder to the shortcut file.
Namespace Global.IWshRuntimeLibrary

    Public Class WshShell
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New IWshShortcut With {.FullName = PathLink.Replace("\", "/")}
        End Function
    End Class

    Public Class IWshShortcut
        Public FullName As String
        Public TargetPath As String
        Public WorkingDirectory As String

        Public Sub Save()
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FullName))
            IO.File.WriteAllText(FullName, "TargetPath=" & TargetPath & vbLf & "WorkingDirectory=" & WorkingDirectory & vbLf)
        End Sub
    End Class
End Namespace
