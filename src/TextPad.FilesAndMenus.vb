' These are event handlers of the TextPad form: they set the font of the rich text control's
' selection, save and open documents, and open the speech and print preview windows. The size
' items build a new font from the family chosen in ComboBoxEx1, with one style picked from
' ButtonX16 to ButtonX19. The bold, italic, underline and strikeout items instead add or clear one
' style bit on the current selection font, so those four check states feed both paths. Save and
' open share one filter list and one .txt test: .txt is handled as plain text and anything else as
' rich text, so a file saved here loads back by the same rule. After a file is written or read,
' its path is sent to the shell's recent documents and added to ListBox1, the start panel is
' hidden and the window title shows the path.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    'Delcares
    Public Structure MARGINS
        ''' <summary>
        ''' Four Integer edge sizes: the left and right widths, then the top and bottom heights. A
        ''' VB structure is laid out sequentially by default, so this field order is also the order
        ''' in memory when the structure is passed to native code.
        ''' </summary>
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure
    ''' <summary>
    ''' ExactSpelling makes the lookup use only the name SHAddToRecentDocs, with no A or W suffix.
    ''' SetLastError keeps the native error code so that Marshal.GetLastWin32Error can read it after
    ''' the call. VBByRefStr passes the VB string by reference as a native character buffer.
    ''' </summary>
    <DllImport("shell32.dll", EntryPoint:="SHAddToRecentDocs", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
      Private Shared Sub SHAddToRecentDocs(ByVal uFlags As Integer, _
          <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pv As String)
    End Sub

    'Font size marked for end user changes
    Private Sub ButtonItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem33.Click
        ' Any exception in the block is swallowed. If ComboBoxEx1 has no selected item,
        ' SelectedItem is Nothing and ToString throws, so both the selection and ButtonX2 stay as
        ' they were.
        Try


            ' The checks run in the order Bold, Italic, Underline, Strikeout, and the first
            ' checked button wins. With ButtonX16 and ButtonX18 both checked, the text ends up
            ' bold only, because the Bold branch skips the rest.
            If ButtonX16.Checked = True Then

                ' The new font takes its family from ComboBoxEx1, not from the selection, so the
                ' selected text changes family as well as size. Its size is 26 points.
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Bold)
            Else
                ' Regular is set here and then replaced if a later button is checked, so the font
                ' ends with only one style. For example, with ButtonX17 and ButtonX19 checked it
                ' ends italic, without strikeout.
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Regular)
                If ButtonX17.Checked = True Then

                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Regular)
                    If ButtonX18.Checked = True Then

                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Regular)
                        If ButtonX19.Checked = True Then

                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 26, FontStyle.Regular)
                        End If


                    End If

                End If

            End If
            ' This line runs only if the font was applied without an exception, so ButtonX2 shows
            ' a size only after the font really changed.
            ButtonX2.Text = "26"
        Catch ex As Exception
        End Try


    End Sub

    'Font size marked for end user changes
    Private Sub ButtonItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem32.Click
        ' Same order of checks and the same swallowed exceptions as the 26-point handler, here at
        ' 28 points.
        Try


            If ButtonX16.Checked = True Then

                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Regular)
                If ButtonX17.Checked = True Then

                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Regular)
                    If ButtonX18.Checked = True Then

                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Regular)
                        If ButtonX19.Checked = True Then

                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 28, FontStyle.Regular)
                        End If


                    End If

                End If

            End If
            ' As with 26 points, this is reached only after the font was set.
            ButtonX2.Text = "28"
        Catch ex As Exception
        End Try
    End Sub

    'Font size marked for end user changes
    Private Sub ButtonItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        ' The same single-style rule applies here: the first of ButtonX16 to ButtonX19 that is
        ' checked decides the style, now at 36 points.
        Try


            If ButtonX16.Checked = True Then

                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Regular)
                If ButtonX17.Checked = True Then

                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Regular)
                    If ButtonX18.Checked = True Then

                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Regular)
                        If ButtonX19.Checked = True Then

                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 36, FontStyle.Regular)
                        End If


                    End If

                End If

            End If
            ButtonX2.Text = "36"
        Catch ex As Exception
        End Try
    End Sub

    'Font size marked for end user changes
    Private Sub ButtonItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem30.Click
        ' This is the 48-point variant. The family again comes from ComboBoxEx1, and the style
        ' from the first checked button.
        Try


            If ButtonX16.Checked = True Then

                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Regular)
                If ButtonX17.Checked = True Then

                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Regular)
                    If ButtonX18.Checked = True Then

                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Regular)
                        If ButtonX19.Checked = True Then

                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 48, FontStyle.Regular)
                        End If


                    End If

                End If

            End If
            ButtonX2.Text = "48"
        Catch ex As Exception
        End Try
    End Sub

    'Font size marked for end user changes
    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        ' This is the 72-point variant. A missing family selection makes it exit through the empty
        ' Catch with nothing changed.
        Try


            If ButtonX16.Checked = True Then

                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Regular)
                If ButtonX17.Checked = True Then

                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Regular)
                    If ButtonX18.Checked = True Then

                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Regular)
                        If ButtonX19.Checked = True Then

                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 72, FontStyle.Regular)
                        End If


                    End If

                End If

            End If
            ButtonX2.Text = "72"
        Catch ex As Exception
        End Try
    End Sub
    'Launch speech window

    Private Sub ButtonX39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX39.Click
        ' ShowDialog opens the window modally, so this handler does not return, and the editor
        ' takes no input, until that window closes.
        SpeechWindow.ShowDialog()

    End Sub
    'Open SaveDialog
    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click, GlassButton3.Click, ButtonX4.Click
        ' A new dialog is made on each click. The filter lists TextPad Files first, and
        ' FilterIndex starts at 1, so the dialog opens on that filter.
        Dim SaveDoc As New SaveFileDialog

        'Set File Filters
        SaveDoc.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        'On OK
        If SaveDoc.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Save
            If IO.Path.GetExtension(SaveDoc.FileName).ToLowerInvariant = ".txt" Then
                ' PlainText writes only the characters, so fonts, styles and alignment are lost.
                ' ToLowerInvariant makes ".TXT" count as plain text too.
                RichTextBoxPrintCtrl1.SaveFile(SaveDoc.FileName, RichTextBoxStreamType.PlainText)
            Else
                ' .tpf, .rtf and any other extension are saved as rich text, so a .tpf file holds
                ' the same content as an .rtf file.
                RichTextBoxPrintCtrl1.SaveFile(SaveDoc.FileName, RichTextBoxStreamType.RichText)
            End If

            'Add file to recent documents
            Dim RecentPath As String = SaveDoc.FileName
            ' SHARD_PATH tells the shell that pv holds an ANSI path. This matches the CharSet.Ansi
            ' marshaling in the declaration, so changing one without the other would give the
            ' shell a wrongly encoded path.
            SHAddToRecentDocs(SHARD_PATH, RecentPath)
            'Add file to recent documents list
            ListBox1.Items.Add(SaveDoc.FileName)

            'Hide start menu and redirect end user back to the editing window
            startpanel.Hide()

            'Add title to window according to saved file
            Me.Text = "Lumia TextPad - " + SaveDoc.FileName
        End If
    End Sub

    'Open OpenDialog
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click, GlassButton4.Click, ButtonX6.Click
        ' The filter string is the same one used by the save dialog, so each type can be reopened
        ' from the same entry.
        Dim OpenDoc As New OpenFileDialog
        'Filter Files
        OpenDoc.Filter = "TextPad Files |*.tpf|Rich Text Files|*.rtf|Text Files|*.txt"
        ' The file is read before the title, the recent lists and the start panel change. If
        ' LoadFile throws, the user is told and they go on naming the document still open.
        If OpenDoc.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Load file
            Try
                ' The extension test matches the one used on save, so a .txt file is read as plain
                ' text whatever it contains.
                If IO.Path.GetExtension(OpenDoc.FileName).ToLowerInvariant = ".txt" Then
                    ' The plain-text load replaces the whole content, so formatting already in the
                    ' editor is gone once this succeeds.
                    RichTextBoxPrintCtrl1.LoadFile(OpenDoc.FileName, RichTextBoxStreamType.PlainText)
                Else
                    ' The single-argument LoadFile reads the file as rich text. Save writes .tpf,
                    ' .rtf and any other extension that way, so such files read back by the same
                    ' rule.
                    RichTextBoxPrintCtrl1.LoadFile(OpenDoc.FileName)
                End If
            Catch ex As Exception
                ' Only the exception's message is shown, and the method then leaves through Exit
                ' Sub.
                MsgBox(ex.Message)
                Exit Sub
            End Try

            'Add recent document
            Dim RecentPath As String = OpenDoc.FileName
            ' Same SHARD_PATH as on save, matching the ANSI path the declaration marshals.
            SHAddToRecentDocs(SHARD_PATH, RecentPath)
            'Add to recent documents
            ListBox1.Items.Add(OpenDoc.FileName)

            'Hide start menu and redirect end user back to the editing window
            startpanel.Hide()

            'Add title to window according to opened file
            Me.Text = "Lumia TextPad - " + OpenDoc.FileName

        End If
    End Sub

    'Bold
    Private Sub ButtonItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem46.Click
        ' SelectionFont is Nothing when the selection spans more than one font; its fonts then
        ' stay as they are.
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        ' The first block sets or clears bold from ButtonX16's check state.
        If ButtonX16.Checked = True Then

            ' Only bold is added or taken away; italic, underline and strikeout on the selection
            ' stay.
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Bold)
        Else
            ' And Not clears only the bold bit. For example, Bold Or Italic is 1 Or 2 = 3, and 3
            ' And Not 1 = 2, which is italic alone.
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Bold)
        End If
        ' This block runs after the first one and sets or clears bold again, so ButtonItem46's
        ' check state decides the final result. For example, with ButtonX16 checked and
        ' ButtonItem46 unchecked, bold is added and then removed.
        If ButtonItem46.Checked = True Then

            ' New Font with a prototype keeps the family and size of the current selection font
            ' and changes only its style.
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Bold)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Bold)
        End If
    End Sub

    'Italic
    Private Sub ButtonItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem47.Click
        ' This exits at once when the selection spans several fonts, as in the bold handler.
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        ' ButtonX17 sets or clears the italic bit first. Other style bits on the selection are
        ' kept.
        If ButtonX17.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Italic)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Italic)

        End If
        ' ButtonItem47's check state decides last, so the text ends italic exactly when this item
        ' is checked.
        If ButtonItem47.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Italic)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Italic)
        End If
    End Sub

    'Underline
    Private Sub ButtonItem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem48.Click
        ' A mixed-font selection is left untouched.
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        ' ButtonX18 decides first, using Or to add underline and And Not to remove it. Bold,
        ' italic and strikeout stay as they are.
        If ButtonX18.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Underline)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Underline)

        End If
        ' ButtonItem48 decides the final underline state, overriding the ButtonX18 step above.
        If ButtonItem48.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Underline)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Underline)
        End If
    End Sub
    'Strikeout 
    Private Sub ButtonItem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem52.Click
        ' A mixed-font selection is left untouched.
        If RichTextBoxPrintCtrl1.SelectionFont Is Nothing Then Exit Sub
        ' The strikeout bit is 8. For example, Underline Or Strikeout is 4 Or 8 = 12, and clearing
        ' strikeout gives 12 And Not 8 = 4.
        If ButtonX19.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Strikeout)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Strikeout)
        End If
        ' ButtonItem52 decides the final strikeout state, overriding the ButtonX19 step above.
        If ButtonItem52.Checked = True Then

            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style Or FontStyle.Strikeout)
        Else
            RichTextBoxPrintCtrl1.SelectionFont = New Font(RichTextBoxPrintCtrl1.SelectionFont, RichTextBoxPrintCtrl1.SelectionFont.Style And Not FontStyle.Strikeout)
        End If
    End Sub

    'Align left
    Private Sub ButtonItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem49.Click
        'Align Left
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    'Align center
    Private Sub ButtonItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem50.Click
        'Align center
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'Align Right
    Private Sub ButtonItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem51.Click
        'Align right
        RichTextBoxPrintCtrl1.SelectionAlignment = HorizontalAlignment.Right
    End Sub


    'Open print preview
    Private Sub ButtonX29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX29.Click
        ' The preview is shown modally, so the editor waits until it is closed.
        PrintPreview.ShowDialog()

    End Sub
End Class
