<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_New_Item
    Inherits BgForm1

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
        Me.components = New System.ComponentModel.Container
        Dim OuttaLabel As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_New_Item))
        Me.NewItemPanel = New DevComponents.DotNetBar.PanelEx
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.LastAToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.WSPriceTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.StockLimitTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnitPriceTextBox = New System.Windows.Forms.TextBox
        Me.StorageTextBox = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.WarningTextBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.NewManButton = New System.Windows.Forms.Button
        Me.AddCatButton = New System.Windows.Forms.Button
        Me.ManComboBox = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.ItemNameTextBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.NewGenericButton = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.CategoryLabel = New System.Windows.Forms.Label
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox
        Me.ItmCodTextBox = New System.Windows.Forms.TextBox
        Me.GenericNameComboBox = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.StockQtyTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.BatchCheckBox = New System.Windows.Forms.CheckBox
        Me.NafdacCheckBox = New System.Windows.Forms.CheckBox
        Me.NafdacNoTextBox = New System.Windows.Forms.TextBox
        Me.ExpDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.ManDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.BatchNoTextBox = New System.Windows.Forms.TextBox
        Me.ItemNameComboBox = New System.Windows.Forms.ComboBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.AddItemButton = New System.Windows.Forms.Button
        Me.EditBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Label22 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        OuttaLabel = New System.Windows.Forms.Label
        Me.NewItemPanel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.EditBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(1, 26)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(107, 17)
        Label22.TabIndex = 23
        Label22.Text = "Manufacturing Date:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.Location = New System.Drawing.Point(12, 52)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(68, 17)
        Label23.TabIndex = 25
        Label23.Text = "Expiry Date:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.Location = New System.Drawing.Point(12, 107)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(61, 17)
        Label24.TabIndex = 41
        Label24.Text = "Nafdac No:"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Location = New System.Drawing.Point(12, 78)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(55, 17)
        Label25.TabIndex = 27
        Label25.Text = "Batch No:"
        '
        'OuttaLabel
        '
        OuttaLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OuttaLabel.Location = New System.Drawing.Point(339, 136)
        OuttaLabel.Name = "Label16"
        OuttaLabel.Size = New System.Drawing.Size(79, 32)
        OuttaLabel.TabIndex = 43
        OuttaLabel.Text = "Manufactured By:"
        '
        'NewItemPanel
        '
        Me.NewItemPanel.AutoScroll = True
        Me.NewItemPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.NewItemPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NewItemPanel.Controls.Add(Me.GroupBox3)
        Me.NewItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.NewItemPanel.Name = "NewItemPanel"
        Me.NewItemPanel.Size = New System.Drawing.Size(676, 488)
        '
        '
        '
        Me.NewItemPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NewItemPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NewItemPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NewItemPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NewItemPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NewItemPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NewItemPanel.Style.GradientAngle = 90
        Me.NewItemPanel.TabIndex = 11
        Me.NewItemPanel.Text = "PanelEx1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.StatusStrip1)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.ItemNameComboBox)
        Me.GroupBox3.Controls.Add(Me.ExitButton)
        Me.GroupBox3.Controls.Add(Me.AddItemButton)
        Me.GroupBox3.Controls.Add(Me.EditBindingNavigator)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(676, 488)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Item"
        '
        'Button1
        '
        Me.Button1.ImageKey = "add.gif"
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(549, 363)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 22)
        Me.Button1.TabIndex = 63
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "add.gif")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.LastAToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 463)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(670, 22)
        Me.StatusStrip1.TabIndex = 59
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(96, 17)
        Me.ToolStripStatusLabel1.Text = "Last Added Item:"
        '
        'LastAToolStripStatusLabel
        '
        Me.LastAToolStripStatusLabel.Name = "LastAToolStripStatusLabel"
        Me.LastAToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.WSPriceTextBox)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.StockLimitTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.UnitPriceTextBox)
        Me.GroupBox1.Controls.Add(Me.StorageTextBox)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.WarningTextBox)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.NewManButton)
        Me.GroupBox1.Controls.Add(Me.AddCatButton)
        Me.GroupBox1.Controls.Add(Me.ManComboBox)
        Me.GroupBox1.Controls.Add(OuttaLabel)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.ItemNameTextBox)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.NewGenericButton)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.CategoryLabel)
        Me.GroupBox1.Controls.Add(Me.CategoryComboBox)
        Me.GroupBox1.Controls.Add(Me.ItmCodTextBox)
        Me.GroupBox1.Controls.Add(Me.GenericNameComboBox)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.StockQtyTextBox)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(670, 286)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Basic Item Information"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(229, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 22)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "W/S Price:"
        '
        'WSPriceTextBox
        '
        Me.WSPriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.WSPriceTextBox.Location = New System.Drawing.Point(309, 63)
        Me.WSPriceTextBox.Name = "WSPriceTextBox"
        Me.WSPriceTextBox.Size = New System.Drawing.Size(53, 24)
        Me.WSPriceTextBox.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(342, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 34)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Stock Limit for Out Stock:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(531, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 37)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Naira per unit of stock quantity"
        '
        'StockLimitTextBox
        '
        Me.StockLimitTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.StockLimitTextBox.Location = New System.Drawing.Point(444, 106)
        Me.StockLimitTextBox.Name = "StockLimitTextBox"
        Me.StockLimitTextBox.Size = New System.Drawing.Size(81, 24)
        Me.StockLimitTextBox.TabIndex = 7
        Me.StockLimitTextBox.Text = "1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(368, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 22)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = " Unit Price:"
        '
        'UnitPriceTextBox
        '
        Me.UnitPriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UnitPriceTextBox.Location = New System.Drawing.Point(443, 58)
        Me.UnitPriceTextBox.Name = "UnitPriceTextBox"
        Me.UnitPriceTextBox.Size = New System.Drawing.Size(82, 24)
        Me.UnitPriceTextBox.TabIndex = 5
        Me.UnitPriceTextBox.Text = "1"
        '
        'StorageTextBox
        '
        Me.StorageTextBox.Location = New System.Drawing.Point(118, 171)
        Me.StorageTextBox.Multiline = True
        Me.StorageTextBox.Name = "StorageTextBox"
        Me.StorageTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.StorageTextBox.Size = New System.Drawing.Size(215, 105)
        Me.StorageTextBox.TabIndex = 12
        Me.StorageTextBox.Text = "Keep in a cool and Dry Place"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 171)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(58, 17)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "Storage:"
        '
        'WarningTextBox
        '
        Me.WarningTextBox.Location = New System.Drawing.Point(444, 171)
        Me.WarningTextBox.Multiline = True
        Me.WarningTextBox.Name = "WarningTextBox"
        Me.WarningTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.WarningTextBox.Size = New System.Drawing.Size(195, 105)
        Me.WarningTextBox.TabIndex = 13
        Me.WarningTextBox.Text = "Keep Out Of Reach Of Children"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(340, 178)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 17)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "Warning"
        '
        'NewManButton
        '
        Me.NewManButton.ImageKey = "add.gif"
        Me.NewManButton.ImageList = Me.ImageList1
        Me.NewManButton.Location = New System.Drawing.Point(614, 136)
        Me.NewManButton.Name = "NewManButton"
        Me.NewManButton.Size = New System.Drawing.Size(24, 22)
        Me.NewManButton.TabIndex = 11
        Me.NewManButton.UseVisualStyleBackColor = True
        '
        'AddCatButton
        '
        Me.AddCatButton.ImageKey = "add.gif"
        Me.AddCatButton.ImageList = Me.ImageList1
        Me.AddCatButton.Location = New System.Drawing.Point(309, 25)
        Me.AddCatButton.Name = "AddCatButton"
        Me.AddCatButton.Size = New System.Drawing.Size(23, 23)
        Me.AddCatButton.TabIndex = 1
        Me.AddCatButton.UseVisualStyleBackColor = True
        '
        'ManComboBox
        '
        Me.ManComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ManComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ManComboBox.DisplayMember = "Name"
        Me.ManComboBox.FormattingEnabled = True
        Me.ManComboBox.Location = New System.Drawing.Point(443, 134)
        Me.ManComboBox.Name = "ManComboBox"
        Me.ManComboBox.Size = New System.Drawing.Size(170, 23)
        Me.ManComboBox.TabIndex = 10
        Me.ManComboBox.ValueMember = "Code"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(342, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Item Name:"
        '
        'ItemNameTextBox
        '
        Me.ItemNameTextBox.Location = New System.Drawing.Point(444, 24)
        Me.ItemNameTextBox.Name = "ItemNameTextBox"
        Me.ItemNameTextBox.Size = New System.Drawing.Size(195, 24)
        Me.ItemNameTextBox.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 136)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(78, 14)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "Generic Name"
        '
        'NewGenericButton
        '
        Me.NewGenericButton.ImageKey = "add.gif"
        Me.NewGenericButton.ImageList = Me.ImageList1
        Me.NewGenericButton.Location = New System.Drawing.Point(310, 136)
        Me.NewGenericButton.Name = "NewGenericButton"
        Me.NewGenericButton.Size = New System.Drawing.Size(22, 23)
        Me.NewGenericButton.TabIndex = 9
        Me.NewGenericButton.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(12, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 14)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "New Item Code:"
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSize = True
        Me.CategoryLabel.Location = New System.Drawing.Point(12, 29)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(65, 17)
        Me.CategoryLabel.TabIndex = 32
        Me.CategoryLabel.Text = "Category:"
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.DisplayMember = "Name"
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(119, 25)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Size = New System.Drawing.Size(189, 23)
        Me.CategoryComboBox.TabIndex = 0
        Me.CategoryComboBox.ValueMember = "Code"
        '
        'ItmCodTextBox
        '
        Me.ItmCodTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ItmCodTextBox.Location = New System.Drawing.Point(127, 62)
        Me.ItmCodTextBox.Name = "ItmCodTextBox"
        Me.ItmCodTextBox.ReadOnly = True
        Me.ItmCodTextBox.Size = New System.Drawing.Size(98, 24)
        Me.ItmCodTextBox.TabIndex = 3
        '
        'GenericNameComboBox
        '
        Me.GenericNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.GenericNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.GenericNameComboBox.DisplayMember = "GenericName"
        Me.GenericNameComboBox.FormattingEnabled = True
        Me.GenericNameComboBox.Location = New System.Drawing.Point(118, 136)
        Me.GenericNameComboBox.Name = "GenericNameComboBox"
        Me.GenericNameComboBox.Size = New System.Drawing.Size(191, 23)
        Me.GenericNameComboBox.TabIndex = 8
        Me.GenericNameComboBox.ValueMember = "GenericCode"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 40)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Starting Stock Quantity:"
        '
        'StockQtyTextBox
        '
        Me.StockQtyTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.StockQtyTextBox.Location = New System.Drawing.Point(120, 106)
        Me.StockQtyTextBox.Name = "StockQtyTextBox"
        Me.StockQtyTextBox.Size = New System.Drawing.Size(58, 24)
        Me.StockQtyTextBox.TabIndex = 6
        Me.StockQtyTextBox.Text = "1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BatchCheckBox)
        Me.GroupBox4.Controls.Add(Me.NafdacCheckBox)
        Me.GroupBox4.Controls.Add(Me.NafdacNoTextBox)
        Me.GroupBox4.Controls.Add(Label22)
        Me.GroupBox4.Controls.Add(Label23)
        Me.GroupBox4.Controls.Add(Label24)
        Me.GroupBox4.Controls.Add(Me.ExpDateTimePicker)
        Me.GroupBox4.Controls.Add(Me.ManDateTimePicker)
        Me.GroupBox4.Controls.Add(Me.BatchNoTextBox)
        Me.GroupBox4.Controls.Add(Label25)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 312)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(318, 145)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Factory Information"
        '
        'BatchCheckBox
        '
        Me.BatchCheckBox.AutoSize = True
        Me.BatchCheckBox.Checked = True
        Me.BatchCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BatchCheckBox.Location = New System.Drawing.Point(219, 79)
        Me.BatchCheckBox.Name = "BatchCheckBox"
        Me.BatchCheckBox.Size = New System.Drawing.Size(81, 21)
        Me.BatchCheckBox.TabIndex = 4
        Me.BatchCheckBox.Text = "No Batch"
        Me.BatchCheckBox.UseVisualStyleBackColor = True
        '
        'NafdacCheckBox
        '
        Me.NafdacCheckBox.AutoSize = True
        Me.NafdacCheckBox.Checked = True
        Me.NafdacCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NafdacCheckBox.Location = New System.Drawing.Point(219, 108)
        Me.NafdacCheckBox.Name = "NafdacCheckBox"
        Me.NafdacCheckBox.Size = New System.Drawing.Size(88, 21)
        Me.NafdacCheckBox.TabIndex = 5
        Me.NafdacCheckBox.Text = "No Nafdac"
        Me.NafdacCheckBox.UseVisualStyleBackColor = True
        '
        'NafdacNoTextBox
        '
        Me.NafdacNoTextBox.Location = New System.Drawing.Point(122, 107)
        Me.NafdacNoTextBox.Name = "NafdacNoTextBox"
        Me.NafdacNoTextBox.Size = New System.Drawing.Size(95, 24)
        Me.NafdacNoTextBox.TabIndex = 3
        '
        'ExpDateTimePicker
        '
        Me.ExpDateTimePicker.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ExpDateTimePicker.Location = New System.Drawing.Point(122, 52)
        Me.ExpDateTimePicker.Name = "ExpDateTimePicker"
        Me.ExpDateTimePicker.Size = New System.Drawing.Size(185, 23)
        Me.ExpDateTimePicker.TabIndex = 1
        Me.ExpDateTimePicker.Value = New Date(2013, 12, 31, 0, 0, 0, 0)
        '
        'ManDateTimePicker
        '
        Me.ManDateTimePicker.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ManDateTimePicker.Location = New System.Drawing.Point(122, 23)
        Me.ManDateTimePicker.Name = "ManDateTimePicker"
        Me.ManDateTimePicker.Size = New System.Drawing.Size(185, 23)
        Me.ManDateTimePicker.TabIndex = 0
        Me.ManDateTimePicker.Value = New Date(2010, 12, 31, 0, 0, 0, 0)
        '
        'BatchNoTextBox
        '
        Me.BatchNoTextBox.Location = New System.Drawing.Point(122, 78)
        Me.BatchNoTextBox.Name = "BatchNoTextBox"
        Me.BatchNoTextBox.Size = New System.Drawing.Size(95, 24)
        Me.BatchNoTextBox.TabIndex = 2
        '
        'ItemNameComboBox
        '
        Me.ItemNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ItemNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ItemNameComboBox.FormattingEnabled = True
        Me.ItemNameComboBox.Location = New System.Drawing.Point(446, 312)
        Me.ItemNameComboBox.Name = "ItemNameComboBox"
        Me.ItemNameComboBox.Size = New System.Drawing.Size(195, 23)
        Me.ItemNameComboBox.TabIndex = 0
        '
        'ExitButton
        '
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ExitButton.ImageKey = "1202462187.png"
        Me.ExitButton.ImageList = Me.ImageList2
        Me.ExitButton.Location = New System.Drawing.Point(447, 356)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(86, 69)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "EXIT!"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "5696546921047306715.png")
        Me.ImageList2.Images.SetKeyName(1, "1202462187.png")
        '
        'AddItemButton
        '
        Me.AddItemButton.Font = New System.Drawing.Font("Tw Cen MT Condensed Extra Bold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddItemButton.ForeColor = System.Drawing.Color.DodgerBlue
        Me.AddItemButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AddItemButton.ImageKey = "5696546921047306715.png"
        Me.AddItemButton.ImageList = Me.ImageList2
        Me.AddItemButton.Location = New System.Drawing.Point(355, 356)
        Me.AddItemButton.Name = "AddItemButton"
        Me.AddItemButton.Size = New System.Drawing.Size(86, 69)
        Me.AddItemButton.TabIndex = 1
        Me.AddItemButton.Text = "ADD ITEM"
        Me.AddItemButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AddItemButton.UseVisualStyleBackColor = True
        '
        'EditBindingNavigator
        '
        Me.EditBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.EditBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.EditBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.EditBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.EditBindingNavigator.Location = New System.Drawing.Point(3, 20)
        Me.EditBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.EditBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.EditBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.EditBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.EditBindingNavigator.Name = "EditBindingNavigator"
        Me.EditBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.EditBindingNavigator.Size = New System.Drawing.Size(670, 25)
        Me.EditBindingNavigator.TabIndex = 58
        Me.EditBindingNavigator.Text = "BindingNavigator1"
        Me.EditBindingNavigator.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Add_New_Item
        '
        Me.AcceptButton = Me.AddItemButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 488)
        Me.Controls.Add(Me.NewItemPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Add_New_Item"
        Me.Text = "New Item"
        Me.NewItemPanel.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.EditBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditBindingNavigator.ResumeLayout(False)
        Me.EditBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NewItemPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NafdacNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ManDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents BatchNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AddItemButton As System.Windows.Forms.Button
    Friend WithEvents ItmCodTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AddCatButton As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ItemNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NewGenericButton As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GenericNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents StockQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewManButton As System.Windows.Forms.Button
    Friend WithEvents ManComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StorageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents WarningTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents BatchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NafdacCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EditBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StockLimitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LastAToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WSPriceTextBox As System.Windows.Forms.TextBox
End Class
