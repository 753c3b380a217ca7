''' <summary>
''' Checks that the started window is shown, titled, lists font families and runs its timer.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheWindowWithFontsAndTimerRunning()
        Assert.True(Read(Function() Pad.Visible))
        Assert.StartsWith("Lumia TextPad", Read(Function() Pad.Text))
        Assert.True(Read(Function() Pad.ComboBoxEx1.Items.Count) > 0)
        Assert.True(Read(Function() Pad.Timer1.Enabled))
    End Sub
End Class
