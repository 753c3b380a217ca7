' Stand-in for the DevComponents.DotNetBar control library, which no package registry serves.
' Each type is built on the Windows Forms control it resembles and holds only what TelveVik calls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Enum eButtonColor
        OrangeWithBackground
    End Enum

    Public Enum eImagePosition
        Top
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Class RoundRectangleShapeDescriptor
        Public Sub New(ByVal cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub

        Public Property CornerSize As Integer
    End Class

    ''' <summary>A button that can stay pressed (Checked) and drop down its SubItems as a menu.</summary>
    Public Class ButtonX
        Inherits Button

        Private ReadOnly dropDown As New ContextMenuStrip()
        Private isChecked As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property AntiAlias As Boolean
        Public Property ColorTable As eButtonColor
        Public Property ImageFixedSize As Size
        Public Property ImagePosition As eImagePosition
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle
        Public Property AutoCheckOnClick As Boolean

        Public Property Checked As Boolean
            Get
                Return isChecked
            End Get
            Set(ByVal value As Boolean)
                If isChecked <> value Then
                    isChecked = value
                    Invalidate()
                End If
            End Set
        End Property

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return dropDown.Items
            End Get
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            If SubItems.Count > 0 Then dropDown.Show(Me, New Point(0, Height))
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Checked Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End Sub
    End Class

    ''' <summary>A menu item; AutoCheckOnClick flips Checked before Click is raised.</summary>
    Public Class ButtonItem
        Inherits ToolStripMenuItem

        Public Property AutoCheckOnClick As Boolean
            Get
                Return CheckOnClick
            End Get
            Set(ByVal value As Boolean)
                CheckOnClick = value
            End Set
        End Property

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    ''' <summary>A group of menu items, shown as a submenu.</summary>
    Public Class ItemContainer
        Inherits ButtonItem
    End Class

    ''' <summary>Shows an item's SubItems as the context menu of the controls it is set on.</summary>
    Public Class ContextMenuBar
        Inherits Component

        Public Sub SetContextMenuEx(ByVal control As Control, ByVal item As ButtonItem)
            ' The sub items move to a menu of their own: an item's own drop-down shown with no bar
            ' under it fails to paint under Mono, and Mono's Add leaves an item in its old owner.
            Dim items(item.SubItems.Count - 1) As ToolStripItem
            item.SubItems.CopyTo(items, 0)
            item.SubItems.Clear()
            Dim menu As New ContextMenuStrip()
            menu.Items.AddRange(items)
            AddHandler control.MouseUp,
                Sub(sender As Object, e As MouseEventArgs)
                    If e.Button = MouseButtons.Right Then menu.Show(control, e.Location)
                End Sub
        End Sub
    End Class

    ''' <summary>A button that lets the user pick a colour.</summary>
    Public Class ColorPickerButton
        Inherits Button

        Public Property SelectedColor As Color
        Public Event SelectedColorChanged As EventHandler

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Using dialog As New ColorDialog()
                dialog.Color = SelectedColor
                If dialog.ShowDialog(Me) = DialogResult.OK AndAlso dialog.Color <> SelectedColor Then
                    SelectedColor = dialog.Color
                    RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
                End If
            End Using
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A panel that shows its Text as a caption along its top.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 4), ForeColor)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
    End Class

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
    End Class

    Public Class TabControlPanel
        Inherits TabPage
    End Class

    ''' <summary>The tab of a TabControlPanel: its Text is the attached page's caption.</summary>
    Public Class TabItem
        Inherits Component

        Public Property AttachedControl As TabControlPanel

        Public Property Text As String
            Get
                Return AttachedControl.Text
            End Get
            Set(ByVal value As String)
                AttachedControl.Text = value
            End Set
        End Property
    End Class

    Public Class StyleManager
    End Class

    Public Class SuperTooltip
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property TextColor As Color
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A font list. Its SelectedItem keeps the selection when set to a value not in the list, and
    ''' clears it when set to Nothing. Every choice by the user raises SelectionChangeCommitted, as
    ''' on Windows: Mono raises it only for a click in the list, not for keys or the mouse wheel.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Sub LoadFonts()
            Items.Clear()
            For Each family As FontFamily In FontFamily.Families
                Items.Add(family.Name)
            Next
        End Sub

        Public Shadows Property SelectedItem As Object
            Get
                Return MyBase.SelectedItem
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse Items.Contains(value) Then MyBase.SelectedItem = value
            End Set
        End Property

        Protected Overrides Sub WndProc(ByRef m As Message)
            Dim before As Integer = SelectedIndex
            MyBase.WndProc(m)
            If SelectedIndex <> before Then OnSelectionChangeCommitted(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A track bar that shows its Text below the track and keeps a background style.</summary>
    Public Class Slider
        Inherits TrackBar

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.Bottom)
        End Sub
    End Class

End Namespace
