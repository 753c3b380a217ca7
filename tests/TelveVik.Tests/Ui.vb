Imports System.Linq
Imports System.Threading

''' <summary>
''' Starts the program as its own start does (My.Application.Run, whose main form is the default
''' TextPad instance) on one UI thread for all tests, and drives that window from the test thread.
''' </summary>
Public Module Ui
    Private ReadOnly Started As New ManualResetEventSlim()
    Private TheForm As TelveVik.TextPad

    Public ReadOnly Property Pad As TelveVik.TextPad
        Get
            SyncLock Started
                If TheForm Is Nothing AndAlso Not Started.IsSet Then
                    Dim thread As New Thread(AddressOf RunProgram) With {.IsBackground = True}
                    thread.SetApartmentState(ApartmentState.STA)
                    thread.Start()
                    Started.Wait(TimeSpan.FromSeconds(60))
                End If
            End SyncLock
            Return TheForm
        End Get
    End Property

    Private Sub RunProgram()
        Dim shown As New System.Windows.Forms.Timer() With {.Interval = 50}
        AddHandler shown.Tick, Sub()
                                   shown.Stop()
                                   TheForm = TelveVik.My.MyProject.Forms.TextPad
                                   Started.Set()
                               End Sub
        shown.Start()
        TelveVik.My.MyProject.Application.Run(New String() {})
    End Sub

    Public Sub OnUi(ByVal action As Action)
        Pad.Invoke(action)
    End Sub

    Public Function Read(Of T)(ByVal value As Func(Of T)) As T
        Return DirectCast(Pad.Invoke(value), T)
    End Function

    ''' <summary>Clicks a control as a user does, and lets the program's timer run once after it.</summary>
    Public Sub Click(ByVal button As Object)
        OnUi(Sub() button.PerformClick())
        Settle()
    End Sub

    ''' <summary>Starts a click that opens a modal window; the test then answers that window.</summary>
    Public Sub ClickModal(ByVal button As Object)
        Pad.BeginInvoke(New Action(Sub() button.PerformClick()))
    End Sub

    Public Sub Settle()
        Thread.Sleep(250)
        OnUi(Sub() Application.DoEvents())
    End Sub

    Public Function WaitForForm(ByVal match As Func(Of Form, Boolean)) As Form
        For i As Integer = 1 To 200
            Dim found = Read(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(match))
            If found IsNot Nothing AndAlso Read(Function() found.Visible) Then Return found
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("no such window opened")
    End Function

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Press(ByVal window As Form, ByVal text As String)
        OnUi(Sub() AllControls(window).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick())
    End Sub

    ''' <summary>Types a path into the open or save file dialog and presses its Open or Save button.</summary>
    Public Sub AnswerFileDialog(ByVal path As String)
        Dim dialog = WaitForForm(Function(f) f.GetType().Name = "DialogForm")
        OnUi(Sub()
                 AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                 AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
             End Sub)
        Settle()
    End Sub

    ''' <summary>Types into the InputBox and presses OK.</summary>
    Public Sub AnswerInput(ByVal text As String)
        Dim box = WaitForForm(Function(f) AllControls(f).OfType(Of TextBox)().Any() AndAlso f.GetType().Name = "Form")
        OnUi(Sub() AllControls(box).OfType(Of TextBox)().First().Text = text)
        Press(box, "OK")
        Settle()
    End Sub

    ''' <summary>Waits for a message box, returns its message and presses OK.</summary>
    Public Function AnswerMessage() As String
        Dim box = WaitForForm(Function(f) f.GetType().Name = "MessageBoxForm")
        Dim message = Read(Function() CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
        Press(box, "OK")
        Settle()
        Return message
    End Function

    ''' <summary>An empty document in the default font, the start panel closed, as after a New.</summary>
    Public Sub Fresh()
        OnUi(Sub()
                 For Each leftOpen In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Pad).ToList()
                     leftOpen.Close()
                 Next
             End Sub)
        Click(Pad.ButtonX5)
        OnUi(Sub()
                 Pad.TabControl1.SelectedTab = Pad.TabControlPanel1
                 Pad.startpanel.Hide()
                 Pad.RichTextBoxPrintCtrl1.SelectionFont = Pad.RichTextBoxPrintCtrl1.Font
                 Pad.RichTextBoxPrintCtrl1.SelectionColor = Color.Black
                 Pad.RichTextBoxPrintCtrl1.ClearUndo()
             End Sub)
        Settle()
    End Sub

    ''' <summary>Puts text in the editor and selects it whole.</summary>
    Public Sub TypeAndSelect(ByVal text As String)
        OnUi(Sub()
                 Pad.RichTextBoxPrintCtrl1.Text = text
                 Pad.RichTextBoxPrintCtrl1.SelectAll()
             End Sub)
        Settle()
    End Sub

    ''' <summary>Raises a control's event as its own input handling does, through its protected On... method.</summary>
    Public Sub RaiseOn(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Picks a family in the font list as a click in its drop-down does.</summary>
    Public Sub ChooseFamily(ByVal family As String)
        OnUi(Sub()
                 Pad.ComboBoxEx1.SelectedItem = family
                 RaiseOn(Pad.ComboBoxEx1, "OnSelectionChangeCommitted", EventArgs.Empty)
             End Sub)
        Settle()
    End Sub

    ''' <summary>Double-clicks Recent Files on its selected entry, if any.</summary>
    Public Sub DoubleClickRecentFiles()
        OnUi(Sub() RaiseOn(Pad.ListBox1, "OnDoubleClick", EventArgs.Empty))
    End Sub

    Public Sub ShowTab(ByVal page As TabPage)
        OnUi(Sub() Pad.TabControl1.SelectedTab = page)
    End Sub

    Public Const Marker As String = "TelveVikMarker"

    ''' <summary>
    ''' Puts text and a second format on the clipboard: a handler that pastes through the clipboard
    ''' and puts back only the text leaves the second format out.
    ''' </summary>
    Public Sub PutTextAndMarkerOnClipboard(ByVal text As String)
        OnUi(Sub()
                 Dim data As New DataObject()
                 data.SetText(text)
                 data.SetData(Marker, "marker")
                 Clipboard.SetDataObject(data, True)
             End Sub)
    End Sub
End Module
