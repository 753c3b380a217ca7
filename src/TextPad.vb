' Declares a Windows Forms form marked as designer generated, built from DotNetBar buttons, menu
' items and labels plus one glass button, with a native entry point into the Desktop Window
' Manager and a few public fields. The constructor does nothing but call InitializeComponent.
' Dispose releases the component container before the base form cleans up. The control fields are
' declared WithEvents, so any Handles clauses bound to them attach to whichever control is
' assigned to them.
Imports DevComponents.DotNetBar
Imports System.Media
Imports System.Drawing.Printing
Imports System.Runtime
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TextPad
    Inherits System.Windows.Forms.Form

    Const SHARD_PATH As Int32 = 2

    ''' <summary>
    ''' The empty body is bound at run time to the dwmapi.dll export, which exists only where the
    ''' Desktop Window Manager is present. MARGINS goes ByRef so the native side receives a pointer
    ''' to the caller's structure. The Integer result is an HRESULT, where zero means success.
    ''' </summary>
    <DllImport("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    End Function
    ''' <summary>
    ''' An Integer field left unassigned starts at 0.
    ''' </summary>
    Dim checkPrint As Integer
    ''' <summary>
    ''' These fields have no As clause, so they are Object, start as Nothing and are late bound
    ''' whenever they are used.
    ''' </summary>
    Public grabX
    Public grabY
    Public capt

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if releasing the components throws.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            ' components is Nothing when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any of these WithEvents fields detaches the Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GlassButton4 As EnhancedGlassButton.GlassButton
    Friend WithEvents ButtonX38 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX39 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX42 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX41 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX43 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Yt As System.Windows.Forms.Label
    Friend WithEvents Xt As System.Windows.Forms.Label
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem31 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem38 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem41 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem42 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem43 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ButtonItem45 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem47 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem48 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem52 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem49 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem51 As DevComponents.DotNetBar.ButtonItem

End Class
