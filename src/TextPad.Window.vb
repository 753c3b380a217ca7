Imports System.Security
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.IO
Imports ProBaseAdvancedTextBox.ProBaseAdvancedTextBox

Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadFonts has to run before the FontDialog line, because that line casts the combo's
    ''' selected item. DirectCast throws if that item is not a Font.
    ''' </summary>
    Private Sub TextPad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' initialize the contents of the ComboBoxEx with all available fonts
        Me.ComboBoxEx1.LoadFonts()

        ' set the initially selected font to the font which is initially selected at the ComboBoxEx
        Me.FontDialog1.Font = DirectCast(Me.ComboBoxEx1.SelectedItem, Font)

        'Sets color to default
        RichTextBoxPrintCtrl1.SelectionColor = ColorPickerButton1.SelectedColor

        ' Start Timer
        Timer1.Start()

        ' Activate Aero Glass

        Dim wndHandle As IntPtr
        Dim frameMargins As New MARGINS()
        frameMargins.cxLeftWidth = 2
        frameMargins.cxRightWidth = 2
        ' Margins are in pixels. The glass reaches 38 pixels down from the top into the client
        ' area and only 2 pixels in from the other three edges.
        frameMargins.cyTopHeight = 38
        frameMargins.cyBottomHeight = 2
        ' Reading Handle here uses the window that already exists during Load, so the DWM call
        ' acts on this form's own frame.
        wndHandle = Me.Handle
        ' Returns an HRESULT, where zero means success. The value is not examined, so the form
        ' opens the same way whether or not the glass was extended.
        TextPad.DwmExtendFrameIntoClientArea(wndHandle, frameMargins)


    End Sub

    ''' <summary>
    ''' Toggles the start panel based on its current Visible state.
    ''' </summary>
    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click

        'Show or hide the start panel (Slide In/Out)
        If Me.startpanel.Visible = False Then
            Me.startpanel.Show()
        Else
            Me.startpanel.Hide()
        End If



    End Sub

    ''' <summary>
    ''' Runs the save prompt and then closes the form. The form only closes from the Yes answer once
    ''' the file is saved, the No answer, or when there is no text.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)

        'Asks user to save current document
        If RichTextBoxPrintCtrl1.Text = "" Then
            ' An empty document closes without any prompt, and nothing is saved.
            Me.Close()
        Else
            ' With YesNoCancel, Cancel matches neither branch below, so the form stays open and
            ' the text is kept.
            Dim answer As MsgBoxResult = MsgBox("Would you like to save the current document", MsgBoxStyle.YesNoCancel)
            If answer = MsgBoxResult.Yes Then
                'Ask users where they want to save the file
                Dim fileSave As New SaveFileDialog()
                ' Set filter options and filter index.
                fileSave.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
                'Show dialog to user
                If fileSave.ShowDialog() = DialogResult.OK Then
                    ' Save the document: a .txt file as plain text, any other as rich text.
                    RichTextBoxPrintCtrl1.SaveFile(fileSave.FileName, If(IO.Path.GetExtension(fileSave.FileName).ToLowerInvariant = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
                Else
                    ' Cancelling the dialog keeps the form open with its text.
                    Exit Sub
                End If

                ' Add File to Recent Documents
                SHAddToRecentDocs(SHARD_PATH, fileSave.FileName)
                'Populate Recent Documents
                ListBox1.Items.Add(fileSave.FileName)

                'Show new title
                Me.Text = "Lumia TextPad" & " - " & fileSave.FileName
                Me.Close()
            ElseIf answer = MsgBoxResult.No Then
                ' No closes the form and discards the text without saving.
                Me.Close()
            End If
        End If

    End Sub

End Class
