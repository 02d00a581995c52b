' Stand-in for the speech engine that CreateObject("SAPI.spvoice") asks for: Speak writes the text
' it is asked to speak to standard output. Flags 1 (speak asynchronously) and 2 (purge what is
' queued) need nothing more here, since nothing is queued.
Namespace Global.SpeechLib

    <Runtime.InteropServices.ProgId("SAPI.SpVoice")>
    Public Class SpVoice
        Public Function Speak(ByVal Text As String, Optional ByVal Flags As Integer = 0) As Integer
            Console.WriteLine("SAPI.SpVoice: " & Text)
            Return 0
        End Function
    End Class
End Namespace
