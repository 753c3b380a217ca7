Imports System.IO
Imports System.Linq

''' <summary>A test that starts from an empty document, with a folder of its own for files.</summary>
Public MustInherit Class EditorTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "telvevik-" & Guid.NewGuid().ToString("N"))).FullName

    Protected Sub New()
        Fresh()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    Protected Shared ReadOnly Property Editor As RichTextBox
        Get
            Return Pad.RichTextBoxPrintCtrl1
        End Get
    End Property

    Protected Shared Sub AssertSelection(ByVal start As Integer, ByVal length As Integer)
        Assert.Equal(start, Read(Function() Editor.SelectionStart))
        Assert.Equal(length, Read(Function() Editor.SelectionLength))
    End Sub

    ''' <summary>The file is named in the title, last in Recent Files and last in the shell's recent list.</summary>
    Protected Shared Sub AssertListedAsRecent(ByVal file As String)
        Assert.Equal("Lumia TextPad - " & file, Read(Function() Pad.Text))
        Assert.Equal(file, Read(Function() Pad.ListBox1.Items(Pad.ListBox1.Items.Count - 1)))
        Assert.Equal(file, IO.File.ReadAllLines(Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".recent-documents")).Last())
    End Sub
End Class
