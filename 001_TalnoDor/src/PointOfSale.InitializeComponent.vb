Partial Class PointOfSale
    Inherits TalnoDor.BgForm1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PointOfSale))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SalesPanel = New System.Windows.Forms.Panel
        Me.WantToSellPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ResetButin = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.SellPrintButton = New DevComponents.DotNetBar.ButtonX
        Me.SellOnlyButton = New DevComponents.DotNetBar.ButtonX
        Me.CalcTotalButton = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TotalPaidTextBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TotalCostTextBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label20 = New System.Windows.Forms.Label
        Me.TotalItemsOnCartLabel = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ViewSalesButton = New DevComponents.DotNetBar.ButtonX
        Me.PrntSalesButtonX = New DevComponents.DotNetBar.ButtonX
        Me.PntCPurButtonX = New DevComponents.DotNetBar.ButtonX
        Me.ItemsOnCartTextBox = New System.Windows.Forms.Label
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.SummaryDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OldSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TodayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectDateRangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.SoldDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.itm0Label = New System.Windows.Forms.Label
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.SalePanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SelectPanel = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SellingCartDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ItemSerialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantitySold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalCostt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CategoryCodd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Remove1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.AddtoCartButtonX = New DevComponents.DotNetBar.ButtonX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Total1Label = New System.Windows.Forms.Label
        Me.Quantity1TextBox = New System.Windows.Forms.TextBox
        Me.WSPriceTextBox = New System.Windows.Forms.TextBox
        Me.Price1TextBox = New System.Windows.Forms.TextBox
        Me.NewItemButton = New DevComponents.DotNetBar.ButtonX
        Me.ItemName1ComboBox = New System.Windows.Forms.ComboBox
        Me.ItemCode1TextBox = New System.Windows.Forms.TextBox
        Me.Item1CheckBox = New System.Windows.Forms.CheckBox
        Me.CostPrice1TextBox = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GrandTotalTextBox = New System.Windows.Forms.TextBox
        Me.StatusLabel = New DevComponents.DotNetBar.LabelItem
        Me.ToolStripProgressBar = New DevComponents.DotNetBar.ProgressBarItem
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ViewAllPrintDocmt = New System.Drawing.Printing.PrintDocument
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.CustomerInfPanelEx = New DevComponents.DotNetBar.PanelEx
        Me.CustInfGroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SNameTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.AgeRangeComboBox = New System.Windows.Forms.ComboBox
        Me.FName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.MRadioButton = New System.Windows.Forms.RadioButton
        Me.CAddTextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.FRadioButton = New System.Windows.Forms.RadioButton
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.UpdateButtonX = New DevComponents.DotNetBar.ButtonX
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.SellingBar = New DevComponents.DotNetBar.Bar
        Me.ModeButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.WSCheckBox = New DevComponents.DotNetBar.CheckBoxItem
        Me.RTLCheckBox = New DevComponents.DotNetBar.CheckBoxItem
        Me.SMKTCheckBox = New DevComponents.DotNetBar.CheckBoxItem
        Me.STRYCheckBox = New DevComponents.DotNetBar.CheckBoxItem
        Me.CSTNButton = New DevComponents.DotNetBar.ButtonItem
        Me.MedicortComboBox = New DevComponents.DotNetBar.ComboBoxItem
        Me.One1 = New DevComponents.Editors.ComboItem
        Me.One5 = New DevComponents.Editors.ComboItem
        Me.Two = New DevComponents.Editors.ComboItem
        Me.Two5 = New DevComponents.Editors.ComboItem
        Me.Three = New DevComponents.Editors.ComboItem
        Me.Three5 = New DevComponents.Editors.ComboItem
        Me.Four = New DevComponents.Editors.ComboItem
        Me.Four5 = New DevComponents.Editors.ComboItem
        Me.Five = New DevComponents.Editors.ComboItem
        Me.Five5 = New DevComponents.Editors.ComboItem
        Me.Six = New DevComponents.Editors.ComboItem
        Me.Six5 = New DevComponents.Editors.ComboItem
        Me.Sevn = New DevComponents.Editors.ComboItem
        Me.Sevn5 = New DevComponents.Editors.ComboItem
        Me.Eigt = New DevComponents.Editors.ComboItem
        Me.Eigt5 = New DevComponents.Editors.ComboItem
        Me.Nine = New DevComponents.Editors.ComboItem
        Me.Nine5 = New DevComponents.Editors.ComboItem
        Me.Ten = New DevComponents.Editors.ComboItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.CustomerTextBox = New DevComponents.DotNetBar.TextBoxItem
        Me.SetButton = New DevComponents.DotNetBar.ButtonItem
        Me.RestSalesButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CustomersComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem
        Me.SetButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SerialButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NewCustomerButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.ComboItem18 = New DevComponents.Editors.ComboItem
        Me.ComboItem19 = New DevComponents.Editors.ComboItem
        Me.ComboItem20 = New DevComponents.Editors.ComboItem
        Me.ComboItem21 = New DevComponents.Editors.ComboItem
        Me.ComboItem22 = New DevComponents.Editors.ComboItem
        Me.ComboItem23 = New DevComponents.Editors.ComboItem
        Me.ComboItem24 = New DevComponents.Editors.ComboItem
        Me.ComboItem25 = New DevComponents.Editors.ComboItem
        Me.ComboItem26 = New DevComponents.Editors.ComboItem
        Me.ComboItem27 = New DevComponents.Editors.ComboItem
        Me.ComboItem28 = New DevComponents.Editors.ComboItem
        Me.ComboItem29 = New DevComponents.Editors.ComboItem
        Me.ComboItem30 = New DevComponents.Editors.ComboItem
        Me.ComboItem31 = New DevComponents.Editors.ComboItem
        Me.ComboItem32 = New DevComponents.Editors.ComboItem
        Me.ComboItem33 = New DevComponents.Editors.ComboItem
        Me.ComboItem34 = New DevComponents.Editors.ComboItem
        Me.ComboItem35 = New DevComponents.Editors.ComboItem
        Me.ComboItem36 = New DevComponents.Editors.ComboItem
        Me.ComboItem37 = New DevComponents.Editors.ComboItem
        Me.ComboItem38 = New DevComponents.Editors.ComboItem
        Me.SalesPanel.SuspendLayout()
        Me.WantToSellPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        CType(Me.SummaryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        CType(Me.SoldDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel1.SuspendLayout()
        Me.SalePanelEx2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SelectPanel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SellingCartDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.CustomerInfPanelEx.SuspendLayout()
        Me.CustInfGroupPanel1.SuspendLayout()
        Me.DockSite3.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar2.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.SellingBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SalesPanel
        '
        Me.SalesPanel.BackColor = System.Drawing.Color.Transparent
        Me.SalesPanel.Controls.Add(Me.WantToSellPanel)
        Me.SalesPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SalesPanel.Location = New System.Drawing.Point(0, 100)
        Me.SalesPanel.Name = "SalesPanel"
        Me.SalesPanel.Size = New System.Drawing.Size(829, 512)
        Me.SalesPanel.TabIndex = 10
        '
        'WantToSellPanel
        '
        Me.WantToSellPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.WantToSellPanel.Controls.Add(Me.PictureBox1)
        Me.WantToSellPanel.Controls.Add(Me.Panel2)
        Me.WantToSellPanel.Controls.Add(Me.ExpandablePanel3)
        Me.WantToSellPanel.Controls.Add(Me.ExpandablePanel2)
        Me.WantToSellPanel.Controls.Add(Me.ExpandablePanel1)
        Me.WantToSellPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WantToSellPanel.Location = New System.Drawing.Point(0, 0)
        Me.WantToSellPanel.Name = "WantToSellPanel"
        Me.WantToSellPanel.Size = New System.Drawing.Size(829, 512)
        Me.WantToSellPanel.TabIndex = 164
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 1605)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(829, 0)
        Me.PictureBox1.TabIndex = 169
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.ResetButin)
        Me.Panel2.Controls.Add(Me.PanelEx4)
        Me.Panel2.Controls.Add(Me.PanelEx3)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.ItemsOnCartTextBox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 425)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(829, 87)
        Me.Panel2.TabIndex = 168
        '
        'ResetButin
        '
        Me.ResetButin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetButin.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ResetButin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResetButin.Location = New System.Drawing.Point(244, 0)
        Me.ResetButin.Name = "ResetButin"
        Me.ResetButin.Size = New System.Drawing.Size(276, 87)
        Me.ResetButin.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ResetButin.TabIndex = 183
        Me.ResetButin.Text = "Next Customer"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.SellPrintButton)
        Me.PanelEx4.Controls.Add(Me.SellOnlyButton)
        Me.PanelEx4.Controls.Add(Me.CalcTotalButton)
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx4.Location = New System.Drawing.Point(131, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(113, 87)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 169
        Me.PanelEx4.Text = "PanelEx4"
        '
        'SellPrintButton
        '
        Me.SellPrintButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SellPrintButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.SellPrintButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SellPrintButton.Location = New System.Drawing.Point(0, 54)
        Me.SellPrintButton.Name = "SellPrintButton"
        Me.SellPrintButton.Size = New System.Drawing.Size(113, 33)
        Me.SellPrintButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SellPrintButton.TabIndex = 182
        Me.SellPrintButton.Text = "Sell && Print"
        '
        'SellOnlyButton
        '
        Me.SellOnlyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SellOnlyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.SellOnlyButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.SellOnlyButton.Location = New System.Drawing.Point(0, 27)
        Me.SellOnlyButton.Name = "SellOnlyButton"
        Me.SellOnlyButton.Size = New System.Drawing.Size(113, 27)
        Me.SellOnlyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SellOnlyButton.TabIndex = 181
        Me.SellOnlyButton.Text = "Sell Only"
        '
        'CalcTotalButton
        '
        Me.CalcTotalButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CalcTotalButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CalcTotalButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.CalcTotalButton.Location = New System.Drawing.Point(0, 0)
        Me.CalcTotalButton.Name = "CalcTotalButton"
        Me.CalcTotalButton.Size = New System.Drawing.Size(113, 27)
        Me.CalcTotalButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CalcTotalButton.TabIndex = 180
        Me.CalcTotalButton.Text = "Calculate"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.PanelEx2)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(131, 87)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 178
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Panel6)
        Me.PanelEx2.Controls.Add(Me.Panel5)
        Me.PanelEx2.Controls.Add(Me.TotalItemsOnCartLabel)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(131, 87)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 177
        Me.PanelEx2.Text = "PanelEx2"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TotalPaidTextBox)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 65)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(131, 22)
        Me.Panel6.TabIndex = 176
        '
        'TotalPaidTextBox
        '
        '
        '
        '
        Me.TotalPaidTextBox.Border.Class = "TextBoxBorder"
        Me.TotalPaidTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalPaidTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalPaidTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalPaidTextBox.Location = New System.Drawing.Point(56, 0)
        Me.TotalPaidTextBox.Name = "TotalPaidTextBox"
        Me.TotalPaidTextBox.Size = New System.Drawing.Size(75, 21)
        Me.TotalPaidTextBox.TabIndex = 0
        Me.TotalPaidTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 22)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Total Paid"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TotalCostTextBox)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 43)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(131, 22)
        Me.Panel5.TabIndex = 169
        '
        'TotalCostTextBox
        '
        '
        '
        '
        Me.TotalCostTextBox.Border.Class = "TextBoxBorder"
        Me.TotalCostTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCostTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalCostTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCostTextBox.Location = New System.Drawing.Point(56, 0)
        Me.TotalCostTextBox.Name = "TotalCostTextBox"
        Me.TotalCostTextBox.Size = New System.Drawing.Size(75, 21)
        Me.TotalCostTextBox.TabIndex = 0
        Me.TotalCostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 22)
        Me.Label20.TabIndex = 175
        Me.Label20.Text = "Total Cost"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalItemsOnCartLabel
        '
        Me.TotalItemsOnCartLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TotalItemsOnCartLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalItemsOnCartLabel.Location = New System.Drawing.Point(0, 0)
        Me.TotalItemsOnCartLabel.Name = "TotalItemsOnCartLabel"
        Me.TotalItemsOnCartLabel.Size = New System.Drawing.Size(131, 43)
        Me.TotalItemsOnCartLabel.TabIndex = 164
        Me.TotalItemsOnCartLabel.Text = "Total Number Of item(s) On Cart"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ViewSalesButton)
        Me.Panel3.Controls.Add(Me.PrntSalesButtonX)
        Me.Panel3.Controls.Add(Me.PntCPurButtonX)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(520, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(309, 87)
        Me.Panel3.TabIndex = 169
        '
        'ViewSalesButton
        '
        Me.ViewSalesButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ViewSalesButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ViewSalesButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewSalesButton.Location = New System.Drawing.Point(0, 0)
        Me.ViewSalesButton.Name = "ViewSalesButton"
        Me.ViewSalesButton.Size = New System.Drawing.Size(106, 87)
        Me.ViewSalesButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ViewSalesButton.TabIndex = 184
        Me.ViewSalesButton.Text = "View Today's" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Sales"
        '
        'PrntSalesButtonX
        '
        Me.PrntSalesButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PrntSalesButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.PrntSalesButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.PrntSalesButtonX.Location = New System.Drawing.Point(106, 0)
        Me.PrntSalesButtonX.Name = "PrntSalesButtonX"
        Me.PrntSalesButtonX.Size = New System.Drawing.Size(102, 87)
        Me.PrntSalesButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PrntSalesButtonX.TabIndex = 185
        Me.PrntSalesButtonX.Text = "Print Today Sales"
        '
        'PntCPurButtonX
        '
        Me.PntCPurButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PntCPurButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.PntCPurButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.PntCPurButtonX.Location = New System.Drawing.Point(208, 0)
        Me.PntCPurButtonX.Name = "PntCPurButtonX"
        Me.PntCPurButtonX.Size = New System.Drawing.Size(101, 87)
        Me.PntCPurButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PntCPurButtonX.TabIndex = 186
        Me.PntCPurButtonX.Text = "Print Customer Purchases"
        '
        'ItemsOnCartTextBox
        '
        Me.ItemsOnCartTextBox.Location = New System.Drawing.Point(81, 24)
        Me.ItemsOnCartTextBox.Name = "ItemsOnCartTextBox"
        Me.ItemsOnCartTextBox.Size = New System.Drawing.Size(31, 19)
        Me.ItemsOnCartTextBox.TabIndex = 160
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel3.Controls.Add(Me.ButtonX7)
        Me.ExpandablePanel3.Controls.Add(Me.ButtonX6)
        Me.ExpandablePanel3.Controls.Add(Me.SummaryDataGridView)
        Me.ExpandablePanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel3.Enabled = False
        Me.ExpandablePanel3.Location = New System.Drawing.Point(0, 1026)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(829, 579)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 2
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.Color = System.Drawing.Color.Purple
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "All Individual Purchases Today"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(150, 0)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(148, 26)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 191
        Me.ButtonX7.Text = "Calculate Today's Total Sales"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(2, 0)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(148, 26)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 190
        Me.ButtonX6.Text = "Calculate Today's Total Sales"
        '
        'SummaryDataGridView
        '
        Me.SummaryDataGridView.AllowUserToAddRows = False
        Me.SummaryDataGridView.AllowUserToDeleteRows = False
        Me.SummaryDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SummaryDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.SummaryDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SummaryDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SummaryDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SummaryDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SummaryDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.SummaryDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.SummaryDataGridView.Location = New System.Drawing.Point(0, 26)
        Me.SummaryDataGridView.Name = "SummaryDataGridView"
        Me.SummaryDataGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SummaryDataGridView.Size = New System.Drawing.Size(829, 553)
        Me.SummaryDataGridView.TabIndex = 185
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ReturnToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(158, 70)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OldSalesToolStripMenuItem, Me.TodayToolStripMenuItem, Me.SelectDateToolStripMenuItem, Me.SelectDateRangeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'OldSalesToolStripMenuItem
        '
        Me.OldSalesToolStripMenuItem.Name = "OldSalesToolStripMenuItem"
        Me.OldSalesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OldSalesToolStripMenuItem.Text = "Today"
        '
        'TodayToolStripMenuItem
        '
        Me.TodayToolStripMenuItem.Name = "TodayToolStripMenuItem"
        Me.TodayToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.TodayToolStripMenuItem.Text = "Yesterday"
        '
        'SelectDateToolStripMenuItem
        '
        Me.SelectDateToolStripMenuItem.Name = "SelectDateToolStripMenuItem"
        Me.SelectDateToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SelectDateToolStripMenuItem.Text = "Select Date"
        '
        'SelectDateRangeToolStripMenuItem
        '
        Me.SelectDateRangeToolStripMenuItem.Name = "SelectDateRangeToolStripMenuItem"
        Me.SelectDateRangeToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SelectDateRangeToolStripMenuItem.Text = "Select Date Range"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ReturnToolStripMenuItem
        '
        Me.ReturnToolStripMenuItem.Name = "ReturnToolStripMenuItem"
        Me.ReturnToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ReturnToolStripMenuItem.Text = "View Items Sold"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel2.Controls.Add(Me.ButtonX5)
        Me.ExpandablePanel2.Controls.Add(Me.ButtonX4)
        Me.ExpandablePanel2.Controls.Add(Me.SoldDataGridView)
        Me.ExpandablePanel2.Controls.Add(Me.itm0Label)
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel2.Location = New System.Drawing.Point(0, 26)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(829, 1000)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 1
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.Color = System.Drawing.Color.Purple
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Today's Sales"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(152, -1)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(148, 28)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 188
        Me.ButtonX5.Text = "Calculate Today's Total Sales"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(4, -1)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(148, 28)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me.ButtonX4.TabIndex = 187
        Me.ButtonX4.Text = "TOTAL SALES"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Today"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Yesterday"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Choose Date"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Date Range"
        '
        'SoldDataGridView
        '
        Me.SoldDataGridView.AllowUserToAddRows = False
        Me.SoldDataGridView.AllowUserToOrderColumns = True
        Me.SoldDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SoldDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SoldDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.SoldDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SoldDataGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.SoldDataGridView.Dock = System.Windows.Forms.DockStyle.Top
        Me.SoldDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.SoldDataGridView.Location = New System.Drawing.Point(0, 26)
        Me.SoldDataGridView.Name = "SoldDataGridView"
        Me.SoldDataGridView.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SoldDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.SoldDataGridView.Size = New System.Drawing.Size(829, 464)
        Me.SoldDataGridView.TabIndex = 186
        '
        'itm0Label
        '
        Me.itm0Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itm0Label.Location = New System.Drawing.Point(22, 3)
        Me.itm0Label.Name = "itm0Label"
        Me.itm0Label.Size = New System.Drawing.Size(65, 19)
        Me.itm0Label.TabIndex = 185
        Me.itm0Label.Visible = False
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel1.Controls.Add(Me.SalePanelEx2)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel1.ExpandedBounds = New System.Drawing.Rectangle(0, 0, 829, 400)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(829, 26)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 0
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.Color = System.Drawing.Color.Purple
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Current Sales"
        '
        'SalePanelEx2
        '
        Me.SalePanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.SalePanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SalePanelEx2.Controls.Add(Me.GroupBox1)
        Me.SalePanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SalePanelEx2.Location = New System.Drawing.Point(0, 26)
        Me.SalePanelEx2.Name = "SalePanelEx2"
        Me.SalePanelEx2.Size = New System.Drawing.Size(829, 0)
        Me.SalePanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SalePanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SalePanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SalePanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SalePanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SalePanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SalePanelEx2.Style.GradientAngle = 90
        Me.SalePanelEx2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.SelectPanel)
        Me.GroupBox1.Controls.Add(Me.GrandTotalTextBox)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(829, 0)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Items You want to Sell"
        '
        'SelectPanel
        '
        Me.SelectPanel.AutoScroll = True
        Me.SelectPanel.Controls.Add(Me.GroupBox2)
        Me.SelectPanel.Controls.Add(Me.GroupBox5)
        Me.SelectPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectPanel.Enabled = False
        Me.SelectPanel.Location = New System.Drawing.Point(3, 17)
        Me.SelectPanel.Name = "SelectPanel"
        Me.SelectPanel.Size = New System.Drawing.Size(823, 0)
        Me.SelectPanel.TabIndex = 162
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SellingCartDataGridView)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox2.Location = New System.Drawing.Point(0, 91)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(823, 0)
        Me.GroupBox2.TabIndex = 171
        Me.GroupBox2.TabStop = False
        '
        'SellingCartDataGridView
        '
        Me.SellingCartDataGridView.AllowUserToAddRows = False
        Me.SellingCartDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SellingCartDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SellingCartDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SellingCartDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.SellingCartDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SellingCartDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemSerialNumber, Me.ItemCode, Me.ItemName, Me.Price, Me.QuantitySold, Me.TotalCostt, Me.CategoryCodd, Me.CostPrice})
        Me.SellingCartDataGridView.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SellingCartDataGridView.DefaultCellStyle = DataGridViewCellStyle8
        Me.SellingCartDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SellingCartDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SellingCartDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.SellingCartDataGridView.Location = New System.Drawing.Point(3, 19)
        Me.SellingCartDataGridView.Name = "SellingCartDataGridView"
        Me.SellingCartDataGridView.ReadOnly = True
        Me.SellingCartDataGridView.RowHeadersVisible = False
        Me.SellingCartDataGridView.RowHeadersWidth = 250
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SellingCartDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.SellingCartDataGridView.Size = New System.Drawing.Size(817, 0)
        Me.SellingCartDataGridView.TabIndex = 0
        '
        'ItemSerialNumber
        '
        Me.ItemSerialNumber.FillWeight = 30.0!
        Me.ItemSerialNumber.HeaderText = "S/N"
        Me.ItemSerialNumber.Name = "ItemSerialNumber"
        Me.ItemSerialNumber.ReadOnly = True
        '
        'ItemCode
        '
        Me.ItemCode.FillWeight = 50.0!
        Me.ItemCode.HeaderText = "CODE"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.ReadOnly = True
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "ITEM NAME"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        '
        'Price
        '
        Me.Price.FillWeight = 49.08658!
        Me.Price.HeaderText = "PRICE"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        '
        'QuantitySold
        '
        Me.QuantitySold.FillWeight = 50.0!
        Me.QuantitySold.HeaderText = "QTY"
        Me.QuantitySold.Name = "QuantitySold"
        Me.QuantitySold.ReadOnly = True
        '
        'TotalCostt
        '
        Me.TotalCostt.FillWeight = 50.0!
        Me.TotalCostt.HeaderText = "TotalCost"
        Me.TotalCostt.Name = "TotalCostt"
        Me.TotalCostt.ReadOnly = True
        '
        'CategoryCodd
        '
        Me.CategoryCodd.HeaderText = "Category Code"
        Me.CategoryCodd.Name = "CategoryCodd"
        Me.CategoryCodd.ReadOnly = True
        Me.CategoryCodd.Visible = False
        '
        'CostPrice
        '
        Me.CostPrice.HeaderText = "CostPrice"
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        Me.CostPrice.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Remove1ToolStripMenuItem, Me.RemoveAllToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(167, 48)
        '
        'Remove1ToolStripMenuItem
        '
        Me.Remove1ToolStripMenuItem.Name = "Remove1ToolStripMenuItem"
        Me.Remove1ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.Remove1ToolStripMenuItem.Text = "Remove Item"
        '
        'RemoveAllToolStripMenuItem
        '
        Me.RemoveAllToolStripMenuItem.Name = "RemoveAllToolStripMenuItem"
        Me.RemoveAllToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RemoveAllToolStripMenuItem.Text = "Remove All Items"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.AddtoCartButtonX)
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(823, 91)
        Me.GroupBox5.TabIndex = 147
        Me.GroupBox5.TabStop = False
        '
        'AddtoCartButtonX
        '
        Me.AddtoCartButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddtoCartButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.AddtoCartButtonX.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddtoCartButtonX.Location = New System.Drawing.Point(3, 60)
        Me.AddtoCartButtonX.Name = "AddtoCartButtonX"
        Me.AddtoCartButtonX.Size = New System.Drawing.Size(817, 31)
        Me.AddtoCartButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddtoCartButtonX.TabIndex = 169
        Me.AddtoCartButtonX.Text = "Add to Cart"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Total1Label)
        Me.Panel1.Controls.Add(Me.Quantity1TextBox)
        Me.Panel1.Controls.Add(Me.WSPriceTextBox)
        Me.Panel1.Controls.Add(Me.Price1TextBox)
        Me.Panel1.Controls.Add(Me.NewItemButton)
        Me.Panel1.Controls.Add(Me.ItemName1ComboBox)
        Me.Panel1.Controls.Add(Me.ItemCode1TextBox)
        Me.Panel1.Controls.Add(Me.Item1CheckBox)
        Me.Panel1.Controls.Add(Me.CostPrice1TextBox)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 25)
        Me.Panel1.TabIndex = 148
        '
        'Total1Label
        '
        Me.Total1Label.BackColor = System.Drawing.SystemColors.Window
        Me.Total1Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total1Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Total1Label.Location = New System.Drawing.Point(516, 0)
        Me.Total1Label.Name = "Total1Label"
        Me.Total1Label.Size = New System.Drawing.Size(181, 25)
        Me.Total1Label.TabIndex = 115
        Me.Total1Label.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Quantity1TextBox
        '
        Me.Quantity1TextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Quantity1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity1TextBox.Location = New System.Drawing.Point(449, 0)
        Me.Quantity1TextBox.Name = "Quantity1TextBox"
        Me.Quantity1TextBox.Size = New System.Drawing.Size(67, 23)
        Me.Quantity1TextBox.TabIndex = 118
        Me.Quantity1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WSPriceTextBox
        '
        Me.WSPriceTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.WSPriceTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WSPriceTextBox.Location = New System.Drawing.Point(382, 0)
        Me.WSPriceTextBox.Name = "WSPriceTextBox"
        Me.WSPriceTextBox.Size = New System.Drawing.Size(67, 23)
        Me.WSPriceTextBox.TabIndex = 148
        Me.WSPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Price1TextBox
        '
        Me.Price1TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Price1TextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Price1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price1TextBox.Location = New System.Drawing.Point(315, 0)
        Me.Price1TextBox.Name = "Price1TextBox"
        Me.Price1TextBox.ReadOnly = True
        Me.Price1TextBox.Size = New System.Drawing.Size(67, 23)
        Me.Price1TextBox.TabIndex = 145
        Me.Price1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NewItemButton
        '
        Me.NewItemButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.NewItemButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.NewItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewItemButton.ForeColor = System.Drawing.Color.Black
        Me.NewItemButton.Location = New System.Drawing.Point(697, 0)
        Me.NewItemButton.Name = "NewItemButton"
        Me.NewItemButton.Size = New System.Drawing.Size(120, 25)
        Me.NewItemButton.TabIndex = 147
        Me.NewItemButton.Text = "Calculate Current Total"
        '
        'ItemName1ComboBox
        '
        Me.ItemName1ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ItemName1ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ItemName1ComboBox.DisplayMember = "Name"
        Me.ItemName1ComboBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.ItemName1ComboBox.DropDownHeight = 150
        Me.ItemName1ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemName1ComboBox.FormattingEnabled = True
        Me.ItemName1ComboBox.IntegralHeight = False
        Me.ItemName1ComboBox.Location = New System.Drawing.Point(112, 0)
        Me.ItemName1ComboBox.Name = "ItemName1ComboBox"
        Me.ItemName1ComboBox.Size = New System.Drawing.Size(203, 24)
        Me.ItemName1ComboBox.TabIndex = 116
        Me.ItemName1ComboBox.ValueMember = "Code"
        '
        'ItemCode1TextBox
        '
        Me.ItemCode1TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ItemCode1TextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.ItemCode1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemCode1TextBox.Location = New System.Drawing.Point(37, 0)
        Me.ItemCode1TextBox.Name = "ItemCode1TextBox"
        Me.ItemCode1TextBox.ReadOnly = True
        Me.ItemCode1TextBox.Size = New System.Drawing.Size(75, 23)
        Me.ItemCode1TextBox.TabIndex = 117
        '
        'Item1CheckBox
        '
        Me.Item1CheckBox.AutoSize = True
        Me.Item1CheckBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Item1CheckBox.Location = New System.Drawing.Point(0, 0)
        Me.Item1CheckBox.Name = "Item1CheckBox"
        Me.Item1CheckBox.Size = New System.Drawing.Size(37, 25)
        Me.Item1CheckBox.TabIndex = 114
        Me.Item1CheckBox.Text = "1"
        Me.Item1CheckBox.UseVisualStyleBackColor = True
        '
        'CostPrice1TextBox
        '
        Me.CostPrice1TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.CostPrice1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostPrice1TextBox.Location = New System.Drawing.Point(459, -4)
        Me.CostPrice1TextBox.Name = "CostPrice1TextBox"
        Me.CostPrice1TextBox.ReadOnly = True
        Me.CostPrice1TextBox.Size = New System.Drawing.Size(67, 23)
        Me.CostPrice1TextBox.TabIndex = 146
        Me.CostPrice1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CostPrice1TextBox.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(817, 18)
        Me.Panel4.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(523, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(294, 18)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "TOTAL"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(450, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "QUANTITY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(383, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 18)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "WSPrice"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(315, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 18)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "RtlPrice"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(112, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(203, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "ITEM NAME"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(39, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "ITEM CODE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 18)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "No"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GrandTotalTextBox
        '
        Me.GrandTotalTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.GrandTotalTextBox.Location = New System.Drawing.Point(585, 476)
        Me.GrandTotalTextBox.Name = "GrandTotalTextBox"
        Me.GrandTotalTextBox.ReadOnly = True
        Me.GrandTotalTextBox.Size = New System.Drawing.Size(64, 21)
        Me.GrandTotalTextBox.TabIndex = 157
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Text = "LabelItem2"
        '
        'ToolStripProgressBar
        '
        Me.ToolStripProgressBar.BackStyle.Class = ""
        Me.ToolStripProgressBar.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ToolStripProgressBar.ChunkGradientAngle = 0.0!
        Me.ToolStripProgressBar.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ToolStripProgressBar.Name = "ToolStripProgressBar"
        Me.ToolStripProgressBar.RecentlyUsed = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ViewAllPrintDocmt
        '
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.CustomerInfPanelEx)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(32, 6)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        '
        'CustomerInfPanelEx
        '
        Me.CustomerInfPanelEx.AutoScroll = True
        Me.CustomerInfPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.CustomerInfPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CustomerInfPanelEx.Controls.Add(Me.CustInfGroupPanel1)
        Me.CustomerInfPanelEx.Controls.Add(Me.ButtonX1)
        Me.CustomerInfPanelEx.Controls.Add(Me.UpdateButtonX)
        Me.CustomerInfPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomerInfPanelEx.Location = New System.Drawing.Point(1, 1)
        Me.CustomerInfPanelEx.Name = "CustomerInfPanelEx"
        Me.CustomerInfPanelEx.Size = New System.Drawing.Size(30, 4)
        Me.CustomerInfPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.CustomerInfPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.CustomerInfPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.CustomerInfPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.CustomerInfPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CustomerInfPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CustomerInfPanelEx.Style.GradientAngle = 90
        Me.CustomerInfPanelEx.TabIndex = 0
        '
        'CustInfGroupPanel1
        '
        Me.CustInfGroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.CustInfGroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX1)
        Me.CustInfGroupPanel1.Controls.Add(Me.TextBoxX4)
        Me.CustInfGroupPanel1.Controls.Add(Me.SNameTextBoxX)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX8)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX2)
        Me.CustInfGroupPanel1.Controls.Add(Me.AgeRangeComboBox)
        Me.CustInfGroupPanel1.Controls.Add(Me.FName)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX9)
        Me.CustInfGroupPanel1.Controls.Add(Me.MRadioButton)
        Me.CustInfGroupPanel1.Controls.Add(Me.CAddTextBoxX4)
        Me.CustInfGroupPanel1.Controls.Add(Me.FRadioButton)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX3)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX4)
        Me.CustInfGroupPanel1.Controls.Add(Me.TextBoxX2)
        Me.CustInfGroupPanel1.Controls.Add(Me.LabelX5)
        Me.CustInfGroupPanel1.Controls.Add(Me.TextBoxX1)
        Me.CustInfGroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustInfGroupPanel1.Location = New System.Drawing.Point(75, 0)
        Me.CustInfGroupPanel1.Name = "CustInfGroupPanel1"
        Me.CustInfGroupPanel1.Size = New System.Drawing.Size(0, 4)
        '
        '
        '
        Me.CustInfGroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.CustInfGroupPanel1.Style.BackColorGradientAngle = 90
        Me.CustInfGroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.CustInfGroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CustInfGroupPanel1.Style.BorderBottomWidth = 1
        Me.CustInfGroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CustInfGroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CustInfGroupPanel1.Style.BorderLeftWidth = 1
        Me.CustInfGroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CustInfGroupPanel1.Style.BorderRightWidth = 1
        Me.CustInfGroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CustInfGroupPanel1.Style.BorderTopWidth = 1
        Me.CustInfGroupPanel1.Style.Class = ""
        Me.CustInfGroupPanel1.Style.CornerDiameter = 4
        Me.CustInfGroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CustInfGroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.CustInfGroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CustInfGroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.CustInfGroupPanel1.StyleMouseDown.Class = ""
        Me.CustInfGroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.CustInfGroupPanel1.StyleMouseOver.Class = ""
        Me.CustInfGroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CustInfGroupPanel1.TabIndex = 43
        Me.CustInfGroupPanel1.Text = "Enter Customer Information Here"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(56, 23)
        Me.LabelX1.TabIndex = 2
        '
        'TextBoxX4
        '
        '
        '
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX4.Location = New System.Drawing.Point(378, 49)
        Me.TextBoxX4.Multiline = True
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX4.Size = New System.Drawing.Size(110, 40)
        Me.TextBoxX4.TabIndex = 42
        Me.TextBoxX4.WatermarkText = "Enter Contact Address Here..."
        '
        'SNameTextBoxX
        '
        '
        '
        '
        Me.SNameTextBoxX.Border.Class = "TextBoxBorder"
        Me.SNameTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SNameTextBoxX.Location = New System.Drawing.Point(65, 6)
        Me.SNameTextBoxX.Name = "SNameTextBoxX"
        Me.SNameTextBoxX.Size = New System.Drawing.Size(110, 20)
        Me.SNameTextBoxX.TabIndex = 1
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(338, 58)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(59, 23)
        Me.LabelX8.TabIndex = 41
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 23)
        Me.LabelX2.TabIndex = 3
        '
        'AgeRangeComboBox
        '
        Me.AgeRangeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgeRangeComboBox.FormattingEnabled = True
        Me.AgeRangeComboBox.Items.AddRange(New Object() {"0 - 1", "1 - 5", "5 - 10", "10 - 18", "18 - 24", "24 - 31", "31 - 40", "40 - 41", "41 - 50", "50 - 60", "60 - 70", "70 - 80", "80 - 90", ">90"})
        Me.AgeRangeComboBox.Location = New System.Drawing.Point(264, 58)
        Me.AgeRangeComboBox.Name = "AgeRangeComboBox"
        Me.AgeRangeComboBox.Size = New System.Drawing.Size(71, 21)
        Me.AgeRangeComboBox.TabIndex = 39
        '
        'FName
        '
        '
        '
        '
        Me.FName.Border.Class = ""
        Me.FName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FName.Location = New System.Drawing.Point(66, 32)
        Me.FName.Name = "FName"
        Me.FName.Size = New System.Drawing.Size(109, 13)
        Me.FName.TabIndex = 4
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(185, 56)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(59, 23)
        Me.LabelX9.TabIndex = 40
        '
        'MRadioButton
        '
        Me.MRadioButton.AutoSize = True
        Me.MRadioButton.Location = New System.Drawing.Point(66, 59)
        Me.MRadioButton.Name = "MRadioButton"
        Me.MRadioButton.Size = New System.Drawing.Size(48, 17)
        Me.MRadioButton.TabIndex = 5
        Me.MRadioButton.TabStop = True
        Me.MRadioButton.Text = "Male"
        Me.MRadioButton.UseVisualStyleBackColor = True
        '
        'CAddTextBoxX4
        '
        '
        '
        '
        Me.CAddTextBoxX4.Border.Class = ""
        Me.CAddTextBoxX4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CAddTextBoxX4.Location = New System.Drawing.Point(378, 5)
        Me.CAddTextBoxX4.Multiline = True
        Me.CAddTextBoxX4.Name = "CAddTextBoxX4"
        Me.CAddTextBoxX4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CAddTextBoxX4.Size = New System.Drawing.Size(110, 40)
        Me.CAddTextBoxX4.TabIndex = 13
        Me.CAddTextBoxX4.WatermarkText = "Enter Contact Address Here..."
        '
        'FRadioButton
        '
        Me.FRadioButton.AutoSize = True
        Me.FRadioButton.Location = New System.Drawing.Point(116, 59)
        Me.FRadioButton.Name = "FRadioButton"
        Me.FRadioButton.Size = New System.Drawing.Size(59, 17)
        Me.FRadioButton.TabIndex = 6
        Me.FRadioButton.TabStop = True
        Me.FRadioButton.Text = "Female"
        Me.FRadioButton.UseVisualStyleBackColor = True
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(3, 56)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(56, 23)
        Me.LabelX3.TabIndex = 7
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(185, 32)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(56, 23)
        Me.LabelX4.TabIndex = 11
        '
        'TextBoxX2
        '
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Location = New System.Drawing.Point(263, 5)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxX2.TabIndex = 8
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(185, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(73, 22)
        Me.LabelX5.TabIndex = 10
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Location = New System.Drawing.Point(263, 32)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(109, 20)
        Me.TextBoxX1.TabIndex = 9
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 4)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 12
        '
        'UpdateButtonX
        '
        Me.UpdateButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.UpdateButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.UpdateButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.UpdateButtonX.Location = New System.Drawing.Point(75, 0)
        Me.UpdateButtonX.Name = "UpdateButtonX"
        Me.UpdateButtonX.Size = New System.Drawing.Size(75, 4)
        Me.UpdateButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UpdateButtonX.TabIndex = 0
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite4.Location = New System.Drawing.Point(0, 612)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(829, 0)
        Me.DockSite4.TabIndex = 14
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(0, 100)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 512)
        Me.DockSite1.TabIndex = 11
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite2.Location = New System.Drawing.Point(829, 100)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 512)
        Me.DockSite2.TabIndex = 12
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 612)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(829, 0)
        Me.DockSite8.TabIndex = 18
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 612)
        Me.DockSite5.TabIndex = 15
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(829, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 612)
        Me.DockSite6.TabIndex = 16
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(829, 0)
        Me.DockSite7.TabIndex = 17
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Controls.Add(Me.Bar2)
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar2, 829, 97)}, DevComponents.DotNetBar.eOrientation.Vertical)
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(829, 100)
        Me.DockSite3.TabIndex = 13
        Me.DockSite3.TabStop = False
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
        Me.Bar2.AccessibleName = "DotNetBar Bar"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.CloseSingleTab = True
        Me.Bar2.Controls.Add(Me.PanelDockContainer1)
        Me.Bar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1})
        Me.Bar2.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.SaveLayoutChanges = False
        Me.Bar2.Size = New System.Drawing.Size(829, 97)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 0
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "POS SALES INFORMATION"
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer1.Controls.Add(Me.TabControl1)
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(823, 71)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(823, 71)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl1.TabIndex = 173
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.SellingBar)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(823, 49)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem1
        '
        'SellingBar
        '
        Me.SellingBar.AccessibleDescription = "DotNetBar Bar (SellingBar)"
        Me.SellingBar.AccessibleName = "DotNetBar Bar"
        Me.SellingBar.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.SellingBar.AlwaysDisplayDockTab = True
        Me.SellingBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.SellingBar.DockLine = 1
        Me.SellingBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.SellingBar.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.SellingBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ModeButtonItem, Me.LabelItem1, Me.CustomerTextBox, Me.SetButton, Me.RestSalesButtonItem, Me.CustomersComboBoxItem, Me.SetButtonItem, Me.SerialButtonItem, Me.NewCustomerButtonItem})
        Me.SellingBar.Location = New System.Drawing.Point(1, 1)
        Me.SellingBar.Name = "SellingBar"
        Me.SellingBar.SaveLayoutChanges = False
        Me.SellingBar.Size = New System.Drawing.Size(821, 28)
        Me.SellingBar.Stretch = True
        Me.SellingBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SellingBar.TabIndex = 197
        Me.SellingBar.TabNavigation = True
        Me.SellingBar.TabStop = False
        Me.SellingBar.Text = "Sales Settings Mode"
        '
        'ModeButtonItem
        '
        Me.ModeButtonItem.FontBold = True
        Me.ModeButtonItem.ForeColor = System.Drawing.Color.Teal
        Me.ModeButtonItem.Name = "ModeButtonItem"
        Me.ModeButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.WSCheckBox, Me.RTLCheckBox, Me.SMKTCheckBox, Me.STRYCheckBox, Me.CSTNButton})
        Me.ModeButtonItem.Text = "Selling Mode"
        '
        'WSCheckBox
        '
        Me.WSCheckBox.AutoCollapseOnClick = False
        Me.WSCheckBox.Name = "WSCheckBox"
        Me.WSCheckBox.Text = "Wholesales"
        '
        'RTLCheckBox
        '
        Me.RTLCheckBox.AutoCollapseOnClick = False
        Me.RTLCheckBox.Checked = True
        Me.RTLCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RTLCheckBox.Name = "RTLCheckBox"
        Me.RTLCheckBox.Text = "Retail"
        '
        'SMKTCheckBox
        '
        Me.SMKTCheckBox.AutoCollapseOnClick = False
        Me.SMKTCheckBox.Name = "SMKTCheckBox"
        Me.SMKTCheckBox.Text = "Supermarket"
        '
        'STRYCheckBox
        '
        Me.STRYCheckBox.AutoCollapseOnClick = False
        Me.STRYCheckBox.Name = "STRYCheckBox"
        Me.STRYCheckBox.Text = "Others"
        '
        'CSTNButton
        '
        Me.CSTNButton.AutoCheckOnClick = True
        Me.CSTNButton.AutoCollapseOnClick = False
        Me.CSTNButton.AutoExpandOnClick = True
        Me.CSTNButton.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.CSTNButton.Enabled = False
        Me.CSTNButton.Name = "CSTNButton"
        Me.CSTNButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MedicortComboBox})
        Me.CSTNButton.Text = "Consultation"
        '
        'MedicortComboBox
        '
        Me.MedicortComboBox.AutoCollapseOnClick = False
        Me.MedicortComboBox.ComboWidth = 50
        Me.MedicortComboBox.DropDownHeight = 106
        Me.MedicortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.MedicortComboBox.ItemHeight = 17
        Me.MedicortComboBox.Items.AddRange(New Object() {Me.One1, Me.One5, Me.Two, Me.Two5, Me.Three, Me.Three5, Me.Four, Me.Four5, Me.Five, Me.Five5, Me.Six, Me.Six5, Me.Sevn, Me.Sevn5, Me.Eigt, Me.Eigt5, Me.Nine, Me.Nine5, Me.Ten})
        Me.MedicortComboBox.Name = "MedicortComboBox"
        Me.MedicortComboBox.Stretch = True
        '
        'One1
        '
        Me.One1.Text = "1"
        '
        'One5
        '
        Me.One5.Text = "1.5"
        '
        'Two
        '
        Me.Two.Text = "2"
        '
        'Two5
        '
        Me.Two5.Text = "2.5"
        '
        'Three
        '
        Me.Three.Text = "3"
        '
        'Three5
        '
        Me.Three5.Text = "3.5"
        '
        'Four
        '
        Me.Four.Text = "4"
        '
        'Four5
        '
        Me.Four5.Text = "4.5"
        '
        'Five
        '
        Me.Five.Text = "5"
        '
        'Five5
        '
        Me.Five5.Text = "5.5"
        '
        'Six
        '
        Me.Six.Text = "6"
        '
        'Six5
        '
        Me.Six5.Text = "6.5"
        '
        'Sevn
        '
        Me.Sevn.Text = "7"
        '
        'Sevn5
        '
        Me.Sevn5.Text = "7.5"
        '
        'Eigt
        '
        Me.Eigt.Text = "8"
        '
        'Eigt5
        '
        Me.Eigt5.Text = "8.5"
        '
        'Nine
        '
        Me.Nine.Text = "9"
        '
        'Nine5
        '
        Me.Nine5.Text = "9.5"
        '
        'Ten
        '
        Me.Ten.Text = "10"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LabelItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.ForeColor = System.Drawing.Color.Teal
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Current Customer Serial Number"
        '
        'CustomerTextBox
        '
        Me.CustomerTextBox.Enabled = False
        Me.CustomerTextBox.Name = "CustomerTextBox"
        Me.CustomerTextBox.TextBoxWidth = 125
        Me.CustomerTextBox.WatermarkColor = System.Drawing.SystemColors.ButtonHighlight
        '
        'SetButton
        '
        Me.SetButton.FontBold = True
        Me.SetButton.ForeColor = System.Drawing.Color.Teal
        Me.SetButton.Name = "SetButton"
        Me.SetButton.Text = "Set Sales"
        '
        'RestSalesButtonItem
        '
        Me.RestSalesButtonItem.FontBold = True
        Me.RestSalesButtonItem.ForeColor = System.Drawing.Color.Teal
        Me.RestSalesButtonItem.Name = "RestSalesButtonItem"
        Me.RestSalesButtonItem.Text = "Reset Sales"
        '
        'CustomersComboBoxItem
        '
        Me.CustomersComboBoxItem.ComboWidth = 120
        Me.CustomersComboBoxItem.DropDownHeight = 106
        Me.CustomersComboBoxItem.ItemHeight = 17
        Me.CustomersComboBoxItem.Name = "CustomersComboBoxItem"
        '
        'SetButtonItem
        '
        Me.SetButtonItem.FontBold = True
        Me.SetButtonItem.ForeColor = System.Drawing.Color.Teal
        Me.SetButtonItem.Name = "SetButtonItem"
        Me.SetButtonItem.Text = "Use Name"
        '
        'SerialButtonItem
        '
        Me.SerialButtonItem.FontBold = True
        Me.SerialButtonItem.ForeColor = System.Drawing.Color.Teal
        Me.SerialButtonItem.Name = "SerialButtonItem"
        Me.SerialButtonItem.Text = "Use Serial"
        '
        'NewCustomerButtonItem
        '
        Me.NewCustomerButtonItem.FontBold = True
        Me.NewCustomerButtonItem.ForeColor = System.Drawing.Color.Teal
        Me.NewCustomerButtonItem.Name = "NewCustomerButtonItem"
        Me.NewCustomerButtonItem.Text = "New Customer"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel3
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Sale Settings"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(823, 49)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 2
        Me.TabControlPanel1.TabItem = Me.TabItem2
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(821, 47)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX3)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.LabelX10)
        Me.GroupPanel1.Controls.Add(Me.ComboBox1)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX6)
        Me.GroupPanel1.Controls.Add(Me.LabelX11)
        Me.GroupPanel1.Controls.Add(Me.RadioButton1)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX7)
        Me.GroupPanel1.Controls.Add(Me.RadioButton2)
        Me.GroupPanel1.Controls.Add(Me.LabelX12)
        Me.GroupPanel1.Controls.Add(Me.LabelX13)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX8)
        Me.GroupPanel1.Controls.Add(Me.LabelX14)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX9)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Location = New System.Drawing.Point(55, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(697, 47)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 43
        Me.GroupPanel1.Text = "Enter Customer Information Here"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(3, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(56, 23)
        Me.LabelX6.TabIndex = 2
        Me.LabelX6.Text = "Surname"
        '
        'TextBoxX3
        '
        '
        '
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX3.Location = New System.Drawing.Point(378, 49)
        Me.TextBoxX3.Multiline = True
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX3.Size = New System.Drawing.Size(110, 40)
        Me.TextBoxX3.TabIndex = 42
        Me.TextBoxX3.WatermarkText = "Enter Contact Address Here..."
        '
        'TextBoxX5
        '
        '
        '
        '
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.Location = New System.Drawing.Point(65, 6)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxX5.TabIndex = 1
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(338, 58)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(59, 23)
        Me.LabelX7.TabIndex = 41
        Me.LabelX7.Text = "Years"
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(3, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(56, 23)
        Me.LabelX10.TabIndex = 3
        Me.LabelX10.Text = "First Name"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"0 - 1", "1 - 5", "5 - 10", "10 - 18", "18 - 24", "24 - 31", "31 - 40", "40 - 41", "41 - 50", "50 - 60", "60 - 70", "70 - 80", "80 - 90", ">90"})
        Me.ComboBox1.Location = New System.Drawing.Point(264, 58)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(71, 21)
        Me.ComboBox1.TabIndex = 39
        '
        'TextBoxX6
        '
        '
        '
        '
        Me.TextBoxX6.Border.Class = ""
        Me.TextBoxX6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX6.Location = New System.Drawing.Point(66, 32)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(109, 13)
        Me.TextBoxX6.TabIndex = 4
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(185, 56)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(59, 23)
        Me.LabelX11.TabIndex = 40
        Me.LabelX11.Text = "Age:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(66, 59)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Male"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TextBoxX7
        '
        '
        '
        '
        Me.TextBoxX7.Border.Class = ""
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX7.Location = New System.Drawing.Point(378, 5)
        Me.TextBoxX7.Multiline = True
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX7.Size = New System.Drawing.Size(110, 40)
        Me.TextBoxX7.TabIndex = 13
        Me.TextBoxX7.WatermarkText = "Enter Contact Address Here..."
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(116, 59)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Female"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(3, 56)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(56, 23)
        Me.LabelX12.TabIndex = 7
        Me.LabelX12.Text = "Sex:"
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(185, 32)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(56, 23)
        Me.LabelX13.TabIndex = 11
        Me.LabelX13.Text = "Phone 2"
        '
        'TextBoxX8
        '
        '
        '
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX8.Location = New System.Drawing.Point(263, 5)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxX8.TabIndex = 8
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(185, 3)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(73, 22)
        Me.LabelX14.TabIndex = 10
        Me.LabelX14.Text = "Phone 1(SMS)"
        '
        'TextBoxX9
        '
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX9.Location = New System.Drawing.Point(263, 32)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.Size = New System.Drawing.Size(109, 20)
        Me.TextBoxX9.TabIndex = 9
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX2.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(55, 47)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 12
        Me.ButtonX2.Text = "Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Customer"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonX3.Location = New System.Drawing.Point(752, 0)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(69, 47)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 0
        Me.ButtonX3.Text = "Update" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Existing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel1
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Customer Information"
        Me.TabItem2.Visible = False
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Control = Me.PanelDockContainer1
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "POS SALE INFORMATION"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "1.5"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "2"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "2.5"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "3"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "3.5"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "4"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "4.5"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "5"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "5.5"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "6"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "6.5"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "7"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "7.5"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "8"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "8"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "9"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "9.5"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "10"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "1"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "1.5"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "2"
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "2.5"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "3"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "3.5"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "4"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "4.5"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "5"
        '
        'ComboItem29
        '
        Me.ComboItem29.Text = "5.5"
        '
        'ComboItem30
        '
        Me.ComboItem30.Text = "6"
        '
        'ComboItem31
        '
        Me.ComboItem31.Text = "6.5"
        '
        'ComboItem32
        '
        Me.ComboItem32.Text = "7"
        '
        'ComboItem33
        '
        Me.ComboItem33.Text = "7.5"
        '
        'ComboItem34
        '
        Me.ComboItem34.Text = "8"
        '
        'ComboItem35
        '
        Me.ComboItem35.Text = "8"
        '
        'ComboItem36
        '
        Me.ComboItem36.Text = "9"
        '
        'ComboItem37
        '
        Me.ComboItem37.Text = "9.5"
        '
        'ComboItem38
        '
        Me.ComboItem38.Text = "10"
        '
        'PointOfSale
        '
        Me.AcceptButton = Me.AddtoCartButtonX
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 612)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.SalesPanel)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.MinimumSize = New System.Drawing.Size(845, 650)
        Me.Name = "PointOfSale"
        Me.Text = "Point Of Sale"
        Me.SalesPanel.ResumeLayout(False)
        Me.WantToSellPanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ExpandablePanel3.ResumeLayout(False)
        CType(Me.SummaryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ExpandablePanel2.ResumeLayout(False)
        CType(Me.SoldDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.SalePanelEx2.ResumeLayout(False)
        Me.SalePanelEx2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SelectPanel.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.SellingCartDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.CustomerInfPanelEx.ResumeLayout(False)
        Me.CustInfGroupPanel1.ResumeLayout(False)
        Me.CustInfGroupPanel1.PerformLayout()
        Me.DockSite3.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar2.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.SellingBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
