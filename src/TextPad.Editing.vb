' Handles the editor form's window, formatting, file, search, print and insert events around one
' rich text control, RichTextBoxPrintCtrl1, which most handlers read or write. Formatting buttons
' rebuild the selection's font or color, while Timer1_Tick polls the control on each tick to
' enable undo, redo and two text-dependent buttons and to set the font list, size text and style
' toggles from the selection, so those controls are driven both ways. Open and save handlers
' choose plain or rich text by a .txt extension, then record the path with the shell's recent
' documents and in ListBox1, whose entries reopen on double-click. Printing advances page by page
' through checkPrint, reset in BeginPrint and moved on in PrintPage, and dragging the window
' shares grabX, grabY and capt across the three PictureBox1 mouse handlers.
Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any state other than Normal, Minimized included, takes the Else branch and returns the
    ''' window to Normal.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs)
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' The grab point is in PictureBox1's own client coordinates, and capt = 1 is what lets
    ''' MouseMove start moving the form.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        grabX = e.X
        grabY = e.Y
        capt = 1
    End Sub

    ''' <summary>
    ''' Moves the form by the pointer's offset from the grab point, so that point stays under the
    ''' cursor; grabbed at (10, 5) with the pointer now at (14, 5), the form moves 4 pixels right.
    ''' Because the picture box moves with the form, the next event's offset is measured from the
    ''' new position, so grabX and grabY never need updating.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If capt = 1 Then
            Me.Location = New Point(Location.X + (e.X - grabX), Location.Y + (e.Y - grabY))
        End If
    End Sub

    ''' <summary>
    ''' The last offset is applied once more, then capt is cleared so that later moves with no
    ''' button held leave the form where it is.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Location = New Point(Location.X + (e.X - grabX), Location.Y + (e.Y - grabY))
        capt = 0
    End Sub

    Private Sub ComboBoxEx1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectionChangeCommitted
        ' Only the user's choice of a family applies it; the timer and the selection setting the
        ' list do not. The size comes from ButtonX2.Text, which the timer keeps in step with the
        ' selection's current font size.
        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, ButtonX2.Text)
        ' An exception from handing the item to the font dialog is swallowed, so the family
        ' already applied to the selection stands.
        Try
            FontDialog1.Font = ComboBoxEx1.SelectedItem
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each preset replaces the selection's whole font, so any earlier bold, italic, size or family
    ''' is dropped; this one gives Arial 14 point regular in blue.
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        RichTextBoxPrintCtrl1.SelectionFont = New Font("Arial", 14, FontStyle.Regular, GraphicsUnit.Point)
        RichTextBoxPrintCtrl1.SelectionColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Same preset pattern: Microsoft Sans Serif 10 point regular in red.
    ''' </summary>
    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        RichTextBoxPrintCtrl1.SelectionFont = New Font("microsoft sans serif", 10, FontStyle.Regular, GraphicsUnit.Point)
        RichTextBoxPrintCtrl1.SelectionColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same preset pattern: Courier New 20 point bold in green.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        RichTextBoxPrintCtrl1.SelectionFont = New Font("courier new", 20, FontStyle.Bold, GraphicsUnit.Point)
        RichTextBoxPrintCtrl1.SelectionColor = Color.Green
    End Sub

    ''' <summary>
    ''' Same preset pattern: Tahoma 16 point italic in yellow.
    ''' </summary>
    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        RichTextBoxPrintCtrl1.SelectionFont = New Font("Tahoma", 16, FontStyle.Italic, GraphicsUnit.Point)
        RichTextBoxPrintCtrl1.SelectionColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Same preset pattern: Verdana 14 point underlined in dim gray.
    ''' </summary>
    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        RichTextBoxPrintCtrl1.SelectionFont = New Font("Verdana", 14, FontStyle.Underline, GraphicsUnit.Point)
        RichTextBoxPrintCtrl1.SelectionColor = Color.DimGray
    End Sub

    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        ' SelectionFont is Nothing when the selection spans more than one font; its fonts then
        ' stay as they are.
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        If ButtonX16.Checked Then
            ' Bold is added to the selection's style or taken from it, so italic, underline and
            ' strikeout stay as they are.
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Bold)
        Else
            ' And Not clears just one bit of the style flags; with Bold = 1 and Italic = 2, a
            ' style of 3 becomes 3 And Not 1 = 2, still italic.
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' A click applies the picker's current color again even when it has not changed, and the Try
    ''' swallows any failure; each change of color is applied at 88 as well, there without a Try.
    ''' </summary>
    Private Sub ColorPickerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerButton1.Click
        Try
            RichTextBoxPrintCtrl1.SelectionColor = ColorPickerButton1.SelectedColor
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ColorPickerButton1_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerButton1.SelectedColorChanged
        RichTextBoxPrintCtrl1.SelectionColor = ColorPickerButton1.SelectedColor
    End Sub

    ''' <summary>
    ''' Paste, cut and copy go through the system clipboard using the control's own methods.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        RichTextBoxPrintCtrl1.Paste()
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        RichTextBoxPrintCtrl1.Cut()
    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        RichTextBoxPrintCtrl1.Copy()
    End Sub

    ''' <summary>
    ''' Same guard and flag arithmetic as bold, here for italic; the branch follows
    ''' ButtonX17.Checked as it stands when the click is handled, and Timer1_Tick also sets that
    ''' value from the selection.
    ''' </summary>
    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        If ButtonX17.Checked Then
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Italic)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Italic)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for underline, driven by ButtonX18.Checked, which Timer1_Tick keeps in step
    ''' with the selection.
    ''' </summary>
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        If ButtonX18.Checked Then
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Underline)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Underline)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for strikeout, driven by ButtonX19.Checked, which Timer1_Tick keeps in step
    ''' with the selection.
    ''' </summary>
    Private Sub ButtonX19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX19.Click
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        If ButtonX19.Checked Then
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Strikeout)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Strikeout)
        End If
    End Sub

    Private Sub ButtonX21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX21.Click
        ' ButtonX21 is enabled only while CanUndo is true, as set on each timer tick.
        RichTextBoxPrintCtrl1.Undo()
    End Sub

    ''' <summary>
    ''' Polling on every tick keeps the toolbar in step with the editor without hooking each event
    ''' that could change undo state, text or selection.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If RichTextBoxPrintCtrl1.CanUndo = False Then
            ButtonX21.Enabled = False
        Else
            ButtonX21.Enabled = True
        End If
        ' ButtonX39 and ButtonX29 are usable only while the editor holds some text.
        If RichTextBoxPrintCtrl1.Text = "" Then
            ButtonX39.Enabled = False
            ButtonX29.Enabled = False
        Else
            ButtonX39.Enabled = True
            ButtonX29.Enabled = True
        End If
        If RichTextBoxPrintCtrl1.CanRedo = False Then
            ButtonX22.Enabled = False
        Else
            ButtonX22.Enabled = True
        End If
        ' MousePosition is the cursor in screen coordinates, not relative to this form.
        Xt.Text = "Count X : " & Me.MousePosition.X
        Yt.Text = "Count Y : " & Me.MousePosition.Y
        ' When the selection mixes fonts, SelectionFont is Nothing, reading FontFamily throws, and
        ' the catch leaves the list as it was.
        Try
            ComboBoxEx1.SelectedItem = RichTextBoxPrintCtrl1.SelectionFont.FontFamily
        Catch ex As Exception
        End Try
        Try
            ' The Single size is written into ButtonX2.Text, which SelectionChangeCommitted reads
            ' back as the font size. One Try wraps all five updates, so with a mixed-font
            ' selection the first line throws and the size and all four toggles keep their
            ' previous values.
            ButtonX2.Text = RichTextBoxPrintCtrl1.SelectionFont.Size
            ' Each style sets both its toolbar button and its matching ButtonItem, so the two
            ' kinds of toggle always agree after a tick.
            If RichTextBoxPrintCtrl1.SelectionFont.Bold Then
                ButtonX16.Checked = True
                ButtonItem46.Checked = True
            Else
                ButtonX16.Checked = False
                ButtonItem46.Checked = False
            End If
            If RichTextBoxPrintCtrl1.SelectionFont.Italic Then
                ButtonX17.Checked = True
                ButtonItem47.Checked = True
            Else
                ButtonX17.Checked = False
                ButtonItem47.Checked = False
            End If
            If RichTextBoxPrintCtrl1.SelectionFont.Underline Then
                ButtonX18.Checked = True
                ButtonItem48.Checked = True
            Else
                ButtonX18.Checked = False
                ButtonItem48.Checked = False
            End If
            If RichTextBoxPrintCtrl1.SelectionFont.Strikeout Then
                ButtonX19.Checked = True
                ButtonItem52.Checked = True
            Else
                ButtonX19.Checked = False
                ButtonItem52.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonX22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX22.Click
        ' ButtonX22 is enabled only while CanRedo is true, as set on each timer tick.
        RichTextBoxPrintCtrl1.Redo()
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Clear removes text and formatting; the font list and font dialog are then reset to Arial
        ' 10 point.
        RichTextBoxPrintCtrl1.Clear()
        ComboBoxEx1.SelectedItem = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        FontDialog1.Font = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
    End Sub

    Private Sub GlassButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton2.Click
        ' Same reset as ButtonX5, followed by hiding the start panel.
        RichTextBoxPrintCtrl1.Clear()
        ComboBoxEx1.SelectedItem = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        FontDialog1.Font = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        startpanel.Hide()
    End Sub

    Private Sub GlassButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A .txt file is written as plain text, any other extension as rich text format.
            RichTextBoxPrintCtrl1.SaveFile(SaveFileDialog1.FileName, If(IO.Path.GetExtension(SaveFileDialog1.FileName).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
        Else
            Exit Sub
        End If
        ' Reached only after SaveFile returns; an exception from SaveFile leaves the method before
        ' the path is recorded or the title changes.
        SHAddToRecentDocs(SHARD_PATH, SaveFileDialog1.FileName)
        ' Each save appends the path, so saving one file twice lists it twice.
        ListBox1.Items.Add(SaveFileDialog1.FileName)
        startpanel.Hide()
        ' The title carries the full path of the saved file.
        Me.Text = "Lumia TextPad - " & SaveFileDialog1.FileName
    End Sub

    Private Sub GlassButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        ' A .txt file is read as plain text and any other as rich text, before the recent list,
        ' title and start panel change; if loading throws, the user is told and they stay as
        ' they are.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                RichTextBoxPrintCtrl1.LoadFile(OpenFileDialog1.FileName, If(IO.Path.GetExtension(OpenFileDialog1.FileName).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            SHAddToRecentDocs(SHARD_PATH, OpenFileDialog1.FileName)
            ListBox1.Items.Add(OpenFileDialog1.FileName)
            startpanel.Hide()
            Me.Text = "Lumia TextPad - " & OpenFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' Same save steps as GlassButton3, except that the start panel is left as it is.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBoxPrintCtrl1.SaveFile(SaveFileDialog1.FileName, If(IO.Path.GetExtension(SaveFileDialog1.FileName).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
        Else
            Exit Sub
        End If
        SHAddToRecentDocs(SHARD_PATH, SaveFileDialog1.FileName)
        ListBox1.Items.Add(SaveFileDialog1.FileName)
        Me.Text = "Lumia TextPad - " & SaveFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Same open steps as GlassButton4, except that the start panel is left as it is.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                RichTextBoxPrintCtrl1.LoadFile(OpenFileDialog1.FileName, If(IO.Path.GetExtension(OpenFileDialog1.FileName).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            SHAddToRecentDocs(SHARD_PATH, OpenFileDialog1.FileName)
            ListBox1.Items.Add(OpenFileDialog1.FileName)
            Me.Text = "Lumia TextPad - " & OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Recent entries are stored as plain path strings in the list box; a double-click on no
        ' entry opens nothing, and a file that cannot be read leaves the panel open.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Try
            RichTextBoxPrintCtrl1.LoadFile(CStr(ListBox1.SelectedItem), If(IO.Path.GetExtension(CStr(ListBox1.SelectedItem)).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Unlike the open buttons, this path neither changes the title nor adds to the recent
        ' lists.
        startpanel.Hide()
    End Sub

    Private Sub ButtonX23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX23.Click
        ' Alignment applies to every paragraph the selection touches, or to the caret's paragraph
        ' when nothing is selected.
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub ButtonX24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX24.Click
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub ButtonX25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX25.Click
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub ButtonX26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX26.Click
        ' WordWrap and the button's Checked state are flipped together; the ElseIf covers the only
        ' other Boolean value.
        If RichTextBoxPrintCtrl1.WordWrap = True Then
            RichTextBoxPrintCtrl1.WordWrap = False
            ButtonX26.Checked = False
        ElseIf RichTextBoxPrintCtrl1.WordWrap = False Then
            RichTextBoxPrintCtrl1.WordWrap = True
            ButtonX26.Checked = True
        End If
    End Sub

    Private Sub ButtonX28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX28.Click
        ' Only the first match from the start of the text is found, so repeated clicks select the
        ' same place.
        Dim n As String = InputBox("Enter text to be found")
        ' InStr gives a 1-based position or 0, kept here as text. A 0 takes the Else branch; for
        ' "hello world" and "world" it gives 7, so the selection starts at 6 and runs 5
        ' characters.
        Dim r As String = InStr(RichTextBoxPrintCtrl1.Text, n)
        If Not r = False Then
            RichTextBoxPrintCtrl1.Focus()
            RichTextBoxPrintCtrl1.SelectionStart = r - 1
            RichTextBoxPrintCtrl1.SelectionLength = Len(n)
        Else
            MsgBox("Text not found")
        End If
    End Sub

    Private Sub ButtonX27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX27.Click
        RichTextBoxPrintCtrl1.SelectAll()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Starting from 0 on each job makes a second print begin at the first character, not where
        ' the previous job stopped.
        checkPrint = 0
    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Print is given the start index and the text length; its return value is kept in
        ' checkPrint as the start of the next page.
        checkPrint = RichTextBoxPrintCtrl1.Print(checkPrint, RichTextBoxPrintCtrl1.TextLength, e)
        'ทดสอบ ถ้าข้อความที่ Printed แล้วน้อยกว่าข้อความที่แก้ไข RichTextBox จะทำให้ HasMorePages = true อีกครั้งเพื่อวนพิมพ์ต่อ
        If checkPrint < RichTextBoxPrintCtrl1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub


    Private Sub RichTextBoxPrintCtrl1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RichTextBoxPrintCtrl1.DragDrop
        ' Focus goes back to the editor after a drop, so typing can carry on there.
        RichTextBoxPrintCtrl1.Focus()
    End Sub

    Private Sub RichTextBoxPrintCtrl1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBoxPrintCtrl1.SelectionChanged
        ' SelectionFont is Nothing for a mixed-font selection; Timer1_Tick later sets the list to
        ' the font's family instead.
        ComboBoxEx1.SelectedItem = RichTextBoxPrintCtrl1.SelectionFont
    End Sub

    Private Sub RichTextBoxPrintCtrl1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBoxPrintCtrl1.TextChanged
        Dim Nword As Integer

        Dim txt As String
        ' Trimming first means "  hi  " becomes "hi", length 2 with no white space inside, so the
        ' count is 1.
        txt = RichTextBoxPrintCtrl1.Text
        ' Remove white spaces from beginning and end.
        txt = txt.TrimStart()
        txt = txt.TrimEnd()

        ' Find the length of the string.
        Dim txt_len As Integer = txt.Length


        ' Start at 0, the beginning of the text.
        Dim start As Integer = 0

        ' Count the words.
        Nword = 0

        ' Any white space separates words, a line break or a tab as well as a space, and a run of
        ' it counts once. For example, "a  b c" has two space runs, so the count is 2 + 1 = 3.
        While start < txt_len
            ' See if we are at a space between words.
            If Char.IsWhiteSpace(txt(start)) Then
                ' Count the word before the space.
                Nword = Nword + 1
                ' The text was trimmed at both ends, so it ends in a non-space character, and the
                ' skip below always stops inside the string.
                start = start + 1

                ' Skip the rest of the spaces.
                While Char.IsWhiteSpace(txt(start))
                    start = start + 1
                End While
            Else
                ' Move to the first character after the current.
                start = start + 1
            End If
        End While
        ' The last word has no space after it, so it is added here; an empty text has none.
        If txt_len > 0 Then Nword = Nword + 1
        ' The integer count is converted to text for the label.
        wordcount.Text = Nword
    End Sub
    ''' <summary>
    ''' Inserts an image file into the editor by passing it through the clipboard and pasting it as
    ''' a bitmap, then puts back any text that was on the clipboard; any exception ends the method
    ''' without a message.
    ''' </summary>
    Sub InsertPicture()
        Try
            Dim FileOpen As New OpenFileDialog
            FileOpen.Filter = "PNGs (*.png), Bitmaps (*.bmp), GIFs (*.gif), JPEGs (*.jpg)|*.bmp;*.gif;*.jpg;*.png|PNGs (*.png)|*.png|Bitmaps (*.bmp)|*.bmp|GIFs (*.gif)|*.gif|JPEGs (*.jpg)|*.jpg"
            FileOpen.FilterIndex = 1
            ' The dialog starts in the root of drive C, with the combined image filter chosen.
            FileOpen.InitialDirectory = "C:\"
            If FileOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim FileName As String = FileOpen.FileName
                Dim myBitMap As New Bitmap(FileName)
                ' Only the clipboard's text is saved, so other formats it held are not put back.
                Dim oldClip As Object = Clipboard.GetData(DataFormats.Text) ' get old text in clip board
                Clipboard.SetImage(myBitMap)
                Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                ' When the control will not accept the bitmap format nothing is inserted, but the
                ' clipboard is still cleared and refilled.
                If (RichTextBoxPrintCtrl1.CanPaste(forBM)) Then
                    RichTextBoxPrintCtrl1.Paste(forBM)
                End If
                Clipboard.Clear() ' empty clip board
                ' Disposing after the paste releases the image file that the Bitmap opened.
                myBitMap.Dispose() ' release the picture file
                ' With no text on the clipboard beforehand, oldClip is Nothing, SetText throws,
                ' and the catch leaves the clipboard empty.
                Clipboard.SetText(oldClip) ' set old clip back to old text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX30.Click
        ' The toolbar button only starts InsertPicture.
        InsertPicture()
    End Sub

    Private Sub ButtonX31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX31.Click
        ' With an empty editor the stamp becomes the whole text; otherwise it replaces the
        ' selection or goes in at the caret. Either way it is the time and then the date, each
        ' with spaces around it.
        If RichTextBoxPrintCtrl1.Text = "" Then
            RichTextBoxPrintCtrl1.Text = " " & TimeOfDay & " " & DateString & " "
        ElseIf Not RichTextBoxPrintCtrl1.Text = "" Then
            RichTextBoxPrintCtrl1.SelectedText = " " & TimeOfDay & " " & DateString & " "
        End If
    End Sub

    Private Sub GlassButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton5.Click
        ' Shows the options panel and retitles PanelEx3 to match.
        OptionsPanel.Show()
        PanelEx3.Text = "About TextPad"
    End Sub

    Private Sub GlassButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton6.Click
        ' Hides the options panel and restores PanelEx3's recent files title.
        OptionsPanel.Hide()
        PanelEx3.Text = "Recent Files"
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            ' Same clipboard swap as InsertPicture, but with a square image from the program's
            ' resources rather than a file.
            Dim myBitMap As New Bitmap(My.Resources.Blue_Square)
            Dim oldClip As Object = Clipboard.GetData(DataFormats.Text) ' get old text in clip board
            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If (RichTextBoxPrintCtrl1.CanPaste(forBM)) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If
            Clipboard.Clear() ' empty clip board
            Clipboard.SetText(oldClip) ' set old clip back to old text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        Try
            ' Same clipboard swap again, using the circle image from the program's resources.
            Dim myBitMap As New Bitmap(My.Resources.Blue_Circle)
            Dim oldClip As Object = Clipboard.GetData(DataFormats.Text) ' get old text in clip board
            Clipboard.SetImage(myBitMap)
            Dim forBM As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If (RichTextBoxPrintCtrl1.CanPaste(forBM)) Then
                RichTextBoxPrintCtrl1.Paste(forBM)
            End If
            Clipboard.Clear() ' empty clip board
            Clipboard.SetText(oldClip) ' set old clip back to old text
        Catch ex As Exception

        End Try
    End Sub

End Class
