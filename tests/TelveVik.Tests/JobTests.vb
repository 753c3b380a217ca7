Imports System.IO
Imports System.Linq
Imports System.Threading.Tasks

''' <summary>One short test for each job of the program, driven through its own window.</summary>
Public Class JobTests
    Inherits EditorTest

    <Fact>
    Public Sub MenuButtonShowsAndHidesTheStartPanel()
        ' Click waits 250 ms and pumps messages once, so the panel state read next already
        ' reflects each click.
        Click(Pad.GlassButton1)
        Assert.True(Read(Function() Pad.startpanel.Visible))
        Click(Pad.GlassButton1)
        Assert.False(Read(Function() Pad.startpanel.Visible))
    End Sub

    <Fact>
    Public Sub NewClearsTheDocument()
        ' The document is emptied in two ways: through ButtonX5 directly, then through
        ' GlassButton2 on the start panel that GlassButton1 opens; the second way must also close
        ' that panel.
        TypeAndSelect("old text")
        Click(Pad.ButtonX5)
        Assert.Equal("", Read(Function() Editor.Text))
        TypeAndSelect("old text")
        Click(Pad.GlassButton1)
        Click(Pad.GlassButton2)
        Assert.Equal("", Read(Function() Editor.Text))
        Assert.False(Read(Function() Pad.startpanel.Visible))
    End Sub

    <Fact>
    Public Sub OpenReadsATextFileAndListsIt()
        Dim file = Path.Combine(Folder, "letter.txt")
        IO.File.WriteAllText(file, "plain words")
        ' ClickModal posts the click with BeginInvoke, so the test thread stays free to find and
        ' answer the file dialog the click opens; Click would block in Invoke until that modal
        ' dialog closed.
        ClickModal(Pad.ButtonX3)
        AnswerFileDialog(file)
        Assert.Equal("plain words", Read(Function() Editor.Text))
        AssertListedAsRecent(file)
    End Sub

    <Fact>
    Public Sub SaveWritesTheDocumentAndListsIt()
        Dim file = Path.Combine(Folder, "saved.txt")
        TypeAndSelect("saved words")
        ClickModal(Pad.ButtonX1)
        AnswerFileDialog(file)
        ' TrimEnd allows for a line end that the saved file may carry after the words.
        Assert.Equal("saved words", IO.File.ReadAllText(file).TrimEnd())
        AssertListedAsRecent(file)
    End Sub

    <Fact>
    Public Sub DoubleClickOnARecentFileReopensIt()
        ' The .rtf name sends the save and the reopen down the non-text path, the one RuleTests
        ' shows files not ending in .txt take.
        Dim file = Path.Combine(Folder, "recent.rtf")
        TypeAndSelect("remembered in four words")
        ClickModal(Pad.ButtonX1)
        AnswerFileDialog(file)
        ' The editor is emptied before the reopen, so the text checked below can only come from
        ' the file.
        Click(Pad.ButtonX5)
        Click(Pad.GlassButton1)
        ' Selecting the entry and then raising OnDoubleClick stands in for a user's double-click
        ' on that entry.
        OnUi(Sub() Pad.ListBox1.SelectedItem = file)
        DoubleClickRecentFiles()
        Assert.Equal("remembered in four words", Read(Function() Editor.Text.TrimEnd()))
        ' 'remembered in four words' splits into 4, so the word count must be worked out from the
        ' text the reopen loaded.
        Assert.Equal("4", Read(Function() Pad.wordcount.Text))
        Assert.False(Read(Function() Pad.startpanel.Visible))
    End Sub

    <Fact>
    Public Sub AboutShowsAndBackHidesTheAboutPanel()
        Click(Pad.GlassButton1)
        ' Both buttons act on the same OptionsPanel, whose header PanelEx3 switches between 'About
        ' TextPad' and 'Recent Files'.
        Click(Pad.GlassButton5)
        Assert.True(Read(Function() Pad.OptionsPanel.Visible))
        Assert.Equal("About TextPad", Read(Function() Pad.PanelEx3.Text))
        Click(Pad.GlassButton6)
        Assert.False(Read(Function() Pad.OptionsPanel.Visible))
        Assert.Equal("Recent Files", Read(Function() Pad.PanelEx3.Text))
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboard()
        TypeAndSelect("abc def")
        ' In 'abc def', (0,3) is 'abc' and (4,3) is 'def'; copying the first over the second gives
        ' 'abc abc', then cutting (0,4) leaves 'abc' and puts 'abc ' on the clipboard.
        OnUi(Sub() Editor.Select(0, 3))
        Click(Pad.ButtonX9)
        OnUi(Sub() Editor.Select(4, 3))
        Click(Pad.ButtonX7)
        Assert.Equal("abc abc", Read(Function() Editor.Text.TrimEnd()))
        OnUi(Sub() Editor.Select(0, 4))
        Click(Pad.ButtonX8)
        Assert.Equal("abc", Read(Function() Editor.Text.TrimEnd()))
        Assert.Equal("abc ", Read(Function() Clipboard.GetText()))
    End Sub

    <Fact>
    Public Sub UndoAndRedoFollowTheEditorHistory()
        ' The edit goes through SelectedText, as typing does, on top of the undo history that
        ' Fresh cleared, so one undo returns to an empty editor.
        OnUi(Sub() Editor.SelectedText = "typed")
        ' Settle lets pending UI work run before the undo button's state is read.
        Settle()
        Assert.True(Read(Function() Pad.ButtonX21.Enabled))
        Click(Pad.ButtonX21)
        Assert.Equal("", Read(Function() Editor.Text))
        Assert.True(Read(Function() Pad.ButtonX22.Enabled))
        Click(Pad.ButtonX22)
        Assert.Equal("typed", Read(Function() Editor.Text))
    End Sub

    <Fact>
    Public Sub FontFamilyAppliesTheChosenFamilyAtTheShownSize()
        TypeAndSelect("family")
        Dim family = Read(Function() CStr(Pad.ComboBoxEx1.Items(Pad.ComboBoxEx1.Items.Count - 1)))
        ' ChooseFamily raises SelectionChangeCommitted, the event a user's pick fires; setting
        ' SelectedItem from code alone does not raise it.
        ChooseFamily(family)
        Dim font = Read(Function() Editor.SelectionFont)
        Assert.Equal(family, font.FontFamily.Name)
        ' The expected size is read from ButtonX2's text, so a family change must keep the size
        ' shown there.
        Assert.Equal(CSng(Read(Function() Pad.ButtonX2.Text)), font.Size)
        Assert.Equal(family, Read(Function() Pad.ComboBoxEx1.SelectedItem))
    End Sub

    <Fact>
    Public Sub SizeItemsApplyTheirSizeInTheChosenFamily()
        TypeAndSelect("sized")
        ' Index 0 fixes the family that the size item must keep; 72 is then expected both in the
        ' font and in ButtonX2's text.
        OnUi(Sub() Pad.ComboBoxEx1.SelectedIndex = 0)
        Click(Pad.ButtonItem29)
        Assert.Equal(72.0F, Read(Function() Editor.SelectionFont.Size))
        Assert.Equal(Read(Function() CStr(Pad.ComboBoxEx1.SelectedItem)), Read(Function() Editor.SelectionFont.FontFamily.Name))
        Assert.Equal("72", Read(Function() Pad.ButtonX2.Text))
    End Sub

    <Fact>
    Public Sub BoldTogglesOnAndOff()
        TypeAndSelect("strong")
        Click(Pad.ButtonX16)
        Assert.Equal(FontStyle.Bold, Read(Function() Editor.SelectionFont.Style))
        Assert.True(Read(Function() Pad.ButtonX16.Checked))
        Click(Pad.ButtonX16)
        Assert.Equal(FontStyle.Regular, Read(Function() Editor.SelectionFont.Style))
    End Sub

    <Fact>
    Public Sub ContextMenuOpensOnRightClickAndStylesAndAligns()
        TypeAndSelect("menu")
        ' RaiseOn calls the protected OnMouseUp, the path a real right-button release takes, with
        ' the pointer at 5,5 inside the editor.
        OnUi(Sub() RaiseOn(Editor, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Assert.True(Read(Function() Pad.ItemContainer1.GetCurrentParent().Visible))
        Click(Pad.ButtonItem47)
        Assert.Equal(FontStyle.Italic, Read(Function() Editor.SelectionFont.Style))
        Click(Pad.ButtonItem51)
        Assert.Equal(HorizontalAlignment.Right, Read(Function() Editor.SelectionAlignment))
        ' The menu is a strip, not a form, so Fresh would not close it; it is hidden here so it
        ' does not stay open over the shared window.
        OnUi(Sub() Pad.ItemContainer1.GetCurrentParent().Hide())
    End Sub

    <Fact>
    Public Sub ColourPickerColoursTheSelection()
        TypeAndSelect("colour")
        ' The colour dialog is driven through its inner controls: the third SmallColorControl
        ' swatch is clicked, and red, green and blue are read from the fourth, fifth and sixth
        ' text boxes.
        ClickModal(Pad.ColorPickerButton1)
        Dim dialog = WaitForForm(Function(f) f.Text = "Color")
        Dim picked = Read(Function()
                              Dim swatch = AllControls(dialog).Where(Function(c) c.GetType().Name = "SmallColorControl").ElementAt(2)
                              RaiseOn(swatch, "OnClick", EventArgs.Empty)
                              Dim rgb = AllControls(dialog).OfType(Of TextBox)().Skip(3).Select(Function(t) CInt(t.Text)).ToArray()
                              Return Color.FromArgb(rgb(0), rgb(1), rgb(2))
                          End Function)
        Press(dialog, "OK")
        Settle()
        ' The pick must differ from black, the colour Fresh gives the selection, or the last check
        ' would pass without the dialog doing anything.
        Assert.NotEqual(Color.Black.ToArgb(), picked.ToArgb())
        Assert.Equal(picked.ToArgb(), Read(Function() Editor.SelectionColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub QuickStyleSetsItsFontAndColour()
        TypeAndSelect("quick")
        Click(Pad.ButtonX13)
        Dim font = Read(Function() Editor.SelectionFont)
        Assert.Equal(20.0F, font.Size)
        Assert.Equal(FontStyle.Bold, font.Style)
        Assert.Equal(Color.Green.ToArgb(), Read(Function() Editor.SelectionColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub AlignmentButtonsAlignTheParagraph()
        TypeAndSelect("aligned")
        ' Centre is set first, so the Left check afterwards can only pass if ButtonX23 changed the
        ' alignment back.
        Click(Pad.ButtonX24)
        Assert.Equal(HorizontalAlignment.Center, Read(Function() Editor.SelectionAlignment))
        Click(Pad.ButtonX23)
        Assert.Equal(HorizontalAlignment.Left, Read(Function() Editor.SelectionAlignment))
    End Sub

    <Fact>
    Public Sub SuperscriptAndSubscriptKeepTheTextAndCollapseTheSelection()
        TypeAndSelect("a word here")
        ' In 'a word here', (2,4) covers 'word' and must end collapsed at 2+4=6; (7,4) covers
        ' 'here' and must end at 11, the end of the text.
        OnUi(Sub() Editor.Select(2, 4))
        Click(Pad.ButtonX41)
        Assert.Equal("a word here", Read(Function() Editor.Text))
        AssertSelection(6, 0)
        OnUi(Sub() Editor.Select(7, 4))
        Click(Pad.ButtonX42)
        Assert.Equal("a word here", Read(Function() Editor.Text))
        AssertSelection(11, 0)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheEditor()
        TypeAndSelect("gone soon")
        Click(Pad.ButtonX43)
        Assert.Equal("", Read(Function() Editor.Text))
    End Sub

    <Fact>
    Public Sub FindSelectsTheFirstMatch()
        TypeAndSelect("hello world, hello")
        ' The caret starts at 0, before the first match: 'lo w' first occurs at index 3 of 'hello
        ' world, hello', so the selection becomes (3,4).
        OnUi(Sub() Editor.Select(0, 0))
        ClickModal(Pad.ButtonX28)
        AnswerInput("lo w")
        AssertSelection(3, 4)
    End Sub

    <Fact>
    Public Sub SelectAllSelectsTheWholeText()
        TypeAndSelect("all of it")
        ' The selection is cleared first, so only ButtonX27 can produce the length 9 of 'all of
        ' it'.
        OnUi(Sub() Editor.Select(0, 0))
        Click(Pad.ButtonX27)
        Assert.Equal(9, Read(Function() Editor.SelectionLength))
    End Sub

    <Fact>
    Public Sub DateAndTimeStampsTheDocument()
        ShowTab(Pad.TabControlPanel2)
        Click(Pad.ButtonX31)
        Dim text = Read(Function() Editor.Text)
        ' DateString is today's date as Visual Basic formats it; the stamp must also begin with a
        ' space.
        Assert.Contains(DateString, text)
        Assert.StartsWith(" ", text)
    End Sub

    <Fact>
    Public Sub InsertPicturePutsTheClipboardTextBack()
        ' A real 4 by 4 PNG is written so the file dialog has an existing image to open.
        Dim picture = Path.Combine(Folder, "dot.png")
        Using image As New Bitmap(4, 4)
            image.Save(picture, Imaging.ImageFormat.Png)
        End Using
        ' Text and marker are checked apart afterwards: 'kept' with no marker means the handler
        ' went through the clipboard and put back only its text.
        PutTextAndMarkerOnClipboard("kept")
        ShowTab(Pad.TabControlPanel2)
        ClickModal(Pad.ButtonX30)
        AnswerFileDialog(picture)
        Assert.Equal("kept", Read(Function() Clipboard.GetText()))
        Assert.False(Read(Function() Clipboard.ContainsData(Marker)))
    End Sub

    <Fact>
    Public Sub InsertShapeLoadsItsImageAndPutsTheClipboardTextBack()
        PutTextAndMarkerOnClipboard("kept")
        Click(Pad.ButtonItem3)
        Assert.Equal("kept", Read(Function() Clipboard.GetText()))
        Assert.False(Read(Function() Clipboard.ContainsData(Marker)))
    End Sub

    <Fact>
    Public Sub TypingCountsTheWords()
        TypeAndSelect("one two three")
        Assert.Equal("3", Read(Function() Pad.wordcount.Text))
    End Sub

    <Fact>
    Public Sub TimerShowsThePointerPosition()
        ' The real pointer is moved and Settle lets the timer tick, after which both labels must
        ' show exactly 123 and 234.
        OnUi(Sub() Cursor.Position = New Point(123, 234))
        Settle()
        Assert.Equal("Count X : 123", Read(Function() Pad.Xt.Text))
        Assert.Equal("Count Y : 234", Read(Function() Pad.Yt.Text))
    End Sub

    <Fact>
    Public Sub WordWrapTurnsWrappingOffAndOn()
        ShowTab(Pad.TabControlPanel4)
        ' The first click must turn wrapping off, and the button's Checked state must follow
        ' WordWrap both ways.
        Click(Pad.ButtonX26)
        Assert.False(Read(Function() Editor.WordWrap))
        Assert.False(Read(Function() Pad.ButtonX26.Checked))
        Click(Pad.ButtonX26)
        Assert.True(Read(Function() Editor.WordWrap))
        Assert.True(Read(Function() Pad.ButtonX26.Checked))
    End Sub

    <Fact>
    Public Sub SpeechSpeaksTheDocumentAndStopEndsIt()
        ' The sound device is a pipe that this test reads: espeak-ng waits on it until Stop.
        Dim pipe = Path.Combine(Folder, "speech.pipe")
        ' mkfifo makes a named pipe: opening it blocks until both a reader and a writer have it,
        ' so the test controls when espeak-ng's sound goes anywhere.
        Process.Start("mkfifo", pipe).WaitForExit()
        Dim sound = Path.Combine(Folder, "asoundrc")
        ' This ALSA setting sends the default PCM device, as raw samples, into the pipe, so no
        ' sound hardware is needed.
        IO.File.WriteAllText(sound, "pcm.!default { type file slave.pcm ""null"" file """ & pipe & """ format ""raw"" }")
        ' The system config is listed first and this file after it, so the default device defined
        ' here overrides the system one.
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", "/usr/share/alsa/alsa.conf:" & sound)
        TypeAndSelect("The quick brown fox jumps over the lazy dog, again and again and again.")
        ShowTab(Pad.TabControlPanel4)
        ClickModal(Pad.ButtonX39)
        Dim window = WaitForForm(Function(f) f.Text = "Speech")
        Press(window, "Speak")
        ' Opening the FIFO for reading blocks until espeak-ng opens it for writing, so it runs on
        ' another task with a 20 second limit.
        Dim opened = Task.Run(Function() New FileStream(pipe, FileMode.Open, FileAccess.Read))
        Assert.True(opened.Wait(TimeSpan.FromSeconds(20)))
        Using audio = opened.Result
            Dim buffer(4095) As Byte
            ' One read of up to 4096 bytes proves audio started; espeak-ng must still be running
            ' at that point for Stop to have something to end.
            Assert.True(audio.Read(buffer, 0, buffer.Length) > 0)
            Assert.NotEmpty(Process.GetProcessesByName("espeak-ng"))
            Press(window, "Stop")
            ' Up to 50 polls of 100 ms give Stop five seconds to end every espeak-ng process.
            For i As Integer = 1 To 50
                If Process.GetProcessesByName("espeak-ng").Length = 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Empty(Process.GetProcessesByName("espeak-ng"))
        End Using
        ' The variable is cleared so later tests in the same process get the normal sound setup.
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Nothing)
    End Sub

    ''' <summary>
    ''' The preview is found by its title and cast to PrintPreview so the tests can reach its
    ''' controls.
    ''' </summary>
    Private Shared Function OpenPreview() As TelveVik.PrintPreview
        ShowTab(Pad.TabControlPanel4)
        ClickModal(Pad.ButtonX29)
        Return DirectCast(WaitForForm(Function(f) f.Text = "Print Preview"), TelveVik.PrintPreview)
    End Function

    <Fact>
    Public Sub PrintPreviewShowsTheDocumentAndZooms()
        TypeAndSelect("preview me")
        Dim preview = OpenPreview()
        ' Assert.Same checks identity: the preview must show the window's own PrintDocument1, not
        ' another document.
        Assert.Same(Pad.PrintDocument1, Read(Function() preview.PrintPreviewControl1.Document))
        ' Slider value 3 must give zoom 3.0 and be shown as '300%'.
        OnUi(Sub() preview.Slider1.Value = 3)
        Settle()
        Assert.Equal(3.0, Read(Function() preview.PrintPreviewControl1.Zoom))
        Assert.Equal("300%", Read(Function() preview.Slider1.Text))
    End Sub

    <Fact>
    Public Sub PageSetupChangesTheSharedDocument()
        TypeAndSelect("set me up")
        Dim preview = OpenPreview()
        ClickModal(preview.ButtonX1)
        ' The page setup window is found by its content, a radio button reading Landscape once any
        ' '&' mnemonic mark is removed.
        Dim setup = WaitForForm(Function(f) AllControls(f).OfType(Of RadioButton)().Any(Function(r) r.Text.Replace("&", "") = "Landscape"))
        OnUi(Sub() AllControls(setup).OfType(Of RadioButton)().First(Function(r) r.Text.Replace("&", "") = "Landscape").Checked = True)
        Press(setup, "OK")
        ' Landscape lives on the shared PrintDocument1, so Finally puts portrait back even when
        ' the assertion fails, keeping later tests on the default page.
        Try
            Assert.True(Read(Function() Pad.PrintDocument1.DefaultPageSettings.Landscape))
        Finally
            OnUi(Sub() Pad.PrintDocument1.DefaultPageSettings.Landscape = False)
        End Try
    End Sub

    <Fact>
    Public Sub PrintSendsTheDocumentToThePrinter()
        ' Printing is expected to drop a PDF into HOME/PDF, so success is a rise in the count of
        ' .pdf files there.
        Dim printed = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(printed)
        Dim before = Directory.GetFiles(printed, "*.pdf").Length
        TypeAndSelect("print me")
        Dim preview = OpenPreview()
        OnUi(Sub() preview.PrintPreviewControl1.Refresh())
        Click(preview.ButtonX43)
        ' Up to 120 polls of 500 ms allow a minute for the file to appear.
        For i As Integer = 1 To 120
            If Directory.GetFiles(printed, "*.pdf").Length > before Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.True(Directory.GetFiles(printed, "*.pdf").Length > before)
        Settle()
        Assert.True(Read(Function() Pad.Visible))
    End Sub
End Class
