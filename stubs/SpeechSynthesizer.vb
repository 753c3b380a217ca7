' Stand-in for System.Speech, which Mono lacks: the text is spoken by espeak-ng, run as a process.
Imports System.Diagnostics

Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer

        Private speaker As Process

        ''' <summary>Starts speaking the text and returns at once.</summary>
        Public Sub SpeakAsync(ByVal textToSpeak As String)
            Dim start As New ProcessStartInfo("espeak-ng", "--stdin")
            start.UseShellExecute = False
            start.RedirectStandardInput = True
            speaker = Process.Start(start)
            speaker.StandardInput.Write(textToSpeak)
            speaker.StandardInput.Close()
        End Sub

        ''' <summary>Ends the speech that is still going on.</summary>
        Public Sub SpeakAsyncCancelAll()
            If speaker IsNot Nothing AndAlso Not speaker.HasExited Then speaker.Kill()
        End Sub
    End Class

End Namespace
