' Event handlers on the TextPad form that drop small coloured shape pictures into
' RichTextBoxPrintCtrl1, shift selected text above or below the baseline, and empty the editor.
' Each shape handler loads one bitmap from the project resources, places it on the system
' clipboard, pastes it into the editor if the control accepts the bitmap format, and then writes
' back whatever text the clipboard held before. The clipboard carries the picture from one step to
' the next, so the save, set, paste and restore steps must run in that order within a single
' click. The two offset buttons change SelectionCharOffset around a rewrite of the selection, and
' the last button clears the whole control.
Imports DevComponents.DotNetBar
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Windows.Forms

Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts the blue line picture; every shape handler below follows this same save, copy, paste
    ''' and restore sequence and differs only in the resource it loads.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        Try
            ' Wrapping the resource in a new Bitmap gives the clipboard a standalone image to hold
            ' rather than the resource object itself.
            Dim myBitMap As New Bitmap(My.Resources.Blue_Line)

            ' Only plain text is saved here, so any image, file list or rich text the user had
            ' copied is replaced by the shape and is not brought back; if the clipboard held no
            ' text, oldClip is Nothing.
            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            ' The RichTextBox has no direct call for inserting a picture, so the image goes
            ' through the clipboard and the control's own paste.
            Clipboard.SetImage(myBitMap)
            ' Looks up the bitmap clipboard format so that CanPaste and Paste test and read the
            ' image just placed there, not whatever other formats the clipboard may offer.
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            ' When the check fails, nothing is inserted, but the clipboard is still cleared and
            ' restored below.
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                ' Paste puts the image at the caret, or over the selection if the user has text
                ' selected, replacing that text.
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            ' Clearing removes the shape bitmap so it is not left on the user's clipboard after
            ' the click.
            Clipboard.Clear()

            ' Restoring the earlier text only works when oldClip holds a string; with Nothing,
            ' SetText throws, the empty Catch swallows it, and the clipboard stays empty.
            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the blue triangle picture by the same clipboard round trip.
    ''' </summary>
    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Blue_Triangle)

            ' Saved before SetImage overwrites the clipboard, because once the image is set the
            ' earlier text cannot be read back.
            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the red square picture into the editor through the clipboard.
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Red_Square)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the red circle picture, with the user's clipboard text saved first and written back
    ''' afterwards.
    ''' </summary>
    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Red_Circle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the red line picture; any failure at any step leaves the editor as it was and shows
    ''' no message.
    ''' </summary>
    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Red_Line)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the red triangle picture through the same clipboard paste.
    ''' </summary>
    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Red_Triangle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the green square picture by placing it on the clipboard and pasting.
    ''' </summary>
    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Green_Square)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the green circle picture, restoring any previous clipboard text afterwards.
    ''' </summary>
    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Green_Circle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the green line picture at the caret or over the current selection.
    ''' </summary>
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Green_Line)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the green triangle picture using the shared clipboard sequence.
    ''' </summary>
    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Green_Triangle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the yellow square picture through the clipboard.
    ''' </summary>
    Private Sub ButtonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Yellow_Square)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the yellow circle picture; as in the other handlers, only clipboard text survives
    ''' the operation.
    ''' </summary>
    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Yellow_Circle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the yellow line picture by copying it to the clipboard and pasting it.
    ''' </summary>
    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Yellow_Line)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the yellow triangle picture into the editor.
    ''' </summary>
    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Yellow_Triangle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the white square picture through the clipboard paste sequence.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.White_Square)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the white circle picture, saving and restoring clipboard text around the paste.
    ''' </summary>
    Private Sub ButtonItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem21.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.White_Circle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the white line picture at the caret or in place of the selection.
    ''' </summary>
    Private Sub ButtonItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem22.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.White_Line)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the white triangle picture using the same clipboard round trip.
    ''' </summary>
    Private Sub ButtonItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem23.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.White_Triangle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the black square picture through the clipboard.
    ''' </summary>
    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Black_Square)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the black circle picture; the bitmap is pasted only if the control reports it can
    ''' accept that format.
    ''' </summary>
    Private Sub ButtonItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem24.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Black_Circle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the black line picture via the shared copy and paste steps.
    ''' </summary>
    Private Sub ButtonItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem25.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Black_Line)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the black triangle picture, the last of the shape handlers in this set.
    ''' </summary>
    Private Sub ButtonItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.Click
        Try
            Dim myBitMap As New Bitmap(My.Resources.Black_Triangle)

            Dim oldClip = Clipboard.GetData(DataFormats.Text)

            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If RichTextBoxPrintCtrl1.CanPaste(forBM) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If

            Clipboard.Clear()

            Clipboard.SetText(oldClip)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Raises the selected text above the baseline, as a superscript-style shift of 10 pixels.
    ''' </summary>
    Private Sub ButtonX41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX41.Click
        ' SelectionCharOffset is measured in pixels, and a positive value lifts the text, so 10
        ' moves the selection up by ten pixels.
        RichTextBoxPrintCtrl1.SelectionCharOffset = 10
        ' Assigning the selection's own text back to it replaces the text in place, and afterwards
        ' the selection collapses to a caret just after the inserted text.
        RichTextBoxPrintCtrl1.SelectedText = RichTextBoxPrintCtrl1.SelectedText
        ' Because the selection is now an empty caret, this 0 applies to the insertion point, so
        ' text typed next goes back on the baseline.
        RichTextBoxPrintCtrl1.SelectionCharOffset = 0

        ' These two assignments also act on the caret and finish at 0, so the insertion point ends
        ' on the baseline.
        RichTextBoxPrintCtrl1.SelectionCharOffset = -10
        RichTextBoxPrintCtrl1.SelectionCharOffset = 0

    End Sub

    ''' <summary>
    ''' Lowers the selected text below the baseline, as a subscript-style shift of 10 pixels.
    ''' </summary>
    Private Sub ButtonX42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX42.Click
        ' A negative offset moves text down, so -10 drops the selection ten pixels below the line.
        RichTextBoxPrintCtrl1.SelectionCharOffset = -10
        ' Rewriting the selection with its own text leaves a caret after it, which the following
        ' assignments then act on.
        RichTextBoxPrintCtrl1.SelectedText = RichTextBoxPrintCtrl1.SelectedText
        ' Resetting to 0 at the caret keeps further typing on the baseline instead of continuing
        ' lowered.
        RichTextBoxPrintCtrl1.SelectionCharOffset = 0
        RichTextBoxPrintCtrl1.SelectionCharOffset = 10
        RichTextBoxPrintCtrl1.SelectionCharOffset = 0

    End Sub

    ''' <summary>
    ''' Empties all of the editor's text and pictures in one step, with no prompt and no save
    ''' beforehand.
    ''' </summary>
    Private Sub ButtonX43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX43.Click
        RichTextBoxPrintCtrl1.Clear()
    End Sub

End Class
