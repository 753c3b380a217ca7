<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintPreview))
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.ButtonX43 = New DevComponents.DotNetBar.ButtonX()
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(12, 45)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(861, 555)
        Me.PrintPreviewControl1.TabIndex = 0
        Me.PrintPreviewControl1.UseAntiAlias = True
        '
        'ButtonX43
        '
        Me.ButtonX43.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX43.AntiAlias = True
        Me.ButtonX43.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX43.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX43.Image = CType(resources.GetObject("ButtonX43.Image"), System.Drawing.Image)
        Me.ButtonX43.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.ButtonX43.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX43.Location = New System.Drawing.Point(12, 4)
        Me.ButtonX43.Name = "ButtonX43"
        Me.ButtonX43.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(3)
        Me.ButtonX43.Size = New System.Drawing.Size(42, 35)
        Me.ButtonX43.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX43.TabIndex = 35
        '
        'Slider1
        '
        Me.Slider1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Slider1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Slider1.BackgroundStyle.Class = ""
        Me.Slider1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Slider1.BackgroundStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Slider1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Slider1.Location = New System.Drawing.Point(711, 4)
        Me.Slider1.Maximum = 4
        Me.Slider1.Minimum = 1
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(162, 35)
        Me.Slider1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Slider1.TabIndex = 36
        Me.Slider1.Text = "100%"
        Me.Slider1.Value = 1
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.AntiAlias = True
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.ButtonX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX1.Location = New System.Drawing.Point(60, 4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(3)
        Me.ButtonX1.Size = New System.Drawing.Size(42, 35)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 37
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PrintPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(885, 612)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Slider1)
        Me.Controls.Add(Me.ButtonX43)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ButtonX43 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
End Class
