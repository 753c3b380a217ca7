''' <summary>
''' Reads the editor's text aloud, taken at the moment of the click, through one shared synthesizer;
''' speech runs asynchronously, so the other button can cancel everything queued or playing.
''' </summary>
Public Class SpeechWindow

    Private ReadOnly Speaker As New System.Speech.Synthesis.SpeechSynthesizer()

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Speaker.SpeakAsync(TextPad.RichTextBoxPrintCtrl1.Text)
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        Speaker.SpeakAsyncCancelAll()
    End Sub
End Class
