Partial Class TextPad
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.startpanel = New DevComponents.DotNetBar.PanelEx()
        Me.GlassButton1 = New EnhancedGlassButton.GlassButton()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX41 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX42 = New DevComponents.DotNetBar.ButtonX()
        Me.ColorPickerButton1 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX28 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX43 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX30 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX31 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX32 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX33 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX34 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX35 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX36 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX37 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX29 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX39 = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.wordcount = New System.Windows.Forms.Label()
        Me.Xt = New System.Windows.Forms.Label()
        Me.Yt = New System.Windows.Forms.Label()
        Me.GlassButton2 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton4 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton3 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton5 = New EnhancedGlassButton.GlassButton()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.OptionsPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GlassButton6 = New EnhancedGlassButton.GlassButton()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem()
        Me.RichTextBoxPrintCtrl1 = New ProBaseAdvancedTextBox.ProBaseAdvancedTextBox.RichTextBoxPrintCtrl()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem47 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem48 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem52 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem49 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem50 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem51 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem43 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem42 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.startpanel.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1000, 104)
        Me.TabControl1.TabIndex = 4
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ButtonX43)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX27)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX28)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX15)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX14)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX13)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX11)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX12)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX25)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX24)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX23)
        Me.TabControlPanel1.Controls.Add(Me.ColorPickerButton1)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX42)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX41)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX19)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX18)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX17)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX16)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX2)
        Me.TabControlPanel1.Controls.Add(Me.ComboBoxEx1)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX22)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX21)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX9)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX8)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX7)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX3)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.TabIndex = 0
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ButtonX37)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX36)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX35)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX34)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX33)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX32)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX31)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX30)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.TabIndex = 1
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.ButtonX39)
        Me.TabControlPanel4.Controls.Add(Me.ButtonX29)
        Me.TabControlPanel4.Controls.Add(Me.ButtonX26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.TabIndex = 2
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Text = "Home"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Text = "Insert"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Text = "View"
        '
        'GlassButton1
        '
        Me.GlassButton1.Location = New System.Drawing.Point(4, 4)
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.Size = New System.Drawing.Size(70, 28)
        Me.GlassButton1.TabIndex = 0
        Me.GlassButton1.Text = "Menu"
        '
        'ButtonX5
        '
        Me.ButtonX5.Location = New System.Drawing.Point(80, 4)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX5.TabIndex = 1
        Me.ButtonX5.Text = "New"
        '
        'ButtonX6
        '
        Me.ButtonX6.Location = New System.Drawing.Point(146, 4)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX6.TabIndex = 2
        Me.ButtonX6.Text = "Open"
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(212, 4)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "Save"
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(6, 6)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(64, 28)
        Me.ButtonX3.TabIndex = 0
        Me.ButtonX3.Text = "Open..."
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(74, 6)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(72, 28)
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "Save As..."
        '
        'ButtonX7
        '
        Me.ButtonX7.Location = New System.Drawing.Point(150, 6)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(52, 28)
        Me.ButtonX7.TabIndex = 2
        Me.ButtonX7.Text = "Paste"
        '
        'ButtonX8
        '
        Me.ButtonX8.Location = New System.Drawing.Point(206, 6)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(44, 28)
        Me.ButtonX8.TabIndex = 3
        Me.ButtonX8.Text = "Cut"
        '
        'ButtonX9
        '
        Me.ButtonX9.Location = New System.Drawing.Point(254, 6)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX9.TabIndex = 4
        Me.ButtonX9.Text = "Copy"
        '
        'ButtonX21
        '
        Me.ButtonX21.Location = New System.Drawing.Point(306, 6)
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX21.TabIndex = 5
        Me.ButtonX21.Text = "Undo"
        '
        'ButtonX22
        '
        Me.ButtonX22.Location = New System.Drawing.Point(358, 6)
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX22.TabIndex = 6
        Me.ButtonX22.Text = "Redo"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.Location = New System.Drawing.Point(410, 6)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(160, 28)
        Me.ComboBoxEx1.TabIndex = 7
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(574, 6)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX2.TabIndex = 8
        Me.ButtonX2.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem44, Me.ButtonItem43, Me.ButtonItem42, Me.ButtonItem41, Me.ButtonItem40, Me.ButtonItem39, Me.ButtonItem38, Me.ButtonItem37, Me.ButtonItem36, Me.ButtonItem35, Me.ButtonItem34, Me.ButtonItem33, Me.ButtonItem32, Me.ButtonItem31, Me.ButtonItem30, Me.ButtonItem29})
        '
        'ButtonX16
        '
        Me.ButtonX16.AutoCheckOnClick = True
        Me.ButtonX16.Location = New System.Drawing.Point(626, 6)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(32, 28)
        Me.ButtonX16.TabIndex = 9
        Me.ButtonX16.Text = "B"
        '
        'ButtonX17
        '
        Me.ButtonX17.AutoCheckOnClick = True
        Me.ButtonX17.Location = New System.Drawing.Point(662, 6)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(32, 28)
        Me.ButtonX17.TabIndex = 10
        Me.ButtonX17.Text = "I"
        '
        'ButtonX18
        '
        Me.ButtonX18.AutoCheckOnClick = True
        Me.ButtonX18.Location = New System.Drawing.Point(698, 6)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(32, 28)
        Me.ButtonX18.TabIndex = 11
        Me.ButtonX18.Text = "U"
        '
        'ButtonX19
        '
        Me.ButtonX19.AutoCheckOnClick = True
        Me.ButtonX19.Location = New System.Drawing.Point(734, 6)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(32, 28)
        Me.ButtonX19.TabIndex = 12
        Me.ButtonX19.Text = "S"
        '
        'ButtonX41
        '
        Me.ButtonX41.Location = New System.Drawing.Point(770, 6)
        Me.ButtonX41.Name = "ButtonX41"
        Me.ButtonX41.Size = New System.Drawing.Size(80, 28)
        Me.ButtonX41.TabIndex = 13
        Me.ButtonX41.Text = "Superscript"
        '
        'ButtonX42
        '
        Me.ButtonX42.Location = New System.Drawing.Point(854, 6)
        Me.ButtonX42.Name = "ButtonX42"
        Me.ButtonX42.Size = New System.Drawing.Size(72, 28)
        Me.ButtonX42.TabIndex = 14
        Me.ButtonX42.Text = "Subscript"
        '
        'ColorPickerButton1
        '
        Me.ColorPickerButton1.Location = New System.Drawing.Point(6, 40)
        Me.ColorPickerButton1.Name = "ColorPickerButton1"
        Me.ColorPickerButton1.SelectedColor = System.Drawing.Color.Black
        Me.ColorPickerButton1.Size = New System.Drawing.Size(60, 28)
        Me.ColorPickerButton1.TabIndex = 15
        Me.ColorPickerButton1.Text = "Colour"
        '
        'ButtonX23
        '
        Me.ButtonX23.Location = New System.Drawing.Point(70, 40)
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX23.TabIndex = 16
        Me.ButtonX23.Text = "Left"
        '
        'ButtonX24
        '
        Me.ButtonX24.Location = New System.Drawing.Point(122, 40)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(56, 28)
        Me.ButtonX24.TabIndex = 17
        Me.ButtonX24.Text = "Center"
        '
        'ButtonX25
        '
        Me.ButtonX25.Location = New System.Drawing.Point(182, 40)
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(52, 28)
        Me.ButtonX25.TabIndex = 18
        Me.ButtonX25.Text = "Right"
        '
        'ButtonX12
        '
        Me.ButtonX12.Location = New System.Drawing.Point(238, 40)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(80, 28)
        Me.ButtonX12.TabIndex = 19
        Me.ButtonX12.Text = "Blue Arial"
        '
        'ButtonX11
        '
        Me.ButtonX11.Location = New System.Drawing.Point(322, 40)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(150, 28)
        Me.ButtonX11.TabIndex = 20
        Me.ButtonX11.Text = "Red Microsoft Sans Serif"
        '
        'ButtonX13
        '
        Me.ButtonX13.Location = New System.Drawing.Point(476, 40)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(112, 28)
        Me.ButtonX13.TabIndex = 21
        Me.ButtonX13.Text = "Green Courier New"
        '
        'ButtonX14
        '
        Me.ButtonX14.Location = New System.Drawing.Point(592, 40)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(92, 28)
        Me.ButtonX14.TabIndex = 22
        Me.ButtonX14.Text = "Yellow Tahoma"
        '
        'ButtonX15
        '
        Me.ButtonX15.Location = New System.Drawing.Point(688, 40)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(108, 28)
        Me.ButtonX15.TabIndex = 23
        Me.ButtonX15.Text = "Dim Gray Verdana"
        '
        'ButtonX28
        '
        Me.ButtonX28.Location = New System.Drawing.Point(800, 40)
        Me.ButtonX28.Name = "ButtonX28"
        Me.ButtonX28.Size = New System.Drawing.Size(48, 28)
        Me.ButtonX28.TabIndex = 24
        Me.ButtonX28.Text = "Find"
        '
        'ButtonX27
        '
        Me.ButtonX27.Location = New System.Drawing.Point(852, 40)
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(72, 28)
        Me.ButtonX27.TabIndex = 25
        Me.ButtonX27.Text = "Select All"
        '
        'ButtonX43
        '
        Me.ButtonX43.Location = New System.Drawing.Point(928, 40)
        Me.ButtonX43.Name = "ButtonX43"
        Me.ButtonX43.Size = New System.Drawing.Size(52, 28)
        Me.ButtonX43.TabIndex = 26
        Me.ButtonX43.Text = "Clear"
        '
        'ButtonX30
        '
        Me.ButtonX30.Location = New System.Drawing.Point(6, 6)
        Me.ButtonX30.Name = "ButtonX30"
        Me.ButtonX30.Size = New System.Drawing.Size(64, 28)
        Me.ButtonX30.TabIndex = 0
        Me.ButtonX30.Text = "Picture"
        '
        'ButtonX31
        '
        Me.ButtonX31.Location = New System.Drawing.Point(74, 6)
        Me.ButtonX31.Name = "ButtonX31"
        Me.ButtonX31.Size = New System.Drawing.Size(96, 28)
        Me.ButtonX31.TabIndex = 1
        Me.ButtonX31.Text = "Date and Time"
        '
        'ButtonX32
        '
        Me.ButtonX32.Location = New System.Drawing.Point(174, 6)
        Me.ButtonX32.Name = "ButtonX32"
        Me.ButtonX32.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX32.TabIndex = 2
        Me.ButtonX32.Text = "Blue"
        Me.ButtonX32.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem3, Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11})
        '
        'ButtonX33
        '
        Me.ButtonX33.Location = New System.Drawing.Point(238, 6)
        Me.ButtonX33.Name = "ButtonX33"
        Me.ButtonX33.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX33.TabIndex = 3
        Me.ButtonX33.Text = "Red"
        Me.ButtonX33.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem4, Me.ButtonItem12, Me.ButtonItem13, Me.ButtonItem14})
        '
        'ButtonX34
        '
        Me.ButtonX34.Location = New System.Drawing.Point(302, 6)
        Me.ButtonX34.Name = "ButtonX34"
        Me.ButtonX34.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX34.TabIndex = 4
        Me.ButtonX34.Text = "Green"
        Me.ButtonX34.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem5, Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem17})
        '
        'ButtonX35
        '
        Me.ButtonX35.Location = New System.Drawing.Point(366, 6)
        Me.ButtonX35.Name = "ButtonX35"
        Me.ButtonX35.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX35.TabIndex = 5
        Me.ButtonX35.Text = "Yellow"
        Me.ButtonX35.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem6, Me.ButtonItem18, Me.ButtonItem19, Me.ButtonItem20})
        '
        'ButtonX36
        '
        Me.ButtonX36.Location = New System.Drawing.Point(430, 6)
        Me.ButtonX36.Name = "ButtonX36"
        Me.ButtonX36.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX36.TabIndex = 6
        Me.ButtonX36.Text = "White"
        Me.ButtonX36.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem7, Me.ButtonItem21, Me.ButtonItem22, Me.ButtonItem23})
        '
        'ButtonX37
        '
        Me.ButtonX37.Location = New System.Drawing.Point(494, 6)
        Me.ButtonX37.Name = "ButtonX37"
        Me.ButtonX37.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX37.TabIndex = 7
        Me.ButtonX37.Text = "Black"
        Me.ButtonX37.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem8, Me.ButtonItem24, Me.ButtonItem25, Me.ButtonItem26})
        '
        'ButtonX26
        '
        Me.ButtonX26.Checked = True
        Me.ButtonX26.Location = New System.Drawing.Point(6, 6)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(80, 28)
        Me.ButtonX26.TabIndex = 0
        Me.ButtonX26.Text = "Word Wrap"
        '
        'ButtonX29
        '
        Me.ButtonX29.Location = New System.Drawing.Point(90, 6)
        Me.ButtonX29.Name = "ButtonX29"
        Me.ButtonX29.Size = New System.Drawing.Size(96, 28)
        Me.ButtonX29.TabIndex = 1
        Me.ButtonX29.Text = "Print Preview"
        '
        'ButtonX39
        '
        Me.ButtonX39.Location = New System.Drawing.Point(190, 6)
        Me.ButtonX39.Name = "ButtonX39"
        Me.ButtonX39.Size = New System.Drawing.Size(64, 28)
        Me.ButtonX39.TabIndex = 2
        Me.ButtonX39.Text = "Speech"
        '
        'ButtonItem45
        '
        Me.ButtonItem45.Name = "ButtonItem45"
        Me.ButtonItem45.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemContainer1, Me.ItemContainer2})
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.Text = "Font Style"
        Me.ItemContainer1.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem46, Me.ButtonItem47, Me.ButtonItem48, Me.ButtonItem52})
        '
        'ButtonItem46
        '
        Me.ButtonItem46.AutoCheckOnClick = True
        Me.ButtonItem46.Name = "ButtonItem46"
        Me.ButtonItem46.Text = "Bold"
        '
        'ButtonItem47
        '
        Me.ButtonItem47.AutoCheckOnClick = True
        Me.ButtonItem47.Name = "ButtonItem47"
        Me.ButtonItem47.Text = "Italic"
        '
        'ButtonItem48
        '
        Me.ButtonItem48.AutoCheckOnClick = True
        Me.ButtonItem48.Name = "ButtonItem48"
        Me.ButtonItem48.Text = "Underline"
        '
        'ButtonItem52
        '
        Me.ButtonItem52.AutoCheckOnClick = True
        Me.ButtonItem52.Name = "ButtonItem52"
        Me.ButtonItem52.Text = "Strikeout"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.Text = "Alignment"
        Me.ItemContainer2.SubItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem49, Me.ButtonItem50, Me.ButtonItem51})
        '
        'ButtonItem49
        '
        Me.ButtonItem49.Name = "ButtonItem49"
        Me.ButtonItem49.Text = "Align Left"
        '
        'ButtonItem50
        '
        Me.ButtonItem50.Name = "ButtonItem50"
        Me.ButtonItem50.Text = "Center"
        '
        'ButtonItem51
        '
        Me.ButtonItem51.Name = "ButtonItem51"
        Me.ButtonItem51.Text = "Align Right"
        '
        'ButtonItem44
        '
        Me.ButtonItem44.Name = "ButtonItem44"
        Me.ButtonItem44.Text = "8"
        '
        'ButtonItem43
        '
        Me.ButtonItem43.Name = "ButtonItem43"
        Me.ButtonItem43.Text = "9"
        '
        'ButtonItem42
        '
        Me.ButtonItem42.Name = "ButtonItem42"
        Me.ButtonItem42.Text = "10"
        '
        'ButtonItem41
        '
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem41.Text = "11"
        '
        'ButtonItem40
        '
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem40.Text = "12"
        '
        'ButtonItem39
        '
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Text = "14"
        '
        'ButtonItem38
        '
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Text = "16"
        '
        'ButtonItem37
        '
        Me.ButtonItem37.Name = "ButtonItem37"
        Me.ButtonItem37.Text = "18"
        '
        'ButtonItem36
        '
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "20"
        '
        'ButtonItem35
        '
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "22"
        '
        'ButtonItem34
        '
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "24"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "26"
        '
        'ButtonItem32
        '
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "28"
        '
        'ButtonItem31
        '
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.Text = "36"
        '
        'ButtonItem30
        '
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "48"
        '
        'ButtonItem29
        '
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "72"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Square"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Circle"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Line"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Triangle"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Square"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Circle"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "Line"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "Triangle"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Square"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "Circle"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "Line"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "Triangle"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Square"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "Circle"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "Line"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "Triangle"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Square"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "Circle"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "Line"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "Triangle"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Square"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "Circle"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "Line"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "Triangle"
        '
        'RichTextBoxPrintCtrl1
        '
        Me.RichTextBoxPrintCtrl1.AllowDrop = True
        Me.RichTextBoxPrintCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxPrintCtrl1.Location = New System.Drawing.Point(0, 140)
        Me.RichTextBoxPrintCtrl1.Name = "RichTextBoxPrintCtrl1"
        Me.RichTextBoxPrintCtrl1.Size = New System.Drawing.Size(1000, 516)
        Me.RichTextBoxPrintCtrl1.TabIndex = 5
        Me.RichTextBoxPrintCtrl1.Text = ""
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Yt)
        Me.Panel6.Controls.Add(Me.Xt)
        Me.Panel6.Controls.Add(Me.wordcount)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 656)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1000, 24)
        Me.Panel6.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Words:"
        '
        'wordcount
        '
        Me.wordcount.AutoSize = True
        Me.wordcount.Location = New System.Drawing.Point(56, 5)
        Me.wordcount.Name = "wordcount"
        Me.wordcount.TabIndex = 1
        '
        'Xt
        '
        Me.Xt.AutoSize = True
        Me.Xt.Location = New System.Drawing.Point(200, 5)
        Me.Xt.Name = "Xt"
        Me.Xt.TabIndex = 2
        '
        'Yt
        '
        Me.Yt.AutoSize = True
        Me.Yt.Location = New System.Drawing.Point(340, 5)
        Me.Yt.Name = "Yt"
        Me.Yt.TabIndex = 3
        '
        'startpanel
        '
        Me.startpanel.Controls.Add(Me.PanelEx3)
        Me.startpanel.Controls.Add(Me.GlassButton5)
        Me.startpanel.Controls.Add(Me.GlassButton3)
        Me.startpanel.Controls.Add(Me.GlassButton4)
        Me.startpanel.Controls.Add(Me.GlassButton2)
        Me.startpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.startpanel.Location = New System.Drawing.Point(4, 36)
        Me.startpanel.Name = "startpanel"
        Me.startpanel.Size = New System.Drawing.Size(420, 300)
        Me.startpanel.TabIndex = 7
        Me.startpanel.Visible = False
        '
        'GlassButton2
        '
        Me.GlassButton2.Location = New System.Drawing.Point(10, 10)
        Me.GlassButton2.Name = "GlassButton2"
        Me.GlassButton2.Size = New System.Drawing.Size(100, 30)
        Me.GlassButton2.TabIndex = 0
        Me.GlassButton2.Text = "New"
        '
        'GlassButton4
        '
        Me.GlassButton4.Location = New System.Drawing.Point(10, 46)
        Me.GlassButton4.Name = "GlassButton4"
        Me.GlassButton4.Size = New System.Drawing.Size(100, 30)
        Me.GlassButton4.TabIndex = 1
        Me.GlassButton4.Text = "Open"
        '
        'GlassButton3
        '
        Me.GlassButton3.Location = New System.Drawing.Point(10, 82)
        Me.GlassButton3.Name = "GlassButton3"
        Me.GlassButton3.Size = New System.Drawing.Size(100, 30)
        Me.GlassButton3.TabIndex = 2
        Me.GlassButton3.Text = "Save"
        '
        'GlassButton5
        '
        Me.GlassButton5.Location = New System.Drawing.Point(10, 118)
        Me.GlassButton5.Name = "GlassButton5"
        Me.GlassButton5.Size = New System.Drawing.Size(100, 30)
        Me.GlassButton5.TabIndex = 3
        Me.GlassButton5.Text = "About"
        '
        'PanelEx3
        '
        Me.PanelEx3.Controls.Add(Me.OptionsPanel)
        Me.PanelEx3.Controls.Add(Me.ListBox1)
        Me.PanelEx3.Location = New System.Drawing.Point(120, 10)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(290, 280)
        Me.PanelEx3.TabIndex = 4
        Me.PanelEx3.Text = "Recent Files"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 24)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(278, 250)
        Me.ListBox1.TabIndex = 0
        '
        'OptionsPanel
        '
        Me.OptionsPanel.Controls.Add(Me.GlassButton6)
        Me.OptionsPanel.Controls.Add(Me.LabelX2)
        Me.OptionsPanel.Location = New System.Drawing.Point(6, 24)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(278, 250)
        Me.OptionsPanel.TabIndex = 1
        Me.OptionsPanel.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 10)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(200, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "Lumia TextPad"
        '
        'GlassButton6
        '
        Me.GlassButton6.Location = New System.Drawing.Point(10, 40)
        Me.GlassButton6.Name = "GlassButton6"
        Me.GlassButton6.Size = New System.Drawing.Size(100, 30)
        Me.GlassButton6.TabIndex = 1
        Me.GlassButton6.Text = "Back"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.SetContextMenuEx(Me.RichTextBoxPrintCtrl1, Me.ButtonItem45)
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'TextPad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.startpanel)
        Me.Controls.Add(Me.RichTextBoxPrintCtrl1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX6)
        Me.Controls.Add(Me.ButtonX5)
        Me.Controls.Add(Me.GlassButton1)
        Me.Name = "TextPad"
        Me.Padding = New System.Windows.Forms.Padding(0, 36, 0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lumia TextPad"
        Me.OptionsPanel.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.startpanel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GlassButton1 As EnhancedGlassButton.GlassButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents startpanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents RichTextBoxPrintCtrl1 As ProBaseAdvancedTextBox.ProBaseAdvancedTextBox.RichTextBoxPrintCtrl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColorPickerButton1 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GlassButton2 As EnhancedGlassButton.GlassButton
    Friend WithEvents GlassButton3 As EnhancedGlassButton.GlassButton
    Friend WithEvents ButtonX22 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX21 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX25 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX24 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX23 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX26 As DevComponents.DotNetBar.ButtonX
End Class
