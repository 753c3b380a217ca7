''' <summary>
''' Previews TextPad's shared PrintDocument1, lets the user change its page setup, and prints it. A
''' timer started on load keeps the preview zoom and the slider's label in step with the slider.
''' </summary>
Public Class PrintPreview

    Private Sub PrintPreview_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Me.PrintPreviewControl1.Document = TextPad.PrintDocument1
        ' The dialog edits the same document the preview shows and that is printed.
        PageSetupDialog1.Document = TextPad.PrintDocument1
    End Sub

    Private Sub ButtonX43_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX43.Click
        ' The preview leaves its own controller on the shared document; this one prints to the printer.
        TextPad.PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
        TextPad.PrintDocument1.Print()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' A zoom of 1 is actual size, so a slider value of 2 gives double size and the label
        ' "200%".
        PrintPreviewControl1.Zoom = Slider1.Value
        Slider1.Text = Slider1.Value.ToString + "00%"
    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        PageSetupDialog1.ShowDialog()
    End Sub
End Class
