Imports System.IO
Imports System.Drawing.Printing
Imports System.Linq

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    Inherits EditorTest

    <Fact>
    Public Sub StyleTogglesAddAndTakeAwayOnlyTheirOwnStyleAndFollowTheSelection()
        ' Bold then Italic must give Bold Or Italic; Bold again plus Strikeout must give Italic Or
        ' Strikeout, so each button adds or removes only its own bit.
        TypeAndSelect("styled")
        Click(Pad.ButtonX16)
        Click(Pad.ButtonX17)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, Read(Function() Editor.SelectionFont.Style))
        Assert.True(Read(Function() Pad.ButtonX16.Checked))
        Assert.True(Read(Function() Pad.ButtonX17.Checked))
        Click(Pad.ButtonX16)
        Click(Pad.ButtonX19)
        Assert.Equal(FontStyle.Italic Or FontStyle.Strikeout, Read(Function() Editor.SelectionFont.Style))
        Assert.False(Read(Function() Pad.ButtonX16.Checked))
        ' The checked states of ButtonItem52 and ButtonItem49 must follow the new style too: 52
        ' on, 49 off.
        Assert.True(Read(Function() Pad.ButtonItem52.Checked))
        Assert.False(Read(Function() Pad.ButtonItem49.Checked))
    End Sub

    <Fact>
    Public Sub ASelectionAcrossTwoFontsKeepsThemThroughTheFontListAndTheStyleToggles()
        TypeAndSelect("ab cd")
        Dim family = Read(Function() CStr(Pad.ComboBoxEx1.Items(0)))
        ' The chosen family covers all of 'ab cd'; then 'ab' alone gets 20 pt Bold in the editor's
        ' own family, so the reselected range spans two fonts.
        ChooseFamily(family)
        OnUi(Sub()
                 Editor.Select(0, 2)
                 Editor.SelectionFont = New Font(Editor.Font.FontFamily, 20, FontStyle.Bold)
                 Editor.Select(0, 5)
             End Sub)
        Settle()
        ' After both clicks on the mixed range, each run must keep its own font: 'ab' exactly 20
        ' pt Bold, 'cd' the chosen family in Regular.
        Click(Pad.ButtonX16)
        Click(Pad.ButtonItem46)
        OnUi(Sub() Editor.Select(0, 2))
        Settle()
        Assert.Equal(New Font(Editor.Font.FontFamily, 20, FontStyle.Bold), Read(Function() Editor.SelectionFont))
        OnUi(Sub() Editor.Select(3, 2))
        Assert.Equal(family, Read(Function() Editor.SelectionFont.FontFamily.Name))
        Assert.Equal(FontStyle.Regular, Read(Function() Editor.SelectionFont.Style))
    End Sub

    <Fact>
    Public Sub SizeItemsTakeTheFirstCheckedStyle()
        ' With Italic and Strikeout checked the size item applies only Italic, and once Bold is
        ' also checked it applies only Bold, so Bold comes before Italic, and Italic before
        ' Strikeout.
        TypeAndSelect("sized")
        OnUi(Sub()
                 Pad.ComboBoxEx1.SelectedIndex = 0
                 Pad.ButtonX17.Checked = True
                 Pad.ButtonX19.Checked = True
                 Pad.ButtonItem30.PerformClick()
             End Sub)
        Assert.Equal(48.0F, Read(Function() Editor.SelectionFont.Size))
        Assert.Equal(FontStyle.Italic, Read(Function() Editor.SelectionFont.Style))
        OnUi(Sub()
                 Pad.ButtonX16.Checked = True
                 Pad.ButtonItem31.PerformClick()
             End Sub)
        Assert.Equal(FontStyle.Bold, Read(Function() Editor.SelectionFont.Style))
        Assert.Equal(36.0F, Read(Function() Editor.SelectionFont.Size))
    End Sub

    <Fact>
    Public Sub OpenAndSaveKeepTextFilesPlainAndOtherFilesRich()
        Dim plain = Path.Combine(Folder, "plain.txt")
        Dim rich = Path.Combine(Folder, "rich.tpf")
        TypeAndSelect("kept words")
        ' A .txt name must save plain text and a .tpf name rich text starting with {\rtf; the
        ' loads below check the same rule when reading.
        ClickModal(Pad.ButtonX4)
        AnswerFileDialog(plain)
        Assert.Equal("kept words", File.ReadAllText(plain).TrimEnd())
        Click(Pad.GlassButton1)
        ClickModal(Pad.GlassButton3)
        AnswerFileDialog(rich)
        Assert.StartsWith("{\rtf", File.ReadAllText(rich))

        ' RTF-looking content in the .txt file shows it is read as plain text: the braces must
        ' appear literally in the editor.
        File.WriteAllText(plain, "{\rtf1 not rich}")
        ClickModal(Pad.ButtonX6)
        AnswerFileDialog(plain)
        Assert.Equal("{\rtf1 not rich}", Read(Function() Editor.Text))
        Click(Pad.GlassButton1)
        ClickModal(Pad.GlassButton4)
        AnswerFileDialog(rich)
        ' The .tpf file was saved from 'kept words', so reading it as rich text must give those
        ' words back, not markup.
        Assert.Equal("kept words", Read(Function() Editor.Text.TrimEnd()))
        AssertListedAsRecent(rich)
    End Sub

    <Fact>
    Public Sub RecentFilesReopenTextFilesPlainAndOpenNothingForNoEntryOrAMissingFile()
        Dim plain = Path.Combine(Folder, "recent.txt")
        File.WriteAllText(plain, "{\rtf1 not rich}")
        ClickModal(Pad.ButtonX3)
        AnswerFileDialog(plain)
        Click(Pad.ButtonX5)
        Click(Pad.GlassButton1)
        OnUi(Sub() Pad.ListBox1.SelectedItem = plain)
        DoubleClickRecentFiles()
        Assert.Equal("{\rtf1 not rich}", Read(Function() Editor.Text))

        Click(Pad.GlassButton1)
        ' With no entry selected the double-click must do nothing, leaving the start panel open.
        OnUi(Sub() Pad.ListBox1.ClearSelected())
        DoubleClickRecentFiles()
        Assert.True(Read(Function() Pad.startpanel.Visible))
        File.Delete(plain)
        OnUi(Sub() Pad.ListBox1.SelectedItem = plain)
        ' The file is gone but still listed; the double-click is posted with BeginInvoke because
        ' it shows a message box, whose text must name the missing path.
        Pad.BeginInvoke(New Action(AddressOf DoubleClickRecentFiles))
        Assert.Contains(plain, AnswerMessage())
        Assert.Equal("{\rtf1 not rich}", Read(Function() Editor.Text))
        Assert.True(Read(Function() Pad.startpanel.Visible))
    End Sub

    <Fact>
    Public Sub FindSaysWhenTheTextIsNotThere()
        TypeAndSelect("hello world")
        ' The selection (1,2) is set first so the failed search can be seen to leave it as it was.
        OnUi(Sub() Editor.Select(1, 2))
        ClickModal(Pad.ButtonX28)
        AnswerInput("absent")
        Assert.Equal("Text not found", AnswerMessage())
        AssertSelection(1, 2)
    End Sub

    <Fact>
    Public Sub WordCountTakesARunOfWhiteSpaceAsOneGap()
        ' Leading, trailing and repeated spaces give 3 words; a line feed followed by a tab is one
        ' gap, giving 2.
        TypeAndSelect("   one    two three   ")
        Assert.Equal("3", Read(Function() Pad.wordcount.Text))
        TypeAndSelect("one" & vbLf & vbTab & "two")
        Assert.Equal("2", Read(Function() Pad.wordcount.Text))
    End Sub

    <Fact>
    Public Sub PrintRunsOverSeveralPagesAndASecondPrintStartsAgain()
        ' 600 copies of the sentence make text far longer than one page.
        TypeAndSelect(String.Join(" ", Enumerable.Repeat("Many words to fill several printed pages.", 600)))
        Dim pages = Read(Function()
                             Dim counts As New List(Of Integer)
                             ' Pages are drawn in memory by a PreviewPrintController; the second
                             ' print must give as many pages as the first, so each print starts
                             ' again from the first character.
                             Dim preview As New PreviewPrintController()
                             Dim printer = Pad.PrintDocument1.PrintController
                             Pad.PrintDocument1.PrintController = preview
                             Try
                                 For i As Integer = 1 To 2
                                     Pad.PrintDocument1.Print()
                                     counts.Add(preview.GetPreviewPageInfo().Length)
                                 Next
                             Finally
                                 Pad.PrintDocument1.PrintController = printer
                             End Try
                             Return counts
                         End Function)
        Assert.True(pages(0) > 1)
        Assert.Equal(pages(0), pages(1))
    End Sub

    <Fact>
    Public Sub UndoRedoSpeechAndPreviewWaitForSomethingToActOn()
        ' With an empty document and no undo history, all four buttons start disabled; text
        ' enables speech and preview.
        Assert.False(Read(Function() Pad.ButtonX21.Enabled))
        Assert.False(Read(Function() Pad.ButtonX22.Enabled))
        Assert.False(Read(Function() Pad.ButtonX39.Enabled))
        Assert.False(Read(Function() Pad.ButtonX29.Enabled))
        TypeAndSelect("something")
        Assert.True(Read(Function() Pad.ButtonX39.Enabled))
        Assert.True(Read(Function() Pad.ButtonX29.Enabled))
    End Sub
End Class
