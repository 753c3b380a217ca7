' Eleven Click handlers each apply one fixed point size, from 8 to 24, to the selected text of
' RichTextBoxPrintCtrl1 by assigning a new Font to its SelectionFont. The Font is built from three
' inputs read fresh at each click: the family name from the item selected in ComboBoxEx1, the
' handler's own size, and a single style picked from the toggles ButtonX16 to ButtonX19. Once the
' font is set, the handler writes the same size as text into ButtonX2, which therefore shows the
' last size applied without an exception. No state is kept between clicks, the handlers never call
' one another, and they may run in any order.
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies 8 points in the chosen typeface. Only one style is ever used. The toggles are tested
    ''' in the order ButtonX16, ButtonX17, ButtonX18, ButtonX19, and the first checked one wins, so
    ''' pressing Bold and Italic together gives Bold alone. The other size handlers below repeat
    ''' this body with only the size and the ButtonX2 text changed, so a change to the rules must be
    ''' made in all eleven here and in the five from 26 points up in TextPad.FilesAndMenus.vb.
    ''' </summary>
    Private Sub ButtonItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem44.Click
        ' Everything runs inside one Try whose Catch is empty, so any exception ends the handler
        ' with no message. If ComboBoxEx1 has no selected item, SelectedItem.ToString throws in
        ' the very first Font call, before any assignment, so neither the selection font nor
        ' ButtonX2 changes.
        Try
            ' Bold is tested first and its branch makes a single assignment, so once ButtonX16 is
            ' checked the states of ButtonX17, ButtonX18 and ButtonX19 are never read.
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Bold)
            Else
                ' Each Else branch first sets Regular and may then overwrite it, and the last
                ' assignment reached is the one that stays. Example: with ButtonX17 and ButtonX19
                ' both checked, this line sets 8-point Regular and the next sets 8-point Italic.
                ' ButtonX19 is never tested, so the selection ends as 8-point Italic.
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Regular)
                    ' Underline wins only when ButtonX16 and ButtonX17 are both unchecked,
                    ' whatever ButtonX19 holds.
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            ' Strikeout has the lowest priority and applies only when the three
                            ' toggles before it are all unchecked.
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Strikeout)
                        Else
                            ' Reached only when no toggle is checked, after three earlier Regular
                            ' assignments at the same size. The result is plain text even if the
                            ' selection had styles before, because the whole selection takes this
                            ' one font.
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 8, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ' The literal must stay equal to the size passed to Font above, because ButtonX2 is
            ' the only place the applied size is written. It runs only when every Font call above
            ' succeeded.
            ButtonX2.Text = "8"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 9 points, with the same chain. Example: with ButtonX16 and ButtonX18 checked, the result is
    ''' 9-point Bold and ButtonX2 shows 9. No underline is applied, since the Bold branch never
    ''' looks at ButtonX18.
    ''' </summary>
    Private Sub ButtonItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem43.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 9, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "9"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 10 points. The Font(String, Single, FontStyle) constructor measures size in points by
    ''' default, so the number passed here and the text later put in ButtonX2 are the same value.
    ''' </summary>
    Private Sub ButtonItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem42.Click
        Try
            ' With none of the toggles checked, the chain falls through all four Else branches and
            ' the selection becomes 10-point Regular in the chosen family. Any mix of fonts or
            ' styles in the selection is replaced by this one font.
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 10, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "10"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 11 points, the last of the one-point steps 8, 9, 10, 11, 12. From 12 upward the sizes rise
    ''' by two.
    ''' </summary>
    Private Sub ButtonItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click
        Try
            If ButtonX16.Checked = True Then
                ' The family name is the ToString text of the item selected in ComboBoxEx1 at this
                ' click, so typeface and size are always applied together in one font.
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 11, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "11"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 12 points. Only a single FontStyle value is passed, never several joined with Or, so text
    ''' that was bold and italic before ends with at most one style after this click.
    ''' </summary>
    Private Sub ButtonItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem40.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 12, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "12"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 14 points, the first of the two-point steps that run up to 24.
    ''' </summary>
    Private Sub ButtonItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem39.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 14, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "14"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 16 points. Suppose the chosen family has a regular face but no italic one. Then the Font
    ''' constructor throws ArgumentException on the Italic line after the Regular assignment just
    ''' above has already run. The selection is left at 16-point Regular while ButtonX2 keeps its
    ''' earlier text.
    ''' </summary>
    Private Sub ButtonItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem38.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 16, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "16"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 18 points. Clicking the handler for the size already shown in ButtonX2 still rebuilds and
    ''' reapplies the font, so it also takes up the current family and toggles.
    ''' </summary>
    Private Sub ButtonItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem37.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 18, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "18"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 20 points. A new Font is built for every assignment reached: one when Bold is checked, two
    ''' for Italic, three for Underline, and four for Strikeout or when no toggle is checked.
    ''' </summary>
    Private Sub ButtonItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem36.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 20, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "20"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 22 points. Nothing here depends on the size applied before, so jumping from 8 straight to 22
    ''' gives the same result as stepping through the sizes in between.
    ''' </summary>
    Private Sub ButtonItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem35.Click
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 22, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ButtonX2.Text = "22"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The largest size in this file, 24 points. The style rules are those of the 8-point handler.
    ''' </summary>
    Private Sub ButtonItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem34.Click
        ' Any exception is swallowed here as in every other handler. No handler among these sets a
        ' size above 24.
        Try
            If ButtonX16.Checked = True Then
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Bold)
            Else
                RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Regular)
                If ButtonX17.Checked = True Then
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Italic)
                Else
                    RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Regular)
                    If ButtonX18.Checked = True Then
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Underline)
                    Else
                        RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Regular)
                        If ButtonX19.Checked = True Then
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Strikeout)
                        Else
                            RichTextBoxPrintCtrl1.SelectionFont = New Font(ComboBoxEx1.SelectedItem.ToString, 24, FontStyle.Regular)
                        End If
                    End If
                End If
            End If
            ' ButtonX2 shows 24 only when the handler reaches this line. After an exception it
            ' keeps whatever size was shown before.
            ButtonX2.Text = "24"
        Catch ex As Exception

        End Try
    End Sub
End Class
