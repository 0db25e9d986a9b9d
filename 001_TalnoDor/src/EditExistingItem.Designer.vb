<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditExistingItem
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
        Me.components = New System.ComponentModel.Container()
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditExistingItem))
        Me.NewItemPanel = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.IsActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AddNewButton = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WSPriceTextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.StockLimitTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ManComboBox = New System.Windows.Forms.ComboBox()
        Me.GenericNameComboBox = New System.Windows.Forms.ComboBox()
        Me.RtlPriceTextBox = New System.Windows.Forms.TextBox()
        Me.StorageTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.WarningTextBox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.NewManButton = New System.Windows.Forms.Button()
        Me.AddCatButton = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ItemNameTextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NewGenericButton = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.ItmCodTextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.StockQtyTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BatchCheckBox = New System.Windows.Forms.CheckBox()
        Me.NafdacCheckBox = New System.Windows.Forms.CheckBox()
        Me.NafdacNoTextBox = New System.Windows.Forms.TextBox()
        Me.ExpDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ManDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.BatchNoTextBox = New System.Windows.Forms.TextBox()
        Me.ItemNameComboBox = New System.Windows.Forms.ComboBox()
        Me.AddItemButton = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Me.NewItemPanel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(339, 136)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(79, 32)
        Label16.TabIndex = 43
        Label16.Text = "Manufactured By:"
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
        Me.GroupBox3.Controls.Add(Me.IsActiveCheckBox)
        Me.GroupBox3.Controls.Add(Me.UpdateButton)
        Me.GroupBox3.Controls.Add(Me.ExitButton)
        Me.GroupBox3.Controls.Add(Me.BindingNavigator1)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.ItemNameComboBox)
        Me.GroupBox3.Controls.Add(Me.AddItemButton)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(676, 488)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Item"
        '
        'IsActiveCheckBox
        '
        Me.IsActiveCheckBox.AutoSize = True
        Me.IsActiveCheckBox.Location = New System.Drawing.Point(346, 353)
        Me.IsActiveCheckBox.Name = "IsActiveCheckBox"
        Me.IsActiveCheckBox.Size = New System.Drawing.Size(122, 21)
        Me.IsActiveCheckBox.TabIndex = 64
        Me.IsActiveCheckBox.Text = "Item is Available"
        Me.IsActiveCheckBox.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Font = New System.Drawing.Font("Tw Cen MT Condensed Extra Bold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateButton.ForeColor = System.Drawing.Color.DodgerBlue
        Me.UpdateButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UpdateButton.ImageKey = "5696546921047306715.png"
        Me.UpdateButton.Location = New System.Drawing.Point(427, 380)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(118, 32)
        Me.UpdateButton.TabIndex = 0
        Me.UpdateButton.Text = "UPDATE DATA"
        Me.UpdateButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Font = New System.Drawing.Font("Tw Cen MT Condensed Extra Bold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ExitButton.ImageKey = "5696546921047306715.png"
        Me.ExitButton.Location = New System.Drawing.Point(551, 380)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(86, 32)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.SaveToolStripButton})
        Me.BindingNavigator1.Location = New System.Drawing.Point(3, 460)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(670, 25)
        Me.BindingNavigator1.TabIndex = 63
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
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
        Me.BindingNavigatorPositionItem.BackColor = System.Drawing.SystemColors.Info
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.ReadOnly = True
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
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AddNewButton)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.WSPriceTextBox)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.StockLimitTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ManComboBox)
        Me.GroupBox1.Controls.Add(Me.GenericNameComboBox)
        Me.GroupBox1.Controls.Add(Me.RtlPriceTextBox)
        Me.GroupBox1.Controls.Add(Me.StorageTextBox)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.WarningTextBox)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.NewManButton)
        Me.GroupBox1.Controls.Add(Me.AddCatButton)
        Me.GroupBox1.Controls.Add(Label16)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.ItemNameTextBox)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.NewGenericButton)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.CategoryLabel)
        Me.GroupBox1.Controls.Add(Me.CategoryComboBox)
        Me.GroupBox1.Controls.Add(Me.ItmCodTextBox)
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
        'AddNewButton
        '
        Me.AddNewButton.ImageKey = "add.gif"
        Me.AddNewButton.ImageList = Me.ImageList1
        Me.AddNewButton.Location = New System.Drawing.Point(611, 24)
        Me.AddNewButton.Name = "AddNewButton"
        Me.AddNewButton.Size = New System.Drawing.Size(23, 23)
        Me.AddNewButton.TabIndex = 1
        Me.AddNewButton.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "add.gif")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(229, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 22)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "W/S Price:"
        '
        'WSPriceTextBox
        '
        Me.WSPriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.WSPriceTextBox.Location = New System.Drawing.Point(309, 63)
        Me.WSPriceTextBox.Name = "WSPriceTextBox"
        Me.WSPriceTextBox.Size = New System.Drawing.Size(53, 24)
        Me.WSPriceTextBox.TabIndex = 1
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
        Me.StockLimitTextBox.TabIndex = 4
        Me.StockLimitTextBox.Text = "1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(368, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 22)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = " Unit Price:"
        '
        'ManComboBox
        '
        Me.ManComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ManComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ManComboBox.DisplayMember = "Name"
        Me.ManComboBox.FormattingEnabled = True
        Me.ManComboBox.Location = New System.Drawing.Point(439, 133)
        Me.ManComboBox.Name = "ManComboBox"
        Me.ManComboBox.Size = New System.Drawing.Size(170, 23)
        Me.ManComboBox.TabIndex = 6
        Me.ManComboBox.ValueMember = "Code"
        '
        'GenericNameComboBox
        '
        Me.GenericNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.GenericNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.GenericNameComboBox.DisplayMember = "GenericName"
        Me.GenericNameComboBox.FormattingEnabled = True
        Me.GenericNameComboBox.Location = New System.Drawing.Point(119, 137)
        Me.GenericNameComboBox.Name = "GenericNameComboBox"
        Me.GenericNameComboBox.Size = New System.Drawing.Size(191, 23)
        Me.GenericNameComboBox.TabIndex = 5
        Me.GenericNameComboBox.ValueMember = "GenericCode"
        '
        'RtlPriceTextBox
        '
        Me.RtlPriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.RtlPriceTextBox.Location = New System.Drawing.Point(443, 63)
        Me.RtlPriceTextBox.Name = "RtlPriceTextBox"
        Me.RtlPriceTextBox.Size = New System.Drawing.Size(82, 24)
        Me.RtlPriceTextBox.TabIndex = 2
        Me.RtlPriceTextBox.Text = "1"
        '
        'StorageTextBox
        '
        Me.StorageTextBox.Location = New System.Drawing.Point(118, 171)
        Me.StorageTextBox.Multiline = True
        Me.StorageTextBox.Name = "StorageTextBox"
        Me.StorageTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.StorageTextBox.Size = New System.Drawing.Size(215, 105)
        Me.StorageTextBox.TabIndex = 7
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
        Me.WarningTextBox.TabIndex = 8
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
        Me.NewManButton.Location = New System.Drawing.Point(611, 132)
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
        Me.AddCatButton.TabIndex = 3
        Me.AddCatButton.UseVisualStyleBackColor = True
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
        Me.ItemNameTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ItemNameTextBox.Location = New System.Drawing.Point(444, 24)
        Me.ItemNameTextBox.Name = "ItemNameTextBox"
        Me.ItemNameTextBox.Size = New System.Drawing.Size(165, 24)
        Me.ItemNameTextBox.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 136)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 17)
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
        Me.CategoryComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CategoryComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CategoryComboBox.DisplayMember = "Name"
        Me.CategoryComboBox.Enabled = False
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(119, 25)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Size = New System.Drawing.Size(189, 23)
        Me.CategoryComboBox.TabIndex = 1
        Me.CategoryComboBox.ValueMember = "Code"
        '
        'ItmCodTextBox
        '
        Me.ItmCodTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ItmCodTextBox.Location = New System.Drawing.Point(127, 62)
        Me.ItmCodTextBox.Name = "ItmCodTextBox"
        Me.ItmCodTextBox.ReadOnly = True
        Me.ItmCodTextBox.Size = New System.Drawing.Size(98, 24)
        Me.ItmCodTextBox.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 40)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Stock Quantity:"
        '
        'StockQtyTextBox
        '
        Me.StockQtyTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.StockQtyTextBox.Location = New System.Drawing.Point(120, 106)
        Me.StockQtyTextBox.Name = "StockQtyTextBox"
        Me.StockQtyTextBox.Size = New System.Drawing.Size(58, 24)
        Me.StockQtyTextBox.TabIndex = 3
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
        Me.ItemNameComboBox.Location = New System.Drawing.Point(335, 323)
        Me.ItemNameComboBox.Name = "ItemNameComboBox"
        Me.ItemNameComboBox.Size = New System.Drawing.Size(307, 23)
        Me.ItemNameComboBox.TabIndex = 1
        '
        'AddItemButton
        '
        Me.AddItemButton.Font = New System.Drawing.Font("Tw Cen MT Condensed Extra Bold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddItemButton.ForeColor = System.Drawing.Color.DodgerBlue
        Me.AddItemButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AddItemButton.ImageKey = "5696546921047306715.png"
        Me.AddItemButton.Location = New System.Drawing.Point(335, 380)
        Me.AddItemButton.Name = "AddItemButton"
        Me.AddItemButton.Size = New System.Drawing.Size(86, 32)
        Me.AddItemButton.TabIndex = 2
        Me.AddItemButton.Text = "GET DATA"
        Me.AddItemButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AddItemButton.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "5696546921047306715.png")
        Me.ImageList2.Images.SetKeyName(1, "1202462187.png")
        '
        'EditExistingItem
        '
        Me.AcceptButton = Me.UpdateButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 488)
        Me.Controls.Add(Me.NewItemPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 600)
        Me.Name = "EditExistingItem"
        Me.Text = "Edit Existing Item"
        Me.NewItemPanel.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NewItemPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NafdacNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ManDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents BatchNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BatchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NafdacCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WSPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StockLimitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ManComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GenericNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RtlPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StorageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents WarningTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NewManButton As System.Windows.Forms.Button
    Friend WithEvents AddCatButton As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ItemNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NewGenericButton As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ItmCodTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents StockQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddItemButton As System.Windows.Forms.Button
    Public WithEvents ItemNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddNewButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents IsActiveCheckBox As System.Windows.Forms.CheckBox
End Class
