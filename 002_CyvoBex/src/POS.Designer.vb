Partial Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents ResetStockButtonItem As DevComponents.DotNetBar.ButtonItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POS))
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.OViewAllButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.OVSSButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.YViewAllButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.YVSSButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.TodayRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.TVASButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.TVSSButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.OVAButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.YVSButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.TVAButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.ResetButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ResetStockButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SettingsButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.CustomerRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.CustomersComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem()
        Me.NewCustomerButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.CustomerTextBox = New DevComponents.DotNetBar.LabelItem()
        Me.SaleModeRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer()
        Me.RTLCheckBox = New DevComponents.DotNetBar.CheckBoxItem()
        Me.WSCheckBox = New DevComponents.DotNetBar.CheckBoxItem()
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer()
        Me.SMKTCheckBox = New DevComponents.DotNetBar.CheckBoxItem()
        Me.DiscountCheckBoxItem = New DevComponents.DotNetBar.CheckBoxItem()
        Me.SetSalesButton = New DevComponents.DotNetBar.ButtonItem()
        Me.PickerModeRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.SinglePButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.MultiPButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SingleSaleRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem()
        Me.CSalesRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem()
        Me.SoldRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem()
        Me.POSStartButton = New DevComponents.DotNetBar.Office2007StartButton()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.NewSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.OpenSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ResetIndexButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.PrintTSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.PrintCSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer()
        Me.CloseButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.GalleryContainer1 = New DevComponents.DotNetBar.GalleryContainer()
        Me.labelItem8 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem01 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem02 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem03 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem04 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem05 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem06 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem07 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem08 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem09 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.RestSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SearchTextBoxItem = New DevComponents.DotNetBar.TextBoxItem()
        Me.SearchButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem()
        Me.CostPriceTextBox = New System.Windows.Forms.TextBox()
        Me.SummaryPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.RightSummaryPanel = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TNCLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.CSumLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.DSumLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.HNLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.HPCLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.YExportButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.SumryPrintButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.LeftSummaryPanel = New System.Windows.Forms.Panel()
        Me.CSalesSummaryDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ItemsSoldPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.SummaryTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TotalPurCountLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.HighestPurLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.NetProfitLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.TotalProfitLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.TotalSalesLabelX = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.ExportButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.PrintButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.SoldDataGridViewX = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolStripProgressBar = New DevComponents.DotNetBar.ProgressBarItem()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PosPanel = New System.Windows.Forms.Panel()
        Me.ChooseCartGroupBox = New System.Windows.Forms.GroupBox()
        Me.SelectPanel = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SellingCartDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ItemSerialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantitySold = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoryCodd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Remove1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftCartPanel = New System.Windows.Forms.Panel()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ReprintButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.CustPurchasesComboBox = New System.Windows.Forms.ComboBox()
        Me.SaleButtonPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.WSPrintButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.SellPrintButton = New DevComponents.DotNetBar.ButtonX()
        Me.SellOnlyButton = New DevComponents.DotNetBar.ButtonX()
        Me.ResetButin = New DevComponents.DotNetBar.ButtonX()
        Me.CurrentSaleSumryPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.CalcTotalButton = New DevComponents.DotNetBar.ButtonX()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.LeftCuSumPanel = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RghtCuSumPanel = New System.Windows.Forms.Panel()
        Me.TPaidLabel = New System.Windows.Forms.Label()
        Me.TCostLabel = New System.Windows.Forms.Label()
        Me.CartNoLabel = New System.Windows.Forms.Label()
        Me.CurrentCustomerLabel = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TotalCostTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TotalPaidTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalItemsOnCartLabel = New System.Windows.Forms.Label()
        Me.CurrentPanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.AddtoCartButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Total1Label = New System.Windows.Forms.Label()
        Me.Quantity1TextBox = New System.Windows.Forms.TextBox()
        Me.WSPriceTextBox = New System.Windows.Forms.TextBox()
        Me.Price1TextBox = New System.Windows.Forms.TextBox()
        Me.NewItemButton = New DevComponents.DotNetBar.ButtonX()
        Me.ItemName1ComboBox = New System.Windows.Forms.ComboBox()
        Me.ItemCode1TextBox = New System.Windows.Forms.TextBox()
        Me.Item1CheckBox = New System.Windows.Forms.CheckBox()
        Me.CostPrice1TextBox = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GrandTotalTextBox = New System.Windows.Forms.TextBox()
        Me.StatusBar = New DevComponents.DotNetBar.Bar()
        Me.StatusLabel = New DevComponents.DotNetBar.LabelItem()
        Me.itm0Label = New DevComponents.DotNetBar.LabelItem()
        Me.NxtSalesButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OldSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TodayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectDateRangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.SummaryPanelEx.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.RightSummaryPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.LeftSummaryPanel.SuspendLayout()
        CType(Me.CSalesSummaryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsSoldPanelEx.SuspendLayout()
        Me.SummaryTableLayoutPanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.SoldDataGridViewX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PosPanel.SuspendLayout()
        Me.ChooseCartGroupBox.SuspendLayout()
        Me.SelectPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SellingCartDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.LeftCartPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SaleButtonPanelEx.SuspendLayout()
        Me.CurrentSaleSumryPanelEx.SuspendLayout()
        Me.SummaryPanel.SuspendLayout()
        Me.LeftCuSumPanel.SuspendLayout()
        Me.RghtCuSumPanel.SuspendLayout()
        Me.CurrentPanelEx.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.StatusBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackgroundStyle.Class = ""
        Me.RibbonControl1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl1.CaptionVisible = True
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SingleSaleRibbonTabItem, Me.CSalesRibbonTabItem, Me.SoldRibbonTabItem})
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.RibbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.POSStartButton, Me.RestSalesButtonItem, Me.SearchTextBoxItem, Me.SearchButtonItem, Me.QatCustomizeItem1})
        Me.RibbonControl1.Size = New System.Drawing.Size(915, 154)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 0
        Me.RibbonControl1.Text = "o"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel2.Controls.Add(Me.TodayRibbonBar)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(915, 96)
        Me.RibbonPanel2.Style.Class = ""
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseDown.Class = ""
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseOver.Class = ""
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar5.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.BackgroundStyle.Class = ""
        Me.RibbonBar5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OViewAllButtonItem, Me.OVSSButtonItem})
        Me.RibbonBar5.Location = New System.Drawing.Point(274, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(128, 93)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar5.TabIndex = 2
        Me.RibbonBar5.Text = "Other Day's Sales"
        Me.RibbonBar5.TitleStyle.Class = ""
        Me.RibbonBar5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.TitleStyleMouseOver.Class = ""
        Me.RibbonBar5.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'OViewAllButtonItem
        '
        Me.OViewAllButtonItem.Name = "OViewAllButtonItem"
        Me.OViewAllButtonItem.SubItemsExpandWidth = 14
        Me.OViewAllButtonItem.Text = "View All " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Sales"
        '
        'OVSSButtonItem
        '
        Me.OVSSButtonItem.Name = "OVSSButtonItem"
        Me.OVSSButtonItem.SubItemsExpandWidth = 14
        Me.OVSSButtonItem.Text = "View By Staff"
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar4.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.BackgroundStyle.Class = ""
        Me.RibbonBar4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.YViewAllButtonItem, Me.YVSSButtonItem})
        Me.RibbonBar4.Location = New System.Drawing.Point(146, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(128, 93)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar4.TabIndex = 1
        Me.RibbonBar4.Text = "Yesterday's Sales"
        Me.RibbonBar4.TitleStyle.Class = ""
        Me.RibbonBar4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.TitleStyleMouseOver.Class = ""
        Me.RibbonBar4.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'YViewAllButtonItem
        '
        Me.YViewAllButtonItem.Name = "YViewAllButtonItem"
        Me.YViewAllButtonItem.SubItemsExpandWidth = 14
        Me.YViewAllButtonItem.Text = "View All " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Sales"
        '
        'YVSSButtonItem
        '
        Me.YVSSButtonItem.Name = "YVSSButtonItem"
        Me.YVSSButtonItem.SubItemsExpandWidth = 14
        Me.YVSSButtonItem.Text = "View By Staff"
        '
        'TodayRibbonBar
        '
        Me.TodayRibbonBar.AutoOverflowEnabled = True
        Me.TodayRibbonBar.BackgroundMouseOverStyle.Class = ""
        Me.TodayRibbonBar.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TodayRibbonBar.BackgroundStyle.Class = ""
        Me.TodayRibbonBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TodayRibbonBar.ContainerControlProcessDialogKey = True
        Me.TodayRibbonBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.TodayRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TVASButtonItem, Me.TVSSButtonItem})
        Me.TodayRibbonBar.Location = New System.Drawing.Point(3, 0)
        Me.TodayRibbonBar.Name = "TodayRibbonBar"
        Me.TodayRibbonBar.Size = New System.Drawing.Size(143, 93)
        Me.TodayRibbonBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.TodayRibbonBar.TabIndex = 0
        Me.TodayRibbonBar.Text = "Today's Sales"
        Me.TodayRibbonBar.TitleStyle.Class = ""
        Me.TodayRibbonBar.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TodayRibbonBar.TitleStyleMouseOver.Class = ""
        Me.TodayRibbonBar.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'TVASButtonItem
        '
        Me.TVASButtonItem.Name = "TVASButtonItem"
        Me.TVASButtonItem.SubItemsExpandWidth = 14
        Me.TVASButtonItem.Text = "View All " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Sales"
        '
        'TVSSButtonItem
        '
        Me.TVSSButtonItem.Name = "TVSSButtonItem"
        Me.TVSSButtonItem.SubItemsExpandWidth = 14
        Me.TVSSButtonItem.Text = "View By Staff"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel3.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 10, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(915, 96)
        Me.RibbonPanel3.Style.Class = ""
        Me.RibbonPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseDown.Class = ""
        Me.RibbonPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseOver.Class = ""
        Me.RibbonPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AutoOverflowEnabled = True
        Me.RibbonBar8.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar8.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.BackgroundStyle.Class = ""
        Me.RibbonBar8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.ContainerControlProcessDialogKey = True
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3})
        Me.RibbonBar8.Location = New System.Drawing.Point(339, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(100, 93)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar8.TabIndex = 3
        Me.RibbonBar8.Text = "Return Item"
        Me.RibbonBar8.TitleStyle.Class = ""
        Me.RibbonBar8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.TitleStyleMouseOver.Class = ""
        Me.RibbonBar8.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItemsExpandWidth = 14
        Me.ButtonItem3.Text = " Return " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Item"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar6.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.BackgroundStyle.Class = ""
        Me.RibbonBar6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.ContainerControlProcessDialogKey = True
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OVAButtonItem, Me.ButtonItem17})
        Me.RibbonBar6.Location = New System.Drawing.Point(227, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(112, 93)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar6.TabIndex = 2
        Me.RibbonBar6.Text = "Other Days Sales"
        Me.RibbonBar6.TitleStyle.Class = ""
        Me.RibbonBar6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.TitleStyleMouseOver.Class = ""
        Me.RibbonBar6.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'OVAButtonItem
        '
        Me.OVAButtonItem.Name = "OVAButtonItem"
        Me.OVAButtonItem.SubItemsExpandWidth = 14
        Me.OVAButtonItem.Text = "VIEW ALL"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.SubItemsExpandWidth = 14
        Me.ButtonItem17.Text = "  VIEW " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " STAFF " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SALES"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.BackgroundStyle.Class = ""
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.YVSButtonItem, Me.ButtonItem16})
        Me.RibbonBar3.Location = New System.Drawing.Point(115, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(112, 93)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar3.TabIndex = 1
        Me.RibbonBar3.Text = "Yesterday's Sales"
        Me.RibbonBar3.TitleStyle.Class = ""
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleStyleMouseOver.Class = ""
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'YVSButtonItem
        '
        Me.YVSButtonItem.Name = "YVSButtonItem"
        Me.YVSButtonItem.SubItemsExpandWidth = 14
        Me.YVSButtonItem.Text = "VIEW ALL"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.SubItemsExpandWidth = 14
        Me.ButtonItem16.Text = "  VIEW " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " STAFF " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SALES"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TVAButtonItem, Me.ButtonItem15})
        Me.RibbonBar2.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(112, 93)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 0
        Me.RibbonBar2.Text = "Today's Sales"
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'TVAButtonItem
        '
        Me.TVAButtonItem.Name = "TVAButtonItem"
        Me.TVAButtonItem.SubItemsExpandWidth = 14
        Me.TVAButtonItem.Text = "VIEW ALL"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.SubItemsExpandWidth = 14
        Me.ButtonItem15.Text = "  VIEW " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " STAFF " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SALES"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Controls.Add(Me.CustomerRibbonBar)
        Me.RibbonPanel1.Controls.Add(Me.SaleModeRibbonBar)
        Me.RibbonPanel1.Controls.Add(Me.PickerModeRibbonBar)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(915, 96)
        Me.RibbonPanel1.Style.Class = ""
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseDown.Class = ""
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseOver.Class = ""
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 1
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ResetButtonItem, Me.ResetStockButtonItem, Me.SettingsButtonItem})
        Me.RibbonBar1.Location = New System.Drawing.Point(739, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(179, 93)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 3
        Me.RibbonBar1.Text = "POS Settings"
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ResetButtonItem
        '
        Me.ResetButtonItem.Image = My.Resources.Resources._Stop
        Me.ResetButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ResetButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ResetButtonItem.Name = "ResetButtonItem"
        Me.ResetButtonItem.SubItemsExpandWidth = 14
        Me.ResetButtonItem.Text = "Reset-POS"
        '
        'ResetStockButtonItem
        '
        Me.ResetStockButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ResetStockButtonItem.Name = "ResetStockButtonItem"
        Me.ResetStockButtonItem.SubItemsExpandWidth = 14
        Me.ResetStockButtonItem.Text = "Reset-Stock"
        '
        'SettingsButtonItem
        '
        Me.SettingsButtonItem.Image = My.Resources.Resources.setting
        Me.SettingsButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SettingsButtonItem.Name = "SettingsButtonItem"
        Me.SettingsButtonItem.SubItemsExpandWidth = 14
        Me.SettingsButtonItem.Text = "Settings"
        '
        'CustomerRibbonBar
        '
        Me.CustomerRibbonBar.AutoOverflowEnabled = True
        Me.CustomerRibbonBar.BackgroundMouseOverStyle.Class = ""
        Me.CustomerRibbonBar.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CustomerRibbonBar.BackgroundStyle.Class = ""
        Me.CustomerRibbonBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CustomerRibbonBar.ContainerControlProcessDialogKey = True
        Me.CustomerRibbonBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomerRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.NewCustomerButtonItem, Me.ItemContainer6})
        Me.CustomerRibbonBar.Location = New System.Drawing.Point(318, 0)
        Me.CustomerRibbonBar.Name = "CustomerRibbonBar"
        Me.CustomerRibbonBar.Size = New System.Drawing.Size(421, 93)
        Me.CustomerRibbonBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CustomerRibbonBar.TabIndex = 2
        Me.CustomerRibbonBar.Text = "Current Customer "
        Me.CustomerRibbonBar.TitleStyle.Class = ""
        Me.CustomerRibbonBar.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CustomerRibbonBar.TitleStyleMouseOver.Class = ""
        Me.CustomerRibbonBar.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = ""
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.CustomersComboBoxItem})
        '
        'LabelItem1
        '
        Me.LabelItem1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.Image = My.Resources.Resources.customer
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Choose Customer"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CustomersComboBoxItem
        '
        Me.CustomersComboBoxItem.DropDownHeight = 250
        Me.CustomersComboBoxItem.ItemHeight = 17
        Me.CustomersComboBoxItem.Name = "CustomersComboBoxItem"
        '
        'NewCustomerButtonItem
        '
        Me.NewCustomerButtonItem.Image = My.Resources.Resources.addcustomer
        Me.NewCustomerButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.NewCustomerButtonItem.Name = "NewCustomerButtonItem"
        Me.NewCustomerButtonItem.SubItemsExpandWidth = 14
        Me.NewCustomerButtonItem.Text = "+Customer"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = ""
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.CustomerTextBox})
        '
        'LabelItem2
        '
        Me.LabelItem2.Font = New System.Drawing.Font("Modern No. 20", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem2.Image = My.Resources.Resources.cNo
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = " Current    Customer      " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        Number     "
        Me.LabelItem2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CustomerTextBox
        '
        Me.CustomerTextBox.BackColor = System.Drawing.Color.Transparent
        Me.CustomerTextBox.Font = New System.Drawing.Font("Comic Sans MS", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerTextBox.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.CustomerTextBox.Name = "CustomerTextBox"
        Me.CustomerTextBox.Width = 200
        '
        'SaleModeRibbonBar
        '
        Me.SaleModeRibbonBar.AutoOverflowEnabled = True
        Me.SaleModeRibbonBar.BackgroundMouseOverStyle.Class = ""
        Me.SaleModeRibbonBar.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SaleModeRibbonBar.BackgroundStyle.Class = ""
        Me.SaleModeRibbonBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SaleModeRibbonBar.ContainerControlProcessDialogKey = True
        Me.SaleModeRibbonBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.SaleModeRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7})
        Me.SaleModeRibbonBar.Location = New System.Drawing.Point(142, 0)
        Me.SaleModeRibbonBar.Name = "SaleModeRibbonBar"
        Me.SaleModeRibbonBar.Size = New System.Drawing.Size(176, 93)
        Me.SaleModeRibbonBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SaleModeRibbonBar.TabIndex = 1
        Me.SaleModeRibbonBar.Text = "Selling Mode"
        Me.SaleModeRibbonBar.TitleStyle.Class = ""
        Me.SaleModeRibbonBar.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SaleModeRibbonBar.TitleStyleMouseOver.Class = ""
        Me.SaleModeRibbonBar.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.Class = ""
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.SetSalesButton})
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = ""
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer10})
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.Class = ""
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer11, Me.ItemContainer12})
        '
        'ItemContainer11
        '
        Me.ItemContainer11.BackgroundStyle.Class = ""
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RTLCheckBox, Me.WSCheckBox})
        '
        'RTLCheckBox
        '
        Me.RTLCheckBox.Name = "RTLCheckBox"
        Me.RTLCheckBox.Text = "&Retail"
        '
        'WSCheckBox
        '
        Me.WSCheckBox.Name = "WSCheckBox"
        Me.WSCheckBox.Text = "&WholeSale"
        '
        'ItemContainer12
        '
        Me.ItemContainer12.BackgroundStyle.Class = ""
        Me.ItemContainer12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer12.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer12.Name = "ItemContainer12"
        Me.ItemContainer12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SMKTCheckBox, Me.DiscountCheckBoxItem})
        '
        'SMKTCheckBox
        '
        Me.SMKTCheckBox.Name = "SMKTCheckBox"
        Me.SMKTCheckBox.Text = "Supermar&ket"
        '
        'DiscountCheckBoxItem
        '
        Me.DiscountCheckBoxItem.Name = "DiscountCheckBoxItem"
        Me.DiscountCheckBoxItem.Text = "&Discount"
        '
        'SetSalesButton
        '
        Me.SetSalesButton.Image = My.Resources.Resources.set11
        Me.SetSalesButton.ImagePaddingHorizontal = 0
        Me.SetSalesButton.ImagePaddingVertical = 0
        Me.SetSalesButton.Name = "SetSalesButton"
        '
        'PickerModeRibbonBar
        '
        Me.PickerModeRibbonBar.AutoOverflowEnabled = True
        Me.PickerModeRibbonBar.BackgroundMouseOverStyle.Class = ""
        Me.PickerModeRibbonBar.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PickerModeRibbonBar.BackgroundStyle.Class = ""
        Me.PickerModeRibbonBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PickerModeRibbonBar.ContainerControlProcessDialogKey = True
        Me.PickerModeRibbonBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.PickerModeRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SinglePButtonItem, Me.MultiPButtonItem})
        Me.PickerModeRibbonBar.Location = New System.Drawing.Point(3, 0)
        Me.PickerModeRibbonBar.Name = "PickerModeRibbonBar"
        Me.PickerModeRibbonBar.Size = New System.Drawing.Size(139, 93)
        Me.PickerModeRibbonBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PickerModeRibbonBar.TabIndex = 0
        Me.PickerModeRibbonBar.Text = "Item Picking Mode"
        Me.PickerModeRibbonBar.TitleStyle.Class = ""
        Me.PickerModeRibbonBar.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PickerModeRibbonBar.TitleStyleMouseOver.Class = ""
        Me.PickerModeRibbonBar.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SinglePButtonItem
        '
        Me.SinglePButtonItem.Checked = True
        Me.SinglePButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SinglePButtonItem.Name = "SinglePButtonItem"
        Me.SinglePButtonItem.SubItemsExpandWidth = 14
        Me.SinglePButtonItem.Text = "   Single " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Item " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selection"
        '
        'MultiPButtonItem
        '
        Me.MultiPButtonItem.Name = "MultiPButtonItem"
        Me.MultiPButtonItem.SubItemsExpandWidth = 14
        Me.MultiPButtonItem.Text = " Multiple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Item" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selection"
        '
        'SingleSaleRibbonTabItem
        '
        Me.SingleSaleRibbonTabItem.Checked = True
        Me.SingleSaleRibbonTabItem.Name = "SingleSaleRibbonTabItem"
        Me.SingleSaleRibbonTabItem.Panel = Me.RibbonPanel1
        Me.SingleSaleRibbonTabItem.Text = "Sale Portal"
        '
        'CSalesRibbonTabItem
        '
        Me.CSalesRibbonTabItem.Name = "CSalesRibbonTabItem"
        Me.CSalesRibbonTabItem.Panel = Me.RibbonPanel2
        Me.CSalesRibbonTabItem.Text = "Customer Sales"
        '
        'SoldRibbonTabItem
        '
        Me.SoldRibbonTabItem.Name = "SoldRibbonTabItem"
        Me.SoldRibbonTabItem.Panel = Me.RibbonPanel3
        Me.SoldRibbonTabItem.Text = "Items Sold"
        '
        'POSStartButton
        '
        Me.POSStartButton.AutoExpandOnClick = True
        Me.POSStartButton.CanCustomize = False
        Me.POSStartButton.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.POSStartButton.Image = My.Resources.Resources.rxn1
        Me.POSStartButton.ImagePaddingHorizontal = 2
        Me.POSStartButton.ImagePaddingVertical = 2
        Me.POSStartButton.Name = "POSStartButton"
        Me.POSStartButton.ShowSubItems = False
        Me.POSStartButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.POSStartButton.Text = "&POS"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer4})
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.ItemSpacing = 0
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.GalleryContainer1})
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.NewSalesButtonItem, Me.OpenSalesButtonItem, Me.ResetIndexButtonItem, Me.PrintTSalesButtonItem, Me.PrintCSalesButtonItem, Me.CloseButtonItem})
        '
        'NewSalesButtonItem
        '
        Me.NewSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.NewSalesButtonItem.Name = "NewSalesButtonItem"
        Me.NewSalesButtonItem.SubItemsExpandWidth = 24
        Me.NewSalesButtonItem.Text = "&New Sales"
        '
        'OpenSalesButtonItem
        '
        Me.OpenSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.OpenSalesButtonItem.Name = "OpenSalesButtonItem"
        Me.OpenSalesButtonItem.SubItemsExpandWidth = 24
        Me.OpenSalesButtonItem.Text = "&Open Sales"
        '
        'ResetIndexButtonItem
        '
        Me.ResetIndexButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ResetIndexButtonItem.Name = "ResetIndexButtonItem"
        Me.ResetIndexButtonItem.SubItemsExpandWidth = 24
        Me.ResetIndexButtonItem.Text = "&Reset Sales Index"
        '
        'PrintTSalesButtonItem
        '
        Me.PrintTSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.PrintTSalesButtonItem.Name = "PrintTSalesButtonItem"
        Me.PrintTSalesButtonItem.SubItemsExpandWidth = 24
        Me.PrintTSalesButtonItem.Text = "&Print Today Sales"
        Me.PrintTSalesButtonItem.Visible = False
        '
        'PrintCSalesButtonItem
        '
        Me.PrintCSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.PrintCSalesButtonItem.Name = "PrintCSalesButtonItem"
        Me.PrintCSalesButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer9})
        Me.PrintCSalesButtonItem.SubItemsExpandWidth = 24
        Me.PrintCSalesButtonItem.Text = "&Print Today Customer Purchases"
        Me.PrintCSalesButtonItem.Visible = False
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BackgroundStyle.Class = ""
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.BeginGroup = True
        Me.CloseButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.CloseButtonItem.Name = "CloseButtonItem"
        Me.CloseButtonItem.SubItemsExpandWidth = 24
        Me.CloseButtonItem.Text = "&Close"
        '
        'GalleryContainer1
        '
        Me.GalleryContainer1.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer1.EnableGalleryPopup = False
        Me.GalleryContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer1.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainer1.MultiLine = False
        Me.GalleryContainer1.Name = "GalleryContainer1"
        Me.GalleryContainer1.PopupUsesStandardScrollbars = False
        Me.GalleryContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelItem8, Me.ButtonItem01, Me.ButtonItem02, Me.ButtonItem03, Me.ButtonItem04, Me.ButtonItem05, Me.ButtonItem06, Me.ButtonItem07, Me.ButtonItem08, Me.ButtonItem09})
        '
        'labelItem8
        '
        Me.labelItem8.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.labelItem8.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.labelItem8.CanCustomize = False
        Me.labelItem8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labelItem8.Name = "labelItem8"
        Me.labelItem8.PaddingBottom = 2
        Me.labelItem8.PaddingTop = 2
        Me.labelItem8.Stretch = True
        Me.labelItem8.Text = "Recent Sales"
        '
        'ButtonItem01
        '
        Me.ButtonItem01.Name = "ButtonItem01"
        '
        'ButtonItem02
        '
        Me.ButtonItem02.Name = "ButtonItem02"
        '
        'ButtonItem03
        '
        Me.ButtonItem03.Name = "ButtonItem03"
        '
        'ButtonItem04
        '
        Me.ButtonItem04.Name = "ButtonItem04"
        '
        'ButtonItem05
        '
        Me.ButtonItem05.Name = "ButtonItem05"
        '
        'ButtonItem06
        '
        Me.ButtonItem06.Name = "ButtonItem06"
        '
        'ButtonItem07
        '
        Me.ButtonItem07.Name = "ButtonItem07"
        '
        'ButtonItem08
        '
        Me.ButtonItem08.Name = "ButtonItem08"
        '
        'ButtonItem09
        '
        Me.ButtonItem09.Name = "ButtonItem09"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem13})
        '
        'ButtonItem12
        '
        Me.ButtonItem12.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.SubItemsExpandWidth = 24
        Me.ButtonItem12.Text = "Opt&ions"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.SubItemsExpandWidth = 24
        Me.ButtonItem13.Text = "E&xit"
        '
        'RestSalesButtonItem
        '
        Me.RestSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RestSalesButtonItem.CanCustomize = False
        Me.RestSalesButtonItem.Image = My.Resources.Resources.forward
        Me.RestSalesButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.RestSalesButtonItem.Name = "RestSalesButtonItem"
        Me.RestSalesButtonItem.Text = "&Next Sales"
        '
        'SearchTextBoxItem
        '
        Me.SearchTextBoxItem.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SearchTextBoxItem.FocusHighlightEnabled = True
        Me.SearchTextBoxItem.Name = "SearchTextBoxItem"
        Me.SearchTextBoxItem.TextBoxWidth = 200
        Me.SearchTextBoxItem.Tooltip = "Enter Item to search for Here"
        Me.SearchTextBoxItem.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.SearchTextBoxItem.WatermarkText = "Enter Item to search for Here"
        '
        'SearchButtonItem
        '
        Me.SearchButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SearchButtonItem.Image = My.Resources.Resources.search_icon
        Me.SearchButtonItem.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.SearchButtonItem.ImagePaddingHorizontal = 0
        Me.SearchButtonItem.ImagePaddingVertical = 0
        Me.SearchButtonItem.Name = "SearchButtonItem"
        Me.SearchButtonItem.Text = "Search"
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'CostPriceTextBox
        '
        Me.CostPriceTextBox.Location = New System.Drawing.Point(75, 25)
        Me.CostPriceTextBox.Name = "CostPriceTextBox"
        Me.CostPriceTextBox.Size = New System.Drawing.Size(100, 21)
        Me.CostPriceTextBox.TabIndex = 4
        '
        'SummaryPanelEx
        '
        Me.SummaryPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.SummaryPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SummaryPanelEx.Controls.Add(Me.TableLayoutPanel2)
        Me.SummaryPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryPanelEx.Location = New System.Drawing.Point(5, 155)
        Me.SummaryPanelEx.Name = "SummaryPanelEx"
        Me.SummaryPanelEx.Size = New System.Drawing.Size(915, 342)
        Me.SummaryPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SummaryPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SummaryPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SummaryPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SummaryPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SummaryPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SummaryPanelEx.Style.GradientAngle = 90
        Me.SummaryPanelEx.TabIndex = 4
        Me.SummaryPanelEx.Text = "PanelEx1"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.63805!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.36195!))
        Me.TableLayoutPanel2.Controls.Add(Me.RightSummaryPanel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LeftSummaryPanel, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(915, 342)
        Me.TableLayoutPanel2.TabIndex = 188
        '
        'RightSummaryPanel
        '
        Me.RightSummaryPanel.Controls.Add(Me.Panel3)
        Me.RightSummaryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightSummaryPanel.Location = New System.Drawing.Point(695, 3)
        Me.RightSummaryPanel.Name = "RightSummaryPanel"
        Me.RightSummaryPanel.Size = New System.Drawing.Size(217, 336)
        Me.RightSummaryPanel.TabIndex = 188
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel3.Controls.Add(Me.YExportButtonX)
        Me.Panel3.Controls.Add(Me.SumryPrintButtonX)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(217, 336)
        Me.Panel3.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TNCLabelX, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX9, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.CSumLabelX, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX7, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.DSumLabelX, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX5, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.HNLabelX, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.HPCLabelX, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 10
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(217, 258)
        Me.TableLayoutPanel3.TabIndex = 190
        '
        'TNCLabelX
        '
        Me.TNCLabelX.BackgroundStyle.Class = ""
        Me.TNCLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TNCLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TNCLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TNCLabelX.Location = New System.Drawing.Point(3, 227)
        Me.TNCLabelX.Name = "TNCLabelX"
        Me.TNCLabelX.Size = New System.Drawing.Size(211, 28)
        Me.TNCLabelX.TabIndex = 9
        Me.TNCLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Black
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX9.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX9.Location = New System.Drawing.Point(3, 207)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(211, 14)
        Me.LabelX9.TabIndex = 8
        Me.LabelX9.Text = "Total No of Customers"
        '
        'CSumLabelX
        '
        Me.CSumLabelX.BackgroundStyle.Class = ""
        Me.CSumLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CSumLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CSumLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSumLabelX.Location = New System.Drawing.Point(3, 176)
        Me.CSumLabelX.Name = "CSumLabelX"
        Me.CSumLabelX.Size = New System.Drawing.Size(211, 25)
        Me.CSumLabelX.TabIndex = 7
        Me.CSumLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Black
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX7.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX7.Location = New System.Drawing.Point(3, 156)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(211, 14)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "Total Credit"
        '
        'DSumLabelX
        '
        Me.DSumLabelX.BackgroundStyle.Class = ""
        Me.DSumLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DSumLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSumLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSumLabelX.Location = New System.Drawing.Point(3, 125)
        Me.DSumLabelX.Name = "DSumLabelX"
        Me.DSumLabelX.Size = New System.Drawing.Size(211, 25)
        Me.DSumLabelX.TabIndex = 5
        Me.DSumLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Black
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX5.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX5.Location = New System.Drawing.Point(3, 105)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(211, 14)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "Total Debit"
        '
        'HNLabelX
        '
        Me.HNLabelX.BackgroundStyle.Class = ""
        Me.HNLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HNLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HNLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HNLabelX.Location = New System.Drawing.Point(3, 74)
        Me.HNLabelX.Name = "HNLabelX"
        Me.HNLabelX.Size = New System.Drawing.Size(211, 25)
        Me.HNLabelX.TabIndex = 3
        Me.HNLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Black
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX3.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX3.Location = New System.Drawing.Point(3, 54)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(211, 14)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "Customer with Highest No of Items Bought"
        '
        'HPCLabelX
        '
        Me.HPCLabelX.BackgroundStyle.Class = ""
        Me.HPCLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HPCLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HPCLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HPCLabelX.Location = New System.Drawing.Point(3, 23)
        Me.HPCLabelX.Name = "HPCLabelX"
        Me.HPCLabelX.Size = New System.Drawing.Size(211, 25)
        Me.HPCLabelX.TabIndex = 1
        Me.HPCLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Black
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(211, 14)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Customer with Highest Transaction"
        '
        'YExportButtonX
        '
        Me.YExportButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.YExportButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.YExportButtonX.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.YExportButtonX.Location = New System.Drawing.Point(0, 258)
        Me.YExportButtonX.Name = "YExportButtonX"
        Me.YExportButtonX.Size = New System.Drawing.Size(217, 39)
        Me.YExportButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.YExportButtonX.TabIndex = 188
        Me.YExportButtonX.Text = "Export to Excel"
        '
        'SumryPrintButtonX
        '
        Me.SumryPrintButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SumryPrintButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SumryPrintButtonX.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SumryPrintButtonX.Location = New System.Drawing.Point(0, 297)
        Me.SumryPrintButtonX.Name = "SumryPrintButtonX"
        Me.SumryPrintButtonX.Size = New System.Drawing.Size(217, 39)
        Me.SumryPrintButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SumryPrintButtonX.TabIndex = 186
        Me.SumryPrintButtonX.Text = "Print SpreadSheet"
        '
        'LeftSummaryPanel
        '
        Me.LeftSummaryPanel.Controls.Add(Me.CSalesSummaryDataGridView)
        Me.LeftSummaryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftSummaryPanel.Location = New System.Drawing.Point(3, 3)
        Me.LeftSummaryPanel.Name = "LeftSummaryPanel"
        Me.LeftSummaryPanel.Size = New System.Drawing.Size(686, 336)
        Me.LeftSummaryPanel.TabIndex = 189
        '
        'CSalesSummaryDataGridView
        '
        Me.CSalesSummaryDataGridView.AllowUserToAddRows = False
        Me.CSalesSummaryDataGridView.AllowUserToDeleteRows = False
        Me.CSalesSummaryDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CSalesSummaryDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CSalesSummaryDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CSalesSummaryDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CSalesSummaryDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CSalesSummaryDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.CSalesSummaryDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CSalesSummaryDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CSalesSummaryDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.CSalesSummaryDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CSalesSummaryDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.CSalesSummaryDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.CSalesSummaryDataGridView.Name = "CSalesSummaryDataGridView"
        Me.CSalesSummaryDataGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CSalesSummaryDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.CSalesSummaryDataGridView.Size = New System.Drawing.Size(686, 336)
        Me.CSalesSummaryDataGridView.TabIndex = 186
        '
        'ItemsSoldPanelEx
        '
        Me.ItemsSoldPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.ItemsSoldPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ItemsSoldPanelEx.Controls.Add(Me.SummaryTableLayoutPanel)
        Me.ItemsSoldPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsSoldPanelEx.Location = New System.Drawing.Point(5, 155)
        Me.ItemsSoldPanelEx.Name = "ItemsSoldPanelEx"
        Me.ItemsSoldPanelEx.Size = New System.Drawing.Size(915, 342)
        Me.ItemsSoldPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ItemsSoldPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ItemsSoldPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ItemsSoldPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ItemsSoldPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ItemsSoldPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ItemsSoldPanelEx.Style.GradientAngle = 90
        Me.ItemsSoldPanelEx.TabIndex = 2
        '
        'SummaryTableLayoutPanel
        '
        Me.SummaryTableLayoutPanel.ColumnCount = 2
        Me.SummaryTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.SummaryTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.SummaryTableLayoutPanel.Controls.Add(Me.Panel5, 1, 0)
        Me.SummaryTableLayoutPanel.Controls.Add(Me.Panel7, 0, 0)
        Me.SummaryTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.SummaryTableLayoutPanel.Name = "SummaryTableLayoutPanel"
        Me.SummaryTableLayoutPanel.RowCount = 1
        Me.SummaryTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.SummaryTableLayoutPanel.Size = New System.Drawing.Size(915, 342)
        Me.SummaryTableLayoutPanel.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(732, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 336)
        Me.Panel5.TabIndex = 189
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel6.Controls.Add(Me.ExportButtonX)
        Me.Panel6.Controls.Add(Me.PrintButtonX)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(180, 336)
        Me.Panel6.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TotalPurCountLabelX, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelX4, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.HighestPurLabelX, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelX8, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.NetProfitLabelX, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelX11, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TotalProfitLabelX, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelX13, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TotalSalesLabelX, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelX15, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(180, 258)
        Me.TableLayoutPanel4.TabIndex = 190
        '
        'TotalPurCountLabelX
        '
        Me.TotalPurCountLabelX.BackgroundStyle.Class = ""
        Me.TotalPurCountLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalPurCountLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalPurCountLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalPurCountLabelX.Location = New System.Drawing.Point(3, 227)
        Me.TotalPurCountLabelX.Name = "TotalPurCountLabelX"
        Me.TotalPurCountLabelX.Size = New System.Drawing.Size(174, 28)
        Me.TotalPurCountLabelX.TabIndex = 9
        Me.TotalPurCountLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Black
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX4.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX4.Location = New System.Drawing.Point(3, 207)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(174, 14)
        Me.LabelX4.TabIndex = 8
        Me.LabelX4.Text = "Total No of Purchases"
        '
        'HighestPurLabelX
        '
        Me.HighestPurLabelX.BackgroundStyle.Class = ""
        Me.HighestPurLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HighestPurLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HighestPurLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighestPurLabelX.Location = New System.Drawing.Point(3, 176)
        Me.HighestPurLabelX.Name = "HighestPurLabelX"
        Me.HighestPurLabelX.Size = New System.Drawing.Size(174, 25)
        Me.HighestPurLabelX.TabIndex = 7
        Me.HighestPurLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Black
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX8.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX8.Location = New System.Drawing.Point(3, 156)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(174, 14)
        Me.LabelX8.TabIndex = 6
        Me.LabelX8.Text = "Highest Purchase"
        '
        'NetProfitLabelX
        '
        Me.NetProfitLabelX.BackgroundStyle.Class = ""
        Me.NetProfitLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NetProfitLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NetProfitLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetProfitLabelX.Location = New System.Drawing.Point(3, 125)
        Me.NetProfitLabelX.Name = "NetProfitLabelX"
        Me.NetProfitLabelX.Size = New System.Drawing.Size(174, 25)
        Me.NetProfitLabelX.TabIndex = 5
        Me.NetProfitLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Black
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX11.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX11.Location = New System.Drawing.Point(3, 105)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(174, 14)
        Me.LabelX11.TabIndex = 4
        Me.LabelX11.Text = "Net Profit Exclusive VAT"
        '
        'TotalProfitLabelX
        '
        Me.TotalProfitLabelX.BackgroundStyle.Class = ""
        Me.TotalProfitLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalProfitLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalProfitLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalProfitLabelX.Location = New System.Drawing.Point(3, 74)
        Me.TotalProfitLabelX.Name = "TotalProfitLabelX"
        Me.TotalProfitLabelX.Size = New System.Drawing.Size(174, 25)
        Me.TotalProfitLabelX.TabIndex = 3
        Me.TotalProfitLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Black
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX13.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX13.Location = New System.Drawing.Point(3, 54)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(174, 14)
        Me.LabelX13.TabIndex = 2
        Me.LabelX13.Text = "Total Profit"
        '
        'TotalSalesLabelX
        '
        Me.TotalSalesLabelX.BackgroundStyle.Class = ""
        Me.TotalSalesLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalSalesLabelX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalSalesLabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalSalesLabelX.Location = New System.Drawing.Point(3, 23)
        Me.TotalSalesLabelX.Name = "TotalSalesLabelX"
        Me.TotalSalesLabelX.Size = New System.Drawing.Size(174, 25)
        Me.TotalSalesLabelX.TabIndex = 1
        Me.TotalSalesLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Black
        Me.LabelX15.BackgroundStyle.Class = ""
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX15.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelX15.Location = New System.Drawing.Point(3, 3)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(174, 14)
        Me.LabelX15.TabIndex = 0
        Me.LabelX15.Text = "Total Sales"
        '
        'ExportButtonX
        '
        Me.ExportButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExportButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ExportButtonX.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExportButtonX.Location = New System.Drawing.Point(0, 258)
        Me.ExportButtonX.Name = "ExportButtonX"
        Me.ExportButtonX.Size = New System.Drawing.Size(180, 39)
        Me.ExportButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExportButtonX.TabIndex = 188
        Me.ExportButtonX.Text = "Export to Excel"
        '
        'PrintButtonX
        '
        Me.PrintButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PrintButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.PrintButtonX.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PrintButtonX.Location = New System.Drawing.Point(0, 297)
        Me.PrintButtonX.Name = "PrintButtonX"
        Me.PrintButtonX.Size = New System.Drawing.Size(180, 39)
        Me.PrintButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PrintButtonX.TabIndex = 186
        Me.PrintButtonX.Text = "Print SpreadSheet"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.SoldDataGridViewX)
        Me.Panel7.Controls.Add(Me.Bar1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(723, 336)
        Me.Panel7.TabIndex = 191
        '
        'SoldDataGridViewX
        '
        Me.SoldDataGridViewX.AllowUserToAddRows = False
        Me.SoldDataGridViewX.AllowUserToDeleteRows = False
        Me.SoldDataGridViewX.AllowUserToOrderColumns = True
        Me.SoldDataGridViewX.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SoldDataGridViewX.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SoldDataGridViewX.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.SoldDataGridViewX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SoldDataGridViewX.DefaultCellStyle = DataGridViewCellStyle5
        Me.SoldDataGridViewX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SoldDataGridViewX.GridColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.SoldDataGridViewX.Location = New System.Drawing.Point(0, 0)
        Me.SoldDataGridViewX.Name = "SoldDataGridViewX"
        Me.SoldDataGridViewX.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SoldDataGridViewX.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.SoldDataGridViewX.Size = New System.Drawing.Size(723, 311)
        Me.SoldDataGridViewX.TabIndex = 1
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem18, Me.ToolStripProgressBar})
        Me.Bar1.Location = New System.Drawing.Point(0, 311)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(723, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "Status..."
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
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.SeaGreen
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        '
        'PosPanel
        '
        Me.PosPanel.Controls.Add(Me.ChooseCartGroupBox)
        Me.PosPanel.Controls.Add(Me.StatusBar)
        Me.PosPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PosPanel.Location = New System.Drawing.Point(5, 155)
        Me.PosPanel.Name = "PosPanel"
        Me.PosPanel.Size = New System.Drawing.Size(915, 342)
        Me.PosPanel.TabIndex = 1
        '
        'ChooseCartGroupBox
        '
        Me.ChooseCartGroupBox.AutoSize = True
        Me.ChooseCartGroupBox.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ChooseCartGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ChooseCartGroupBox.Controls.Add(Me.SelectPanel)
        Me.ChooseCartGroupBox.Controls.Add(Me.GrandTotalTextBox)
        Me.ChooseCartGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChooseCartGroupBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseCartGroupBox.ForeColor = System.Drawing.Color.Teal
        Me.ChooseCartGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.ChooseCartGroupBox.Name = "ChooseCartGroupBox"
        Me.ChooseCartGroupBox.Size = New System.Drawing.Size(915, 317)
        Me.ChooseCartGroupBox.TabIndex = 83
        Me.ChooseCartGroupBox.TabStop = False
        Me.ChooseCartGroupBox.Text = "Choose Items You want to Sell"
        '
        'SelectPanel
        '
        Me.SelectPanel.AutoScroll = True
        Me.SelectPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.SelectPanel.Controls.Add(Me.CurrentPanelEx)
        Me.SelectPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectPanel.Enabled = False
        Me.SelectPanel.Location = New System.Drawing.Point(3, 17)
        Me.SelectPanel.Name = "SelectPanel"
        Me.SelectPanel.Size = New System.Drawing.Size(909, 297)
        Me.SelectPanel.TabIndex = 162
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SellingCartDataGridView, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LeftCartPanel, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 93)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 204.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(909, 204)
        Me.TableLayoutPanel1.TabIndex = 148
        '
        'SellingCartDataGridView
        '
        Me.SellingCartDataGridView.AllowUserToAddRows = False
        Me.SellingCartDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SellingCartDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SellingCartDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SellingCartDataGridView.DefaultCellStyle = DataGridViewCellStyle8
        Me.SellingCartDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SellingCartDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SellingCartDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.SellingCartDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.SellingCartDataGridView.Name = "SellingCartDataGridView"
        Me.SellingCartDataGridView.ReadOnly = True
        Me.SellingCartDataGridView.RowHeadersWidth = 20
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SellingCartDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.SellingCartDataGridView.Size = New System.Drawing.Size(691, 198)
        Me.SellingCartDataGridView.TabIndex = 1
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
        'LeftCartPanel
        '
        Me.LeftCartPanel.AutoScroll = True
        Me.LeftCartPanel.Controls.Add(Me.LogoPictureBox)
        Me.LeftCartPanel.Controls.Add(Me.Panel2)
        Me.LeftCartPanel.Controls.Add(Me.SaleButtonPanelEx)
        Me.LeftCartPanel.Controls.Add(Me.CurrentSaleSumryPanelEx)
        Me.LeftCartPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftCartPanel.Location = New System.Drawing.Point(700, 3)
        Me.LeftCartPanel.Name = "LeftCartPanel"
        Me.LeftCartPanel.Size = New System.Drawing.Size(206, 198)
        Me.LeftCartPanel.TabIndex = 2
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 418)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(189, 0)
        Me.LogoPictureBox.TabIndex = 187
        Me.LogoPictureBox.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ReprintButtonX)
        Me.Panel2.Controls.Add(Me.CustPurchasesComboBox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 395)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(189, 23)
        Me.Panel2.TabIndex = 188
        '
        'ReprintButtonX
        '
        Me.ReprintButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReprintButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ReprintButtonX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReprintButtonX.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintButtonX.Location = New System.Drawing.Point(159, 0)
        Me.ReprintButtonX.Name = "ReprintButtonX"
        Me.ReprintButtonX.Size = New System.Drawing.Size(30, 23)
        Me.ReprintButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ReprintButtonX.TabIndex = 187
        Me.ReprintButtonX.Text = "RePrin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'CustPurchasesComboBox
        '
        Me.CustPurchasesComboBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustPurchasesComboBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustPurchasesComboBox.FormattingEnabled = True
        Me.CustPurchasesComboBox.Location = New System.Drawing.Point(0, 0)
        Me.CustPurchasesComboBox.Name = "CustPurchasesComboBox"
        Me.CustPurchasesComboBox.Size = New System.Drawing.Size(159, 22)
        Me.CustPurchasesComboBox.TabIndex = 186
        '
        'SaleButtonPanelEx
        '
        Me.SaleButtonPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.SaleButtonPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SaleButtonPanelEx.Controls.Add(Me.WSPrintButtonX)
        Me.SaleButtonPanelEx.Controls.Add(Me.SellPrintButton)
        Me.SaleButtonPanelEx.Controls.Add(Me.SellOnlyButton)
        Me.SaleButtonPanelEx.Controls.Add(Me.ResetButin)
        Me.SaleButtonPanelEx.Dock = System.Windows.Forms.DockStyle.Top
        Me.SaleButtonPanelEx.Location = New System.Drawing.Point(0, 295)
        Me.SaleButtonPanelEx.Name = "SaleButtonPanelEx"
        Me.SaleButtonPanelEx.Size = New System.Drawing.Size(189, 100)
        Me.SaleButtonPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SaleButtonPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SaleButtonPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SaleButtonPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SaleButtonPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SaleButtonPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SaleButtonPanelEx.Style.GradientAngle = 90
        Me.SaleButtonPanelEx.TabIndex = 185
        Me.SaleButtonPanelEx.Text = "PanelEx4"
        '
        'WSPrintButtonX
        '
        Me.WSPrintButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.WSPrintButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.WSPrintButtonX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WSPrintButtonX.Location = New System.Drawing.Point(0, 49)
        Me.WSPrintButtonX.Name = "WSPrintButtonX"
        Me.WSPrintButtonX.Size = New System.Drawing.Size(189, 24)
        Me.WSPrintButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.WSPrintButtonX.TabIndex = 185
        Me.WSPrintButtonX.Text = "Print &Wholesale Receipt"
        '
        'SellPrintButton
        '
        Me.SellPrintButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SellPrintButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SellPrintButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.SellPrintButton.Location = New System.Drawing.Point(0, 27)
        Me.SellPrintButton.Name = "SellPrintButton"
        Me.SellPrintButton.Size = New System.Drawing.Size(189, 22)
        Me.SellPrintButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SellPrintButton.TabIndex = 182
        Me.SellPrintButton.Text = "Sell & &Print"
        '
        'SellOnlyButton
        '
        Me.SellOnlyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SellOnlyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SellOnlyButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.SellOnlyButton.Location = New System.Drawing.Point(0, 0)
        Me.SellOnlyButton.Name = "SellOnlyButton"
        Me.SellOnlyButton.Size = New System.Drawing.Size(189, 27)
        Me.SellOnlyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SellOnlyButton.TabIndex = 181
        Me.SellOnlyButton.Text = "&Sell Only"
        '
        'ResetButin
        '
        Me.ResetButin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetButin.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ResetButin.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ResetButin.Location = New System.Drawing.Point(0, 73)
        Me.ResetButin.Name = "ResetButin"
        Me.ResetButin.Size = New System.Drawing.Size(189, 27)
        Me.ResetButin.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ResetButin.TabIndex = 184
        Me.ResetButin.Text = "Ne&Xt Customer"
        '
        'CurrentSaleSumryPanelEx
        '
        Me.CurrentSaleSumryPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.CurrentSaleSumryPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.CalcTotalButton)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.SummaryPanel)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.Label20)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.TotalCostTextBox)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.Label1)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.TotalPaidTextBox)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.TotalItemsOnCartLabel)
        Me.CurrentSaleSumryPanelEx.Controls.Add(Me.CostPriceTextBox)
        Me.CurrentSaleSumryPanelEx.Dock = System.Windows.Forms.DockStyle.Top
        Me.CurrentSaleSumryPanelEx.Location = New System.Drawing.Point(0, 0)
        Me.CurrentSaleSumryPanelEx.Name = "CurrentSaleSumryPanelEx"
        Me.CurrentSaleSumryPanelEx.Size = New System.Drawing.Size(189, 295)
        Me.CurrentSaleSumryPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.CurrentSaleSumryPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.CurrentSaleSumryPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.CurrentSaleSumryPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.CurrentSaleSumryPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CurrentSaleSumryPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CurrentSaleSumryPanelEx.Style.GradientAngle = 90
        Me.CurrentSaleSumryPanelEx.TabIndex = 177
        '
        'CalcTotalButton
        '
        Me.CalcTotalButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CalcTotalButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CalcTotalButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcTotalButton.Location = New System.Drawing.Point(0, 150)
        Me.CalcTotalButton.Name = "CalcTotalButton"
        Me.CalcTotalButton.Size = New System.Drawing.Size(189, 36)
        Me.CalcTotalButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CalcTotalButton.TabIndex = 180
        Me.CalcTotalButton.Text = "&Calculate Current Sales"
        '
        'SummaryPanel
        '
        Me.SummaryPanel.Controls.Add(Me.LeftCuSumPanel)
        Me.SummaryPanel.Controls.Add(Me.RghtCuSumPanel)
        Me.SummaryPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SummaryPanel.Location = New System.Drawing.Point(0, 51)
        Me.SummaryPanel.Name = "SummaryPanel"
        Me.SummaryPanel.Size = New System.Drawing.Size(189, 99)
        Me.SummaryPanel.TabIndex = 178
        '
        'LeftCuSumPanel
        '
        Me.LeftCuSumPanel.Controls.Add(Me.Label12)
        Me.LeftCuSumPanel.Controls.Add(Me.Label11)
        Me.LeftCuSumPanel.Controls.Add(Me.Label10)
        Me.LeftCuSumPanel.Controls.Add(Me.Label9)
        Me.LeftCuSumPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftCuSumPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftCuSumPanel.Name = "LeftCuSumPanel"
        Me.LeftCuSumPanel.Size = New System.Drawing.Size(85, 99)
        Me.LeftCuSumPanel.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(0, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 23)
        Me.Label12.TabIndex = 168
        Me.Label12.Text = "Total Paid"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 23)
        Me.Label11.TabIndex = 167
        Me.Label11.Text = "Total Cost  :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 23)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "Items on Cart :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 23)
        Me.Label9.TabIndex = 165
        Me.Label9.Text = "Current Customer:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RghtCuSumPanel
        '
        Me.RghtCuSumPanel.Controls.Add(Me.TPaidLabel)
        Me.RghtCuSumPanel.Controls.Add(Me.TCostLabel)
        Me.RghtCuSumPanel.Controls.Add(Me.CartNoLabel)
        Me.RghtCuSumPanel.Controls.Add(Me.CurrentCustomerLabel)
        Me.RghtCuSumPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RghtCuSumPanel.Location = New System.Drawing.Point(85, 0)
        Me.RghtCuSumPanel.Name = "RghtCuSumPanel"
        Me.RghtCuSumPanel.Size = New System.Drawing.Size(104, 99)
        Me.RghtCuSumPanel.TabIndex = 0
        '
        'TPaidLabel
        '
        Me.TPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPaidLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TPaidLabel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPaidLabel.ForeColor = System.Drawing.Color.Black
        Me.TPaidLabel.Location = New System.Drawing.Point(0, 69)
        Me.TPaidLabel.Name = "TPaidLabel"
        Me.TPaidLabel.Size = New System.Drawing.Size(104, 23)
        Me.TPaidLabel.TabIndex = 172
        Me.TPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TCostLabel
        '
        Me.TCostLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TCostLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TCostLabel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCostLabel.ForeColor = System.Drawing.Color.Black
        Me.TCostLabel.Location = New System.Drawing.Point(0, 46)
        Me.TCostLabel.Name = "TCostLabel"
        Me.TCostLabel.Size = New System.Drawing.Size(104, 23)
        Me.TCostLabel.TabIndex = 171
        Me.TCostLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CartNoLabel
        '
        Me.CartNoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CartNoLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CartNoLabel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CartNoLabel.ForeColor = System.Drawing.Color.Black
        Me.CartNoLabel.Location = New System.Drawing.Point(0, 23)
        Me.CartNoLabel.Name = "CartNoLabel"
        Me.CartNoLabel.Size = New System.Drawing.Size(104, 23)
        Me.CartNoLabel.TabIndex = 170
        Me.CartNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentCustomerLabel
        '
        Me.CurrentCustomerLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentCustomerLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CurrentCustomerLabel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCustomerLabel.ForeColor = System.Drawing.Color.Black
        Me.CurrentCustomerLabel.Location = New System.Drawing.Point(0, 0)
        Me.CurrentCustomerLabel.Name = "CurrentCustomerLabel"
        Me.CurrentCustomerLabel.Size = New System.Drawing.Size(104, 23)
        Me.CurrentCustomerLabel.TabIndex = 169
        Me.CurrentCustomerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.Font = New System.Drawing.Font("Tempus Sans ITC", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(0, 186)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(189, 24)
        Me.Label20.TabIndex = 177
        Me.Label20.Text = "Total Cost"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalCostTextBox
        '
        Me.TotalCostTextBox.Border.Class = "TextBoxBorder"
        Me.TotalCostTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCostTextBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TotalCostTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCostTextBox.Location = New System.Drawing.Point(0, 210)
        Me.TotalCostTextBox.Name = "TotalCostTextBox"
        Me.TotalCostTextBox.ReadOnly = True
        Me.TotalCostTextBox.Size = New System.Drawing.Size(189, 26)
        Me.TotalCostTextBox.TabIndex = 0
        Me.TotalCostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tempus Sans ITC", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 236)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 33)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "Total Paid"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalPaidTextBox
        '
        Me.TotalPaidTextBox.Border.Class = "TextBoxBorder"
        Me.TotalPaidTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalPaidTextBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TotalPaidTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalPaidTextBox.Location = New System.Drawing.Point(0, 269)
        Me.TotalPaidTextBox.Name = "TotalPaidTextBox"
        Me.TotalPaidTextBox.ReadOnly = True
        Me.TotalPaidTextBox.Size = New System.Drawing.Size(189, 26)
        Me.TotalPaidTextBox.TabIndex = 170
        Me.TotalPaidTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalItemsOnCartLabel
        '
        Me.TotalItemsOnCartLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalItemsOnCartLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TotalItemsOnCartLabel.Font = New System.Drawing.Font("Tempus Sans ITC", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalItemsOnCartLabel.ForeColor = System.Drawing.Color.Black
        Me.TotalItemsOnCartLabel.Location = New System.Drawing.Point(0, 0)
        Me.TotalItemsOnCartLabel.Name = "TotalItemsOnCartLabel"
        Me.TotalItemsOnCartLabel.Size = New System.Drawing.Size(189, 51)
        Me.TotalItemsOnCartLabel.TabIndex = 164
        Me.TotalItemsOnCartLabel.Text = "Current Sales Summary"
        Me.TotalItemsOnCartLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrentPanelEx
        '
        Me.CurrentPanelEx.Controls.Add(Me.AddtoCartButtonX)
        Me.CurrentPanelEx.Controls.Add(Me.Panel1)
        Me.CurrentPanelEx.Controls.Add(Me.Panel4)
        Me.CurrentPanelEx.Dock = System.Windows.Forms.DockStyle.Top
        Me.CurrentPanelEx.Location = New System.Drawing.Point(0, 0)
        Me.CurrentPanelEx.Name = "CurrentPanelEx"
        Me.CurrentPanelEx.Size = New System.Drawing.Size(909, 93)
        Me.CurrentPanelEx.TabIndex = 147
        '
        'AddtoCartButtonX
        '
        Me.AddtoCartButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddtoCartButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddtoCartButtonX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddtoCartButtonX.Location = New System.Drawing.Point(0, 43)
        Me.AddtoCartButtonX.Name = "AddtoCartButtonX"
        Me.AddtoCartButtonX.Size = New System.Drawing.Size(909, 50)
        Me.AddtoCartButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.AddtoCartButtonX.TabIndex = 169
        Me.AddtoCartButtonX.Text = "&Add to Cart"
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
        Me.Panel1.Location = New System.Drawing.Point(0, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(909, 25)
        Me.Panel1.TabIndex = 148
        '
        'Total1Label
        '
        Me.Total1Label.BackColor = System.Drawing.SystemColors.Window
        Me.Total1Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total1Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Total1Label.Location = New System.Drawing.Point(516, 0)
        Me.Total1Label.Name = "Total1Label"
        Me.Total1Label.Size = New System.Drawing.Size(273, 25)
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
        Me.NewItemButton.Location = New System.Drawing.Point(789, 0)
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
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(909, 18)
        Me.Panel4.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(523, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(386, 18)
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
        Me.Label2.Text = "     No"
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
        'StatusBar
        '
        Me.StatusBar.AntiAlias = True
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.StatusBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.StatusLabel, Me.itm0Label, Me.NxtSalesButtonItem})
        Me.StatusBar.Location = New System.Drawing.Point(0, 317)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(915, 25)
        Me.StatusBar.Stretch = True
        Me.StatusBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.StatusBar.TabIndex = 0
        Me.StatusBar.TabStop = False
        Me.StatusBar.Text = "Bar1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Text = "Status Label"
        '
        'itm0Label
        '
        Me.itm0Label.Name = "itm0Label"
        Me.itm0Label.Text = "Item 0 Label"
        Me.itm0Label.Visible = False
        '
        'NxtSalesButtonItem
        '
        Me.NxtSalesButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.NxtSalesButtonItem.Image = My.Resources.Resources.forward
        Me.NxtSalesButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.NxtSalesButtonItem.Name = "NxtSalesButtonItem"
        Me.NxtSalesButtonItem.Text = "Reset Sales"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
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
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "ButtonItem14"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "TalnoDor Sales files (*.Sales)|*.txt|All files (*.*)|*.*"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItemsExpandWidth = 14
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'POS
        '
        Me.AcceptButton = Me.AddtoCartButtonX
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 499)
        Me.Controls.Add(Me.PosPanel)
        Me.Controls.Add(Me.SummaryPanelEx)
        Me.Controls.Add(Me.ItemsSoldPanelEx)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "POS"
        Me.Text = "POINT OF SALE CLIENT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonControl1.PerformLayout()
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.SummaryPanelEx.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.RightSummaryPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.LeftSummaryPanel.ResumeLayout(False)
        CType(Me.CSalesSummaryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsSoldPanelEx.ResumeLayout(False)
        Me.SummaryTableLayoutPanel.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.SoldDataGridViewX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PosPanel.ResumeLayout(False)
        Me.PosPanel.PerformLayout()
        Me.ChooseCartGroupBox.ResumeLayout(False)
        Me.ChooseCartGroupBox.PerformLayout()
        Me.SelectPanel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SellingCartDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.LeftCartPanel.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.SaleButtonPanelEx.ResumeLayout(False)
        Me.CurrentSaleSumryPanelEx.ResumeLayout(False)
        Me.CurrentSaleSumryPanelEx.PerformLayout()
        Me.SummaryPanel.ResumeLayout(False)
        Me.LeftCuSumPanel.ResumeLayout(False)
        Me.RghtCuSumPanel.ResumeLayout(False)
        Me.CurrentPanelEx.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.StatusBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
