' Stand-in for the Windows speech engine (System.Speech), which Mono lacks: Speak hands the
' text to Debian's espeak-ng and waits until it has been spoken.
Namespace System.Speech.Synthesis
    Public Class SpeechSynthesizer
        Public Sub Speak(ByVal textToSpeak As String)
            Dim Info As New Global.System.Diagnostics.ProcessStartInfo("espeak-ng", "--stdin")
            Info.UseShellExecute = False
            Info.RedirectStandardInput = True
            Using Espeak As Global.System.Diagnostics.Process = Global.System.Diagnostics.Process.Start(Info)
                Espeak.StandardInput.Write(textToSpeak)
                Espeak.StandardInput.Close()
                Espeak.WaitForExit()
            End Using
        End Sub
    End Class
End Namespace
