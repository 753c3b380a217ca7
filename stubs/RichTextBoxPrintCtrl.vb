' Stand-in for the ProBaseAdvancedTextBox library, which no package registry serves: a rich text box
' that prints its text page by page. Plain text in the control's font stands in for the rich-text
' renderer of Windows. LoadFile raises TextChanged and Redo repaints, as the control does on Windows.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace ProBaseAdvancedTextBox.ProBaseAdvancedTextBox

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Shadows Sub LoadFile(ByVal path As String)
            MyBase.LoadFile(path)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Public Shadows Sub LoadFile(ByVal path As String, ByVal fileType As RichTextBoxStreamType)
            MyBase.LoadFile(path, fileType)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Public Shadows Sub Redo()
            MyBase.Redo()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Draws the text from charFrom on inside the page's margins, as much as fits, and returns
        ''' the index of the first character not printed (charTo once all of it is printed).
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim rest As String = Text.Substring(charFrom, charTo - charFrom)
            Dim area As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height)
            Dim fitted, lines As Integer
            Using format As New StringFormat(StringFormatFlags.LineLimit)
                e.Graphics.MeasureString(rest, Font, area, format, fitted, lines)
                e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, format)
            End Using
            Return charFrom + fitted
        End Function
    End Class

End Namespace
