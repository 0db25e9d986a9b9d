Partial Class Views
    Inherits TalnoDor.BgForm2

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Views))
        Me.ViewingsPanel = New System.Windows.Forms.Panel
        Me.ViewAllDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsPanelEx = New DevComponents.DotNetBar.PanelEx
        Me.ViewsReportViewer = New Microsoft.Reporting.WinForms.ReportViewer
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ChooseCategryComboBoxItem3 = New DevComponents.DotNetBar.ComboBoxItem
        Me.INJButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.INFButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SGLButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.ADPButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.EYDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ERDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.EEDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.LQDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NSDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CNTButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ACTButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CNTRButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CNTPButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem
        Me.ALSButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SHTIButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SHTOButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem
        Me.ALQButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.LQIButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.LQOButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.TCMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.ViewingsBar = New DevComponents.DotNetBar.Bar
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ViewSearchComboBox = New DevComponents.DotNetBar.ComboBoxItem
        Me.BylabelItem = New DevComponents.DotNetBar.LabelItem
        Me.ViewSearchTextBox = New DevComponents.DotNetBar.TextBoxItem
        Me.FilterButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.TXTButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NOButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NoEqButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NoGrtrButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.NoLessButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DTButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DTEqButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DTGtrButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DTLessButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.PrintRptButton = New DevComponents.DotNetBar.ButtonItem
        Me.ExportButton = New DevComponents.DotNetBar.ButtonItem
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.InventoryRibbonControl = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar
        Me.SqlTextBoxItem = New System.Windows.Forms.TextBox
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.SqlButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ExOnlyButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ExSavButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SavOnlyButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer
        Me.ComboBoxItem1 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.GetStmtsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ExcStmtButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DelStmtButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ReportsRibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar
        Me.PrintButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ClearButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.ColorPickerDropDown1 = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.YInButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.MInButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DInButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.YOutButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.MOutButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.DOutButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.LMRibbonBar10 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.StockTMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.StockLMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.StockCMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.StockTSButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.SaleTYButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SaleLYButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SaleCYButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.SaleTMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SaleLMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SaleCMButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.SaleTDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SaleYDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.SalelCDButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.AllSaleButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar
        Me.AllItemsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.InventoryRibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.OOSButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.QtyVByButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.OOSComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar
        Me.AllCurentStockButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ViewCurStockByButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ChooseCategryComboBoxItem2 = New DevComponents.DotNetBar.ComboBoxItem
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar
        Me.VAItemsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ViewByButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ChooseCategryComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem
        Me.CustomersRibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar
        Me.VCSalesButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar
        Me.AllCustomersButtonX = New DevComponents.DotNetBar.ButtonItem
        Me.IORibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.AllStockButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.InPerItemButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.OutPerItemButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.OutbyDateButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.OutByCatButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.OutflowCatComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem
        Me.TSOutflowButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar
        Me.InByDateButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CategoryButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.InflowCatComboBoxItem = New DevComponents.DotNetBar.ComboBoxItem
        Me.TSInflowButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.UsersRibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.AllUAButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.FinanceRibbonPanel = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar15 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.CustomersRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem
        Me.InOutFlowRibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem
        Me.ReportsRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem
        Me.AdvRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem
        Me.UsersRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem
        Me.FinanceRibbonTabItem = New DevComponents.DotNetBar.RibbonTabItem
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.OptionsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.LMInComboItem = New DevComponents.Editors.ComboItem
        Me.TMInComboItem = New DevComponents.Editors.ComboItem
        Me.CMInComboItem = New DevComponents.Editors.ComboItem
        Me.YDInComboItem = New DevComponents.Editors.ComboItem
        Me.TDInComboItem = New DevComponents.Editors.ComboItem
        Me.CDInComboItem = New DevComponents.Editors.ComboItem
        Me.LYOutComboItem = New DevComponents.Editors.ComboItem
        Me.TYOutComboItem = New DevComponents.Editors.ComboItem
        Me.CYOutComboItem = New DevComponents.Editors.ComboItem
        Me.LMOutComboItem = New DevComponents.Editors.ComboItem
        Me.TMOutComboItem = New DevComponents.Editors.ComboItem
        Me.CMComboItem = New DevComponents.Editors.ComboItem
        Me.MSOutComboItem = New DevComponents.Editors.ComboItem
        Me.YDOutComboItem = New DevComponents.Editors.ComboItem
        Me.LYComboItem = New DevComponents.Editors.ComboItem
        Me.TYComboItem = New DevComponents.Editors.ComboItem
        Me.CYComboItem = New DevComponents.Editors.ComboItem
        Me.lastMonthStockButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ViewStockButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.AllCustButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SalesButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.YDaySalesButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.CheckSalesButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.ToolStripProgressBar = New DevComponents.DotNetBar.ProgressBarItem
        Me.AllEventsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.INEventsButtonItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ViewingsPanel.SuspendLayout()
        CType(Me.ViewAllDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ReportsPanelEx.SuspendLayout()
        CType(Me.ViewingsBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InventoryRibbonControl.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.RibbonBar14.SuspendLayout()
        Me.ReportsRibbonPanel.SuspendLayout()
        Me.InventoryRibbonPanel.SuspendLayout()
        Me.CustomersRibbonPanel.SuspendLayout()
        Me.IORibbonPanel.SuspendLayout()
        Me.UsersRibbonPanel.SuspendLayout()
        Me.FinanceRibbonPanel.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ViewingsPanel
        '
        Me.ViewingsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ViewingsPanel.Controls.Add(Me.ViewAllDataGridView)
        Me.ViewingsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewingsPanel.Location = New System.Drawing.Point(5, 233)
        Me.ViewingsPanel.Name = "ViewingsPanel"
        Me.ViewingsPanel.Size = New System.Drawing.Size(871, 488)
        Me.ViewingsPanel.TabIndex = 1
        '
        'ViewAllDataGridView
        '
        Me.ViewAllDataGridView.AllowUserToAddRows = False
        Me.ViewAllDataGridView.AllowUserToDeleteRows = False
        Me.ViewAllDataGridView.AllowUserToOrderColumns = True
        Me.ViewAllDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ViewAllDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ViewAllDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ViewAllDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.ViewAllDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.ViewAllDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ViewAllDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ViewAllDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ViewAllDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ViewAllDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.ViewAllDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewAllDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ViewAllDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ViewAllDataGridView.Name = "ViewAllDataGridView"
        Me.ViewAllDataGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ViewAllDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ViewAllDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.ViewAllDataGridView.ShowEditingIcon = False
        Me.ViewAllDataGridView.ShowRowErrors = False
        Me.ViewAllDataGridView.Size = New System.Drawing.Size(871, 488)
        Me.ViewAllDataGridView.StandardTab = True
        Me.ViewAllDataGridView.TabIndex = 8
        Me.ViewAllDataGridView.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem, Me.DeleteColumnToolStripMenuItem})
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'DeleteColumnToolStripMenuItem
        '
        Me.DeleteColumnToolStripMenuItem.Name = "DeleteColumnToolStripMenuItem"
        Me.DeleteColumnToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteColumnToolStripMenuItem.Text = "Delete Column"
        '
        'ReportsPanelEx
        '
        Me.ReportsPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.ReportsPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ReportsPanelEx.Controls.Add(Me.ViewsReportViewer)
        Me.ReportsPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportsPanelEx.Location = New System.Drawing.Point(5, 233)
        Me.ReportsPanelEx.Name = "ReportsPanelEx"
        Me.ReportsPanelEx.Size = New System.Drawing.Size(871, 488)
        Me.ReportsPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ReportsPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ReportsPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ReportsPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ReportsPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ReportsPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ReportsPanelEx.Style.GradientAngle = 90
        Me.ReportsPanelEx.TabIndex = 10
        Me.ReportsPanelEx.Text = "PanelEx1"
        '
        'ViewsReportViewer
        '
        Me.ViewsReportViewer.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ViewsReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewsReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.ViewsReportViewer.Margin = New System.Windows.Forms.Padding(0)
        Me.ViewsReportViewer.Name = "ViewsReportViewer"
        Me.ViewsReportViewer.Size = New System.Drawing.Size(871, 488)
        Me.ViewsReportViewer.TabIndex = 4
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(5, 191)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(871, 42)
        Me.LabelX1.TabIndex = 9
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX1.Visible = False
        '
        'ChooseCategryComboBoxItem3
        '
        Me.ChooseCategryComboBoxItem3.DropDownHeight = 106
        Me.ChooseCategryComboBoxItem3.Name = "ChooseCategryComboBoxItem3"
        '
        'INJButtonItem
        '
        Me.INJButtonItem.Name = "INJButtonItem"
        Me.INJButtonItem.Text = "Injections"
        '
        'INFButtonItem
        '
        Me.INFButtonItem.Name = "INFButtonItem"
        Me.INFButtonItem.Text = "Infusions"
        '
        'SGLButtonItem
        '
        Me.SGLButtonItem.Name = "SGLButtonItem"
        Me.SGLButtonItem.Text = "Surgicals"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ADPButtonItem, Me.EYDButtonItem, Me.ERDButtonItem, Me.EEDButtonItem, Me.LQDButtonItem, Me.NSDButtonItem})
        Me.ButtonItem19.Text = "All Drops"
        '
        'ADPButtonItem
        '
        Me.ADPButtonItem.Name = "ADPButtonItem"
        Me.ADPButtonItem.Text = "All Drops"
        '
        'EYDButtonItem
        '
        Me.EYDButtonItem.Name = "EYDButtonItem"
        Me.EYDButtonItem.Text = "Eye Drops"
        '
        'ERDButtonItem
        '
        Me.ERDButtonItem.Name = "ERDButtonItem"
        Me.ERDButtonItem.Text = "Ear Drops"
        '
        'EEDButtonItem
        '
        Me.EEDButtonItem.Name = "EEDButtonItem"
        Me.EEDButtonItem.Text = "Eye/Ear Drops"
        '
        'LQDButtonItem
        '
        Me.LQDButtonItem.Name = "LQDButtonItem"
        Me.LQDButtonItem.Text = "Liquid Drops"
        '
        'NSDButtonItem
        '
        Me.NSDButtonItem.Name = "NSDButtonItem"
        Me.NSDButtonItem.Text = "Nose Drops"
        '
        'CNTButtonItem
        '
        Me.CNTButtonItem.Name = "CNTButtonItem"
        Me.CNTButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ACTButtonItem, Me.CNTRButtonItem, Me.CNTPButtonItem})
        Me.CNTButtonItem.Text = "Counting"
        '
        'ACTButtonItem
        '
        Me.ACTButtonItem.Name = "ACTButtonItem"
        Me.ACTButtonItem.Text = "All Counting"
        '
        'CNTRButtonItem
        '
        Me.CNTRButtonItem.Name = "CNTRButtonItem"
        Me.CNTRButtonItem.Text = "Counting Retail"
        '
        'CNTPButtonItem
        '
        Me.CNTPButtonItem.Name = "CNTPButtonItem"
        Me.CNTPButtonItem.Text = "Counting(x100)"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ALSButtonItem, Me.SHTIButtonItem, Me.SHTOButtonItem})
        Me.ButtonItem24.Text = "Satchet"
        '
        'ALSButtonItem
        '
        Me.ALSButtonItem.Name = "ALSButtonItem"
        Me.ALSButtonItem.Text = "All Satchets"
        '
        'SHTIButtonItem
        '
        Me.SHTIButtonItem.Name = "SHTIButtonItem"
        Me.SHTIButtonItem.Text = "Sachet Inside"
        '
        'SHTOButtonItem
        '
        Me.SHTOButtonItem.Name = "SHTOButtonItem"
        Me.SHTOButtonItem.Text = "Sachet Outside"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ALQButtonItem, Me.LQIButtonItem, Me.LQOButtonItem})
        Me.ButtonItem25.Text = "Liquid"
        '
        'ALQButtonItem
        '
        Me.ALQButtonItem.Name = "ALQButtonItem"
        Me.ALQButtonItem.Text = "All Liquids"
        '
        'LQIButtonItem
        '
        Me.LQIButtonItem.Name = "LQIButtonItem"
        Me.LQIButtonItem.Text = "Liquids Inside"
        '
        'LQOButtonItem
        '
        Me.LQOButtonItem.Name = "LQOButtonItem"
        Me.LQOButtonItem.Text = "Liquids Outside"
        '
        'TCMButtonItem
        '
        Me.TCMButtonItem.Name = "TCMButtonItem"
        Me.TCMButtonItem.Text = "Tube Cream"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "ButtonItem18"
        '
        'ViewingsBar
        '
        Me.ViewingsBar.AccessibleDescription = "DotNetBar Bar (ViewingsBar)"
        Me.ViewingsBar.AccessibleName = "DotNetBar Bar"
        Me.ViewingsBar.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.ViewingsBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.ViewingsBar.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.ViewingsBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.ViewSearchComboBox, Me.BylabelItem, Me.ViewSearchTextBox, Me.FilterButtonItem, Me.PrintRptButton, Me.ExportButton})
        Me.ViewingsBar.Location = New System.Drawing.Point(5, 163)
        Me.ViewingsBar.Name = "ViewingsBar"
        Me.ViewingsBar.Size = New System.Drawing.Size(871, 28)
        Me.ViewingsBar.Stretch = True
        Me.ViewingsBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ViewingsBar.TabIndex = 12
        Me.ViewingsBar.TabNavigation = True
        Me.ViewingsBar.TabStop = False
        Me.ViewingsBar.Text = "Viewing Functions"
        Me.ViewingsBar.Visible = False
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Choose Column to Filter"
        '
        'ViewSearchComboBox
        '
        Me.ViewSearchComboBox.ComboWidth = 120
        Me.ViewSearchComboBox.DropDownHeight = 106
        Me.ViewSearchComboBox.ItemHeight = 17
        Me.ViewSearchComboBox.Name = "ViewSearchComboBox"
        '
        'BylabelItem
        '
        Me.BylabelItem.Name = "BylabelItem"
        Me.BylabelItem.Text = "By :-"
        '
        'ViewSearchTextBox
        '
        Me.ViewSearchTextBox.Name = "ViewSearchTextBox"
        Me.ViewSearchTextBox.TextBoxWidth = 80
        Me.ViewSearchTextBox.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'FilterButtonItem
        '
        Me.FilterButtonItem.Name = "FilterButtonItem"
        Me.FilterButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TXTButtonItem, Me.NOButtonItem, Me.DTButtonItem})
        Me.FilterButtonItem.Text = "Filter!"
        Me.FilterButtonItem.Tooltip = "Please Enter the Exact words and Character before filtering, if any mistake is m" & _
            "ade please reload, of close this Window and Start again!"
        '
        'TXTButtonItem
        '
        Me.TXTButtonItem.Name = "TXTButtonItem"
        Me.TXTButtonItem.Text = "Text"
        '
        'NOButtonItem
        '
        Me.NOButtonItem.Name = "NOButtonItem"
        Me.NOButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.NoEqButtonItem, Me.NoGrtrButtonItem, Me.NoLessButtonItem})
        Me.NOButtonItem.Text = "Number"
        '
        'NoEqButtonItem
        '
        Me.NoEqButtonItem.Name = "NoEqButtonItem"
        Me.NoEqButtonItem.Text = "Equals"
        '
        'NoGrtrButtonItem
        '
        Me.NoGrtrButtonItem.Name = "NoGrtrButtonItem"
        Me.NoGrtrButtonItem.Text = "Greater "
        '
        'NoLessButtonItem
        '
        Me.NoLessButtonItem.Name = "NoLessButtonItem"
        Me.NoLessButtonItem.Text = "Less Than"
        '
        'DTButtonItem
        '
        Me.DTButtonItem.Name = "DTButtonItem"
        Me.DTButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DTEqButtonItem, Me.DTGtrButtonItem, Me.DTLessButtonItem})
        Me.DTButtonItem.Text = "Date"
        '
        'DTEqButtonItem
        '
        Me.DTEqButtonItem.Name = "DTEqButtonItem"
        Me.DTEqButtonItem.Text = "Equals"
        '
        'DTGtrButtonItem
        '
        Me.DTGtrButtonItem.Name = "DTGtrButtonItem"
        Me.DTGtrButtonItem.Text = "Greater "
        '
        'DTLessButtonItem
        '
        Me.DTLessButtonItem.Name = "DTLessButtonItem"
        Me.DTLessButtonItem.Text = "Less Than"
        '
        'PrintRptButton
        '
        Me.PrintRptButton.Name = "PrintRptButton"
        Me.PrintRptButton.Text = "Print This Sheet"
        '
        'ExportButton
        '
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Text = "Export to Excel"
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
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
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
        Me.DockSite4.Location = New System.Drawing.Point(5, 740)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(871, 0)
        Me.DockSite4.TabIndex = 16
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(5, 233)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 488)
        Me.DockSite1.TabIndex = 13
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite2.Location = New System.Drawing.Point(876, 233)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 488)
        Me.DockSite2.TabIndex = 14
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(5, 740)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(871, 0)
        Me.DockSite8.TabIndex = 20
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(5, 163)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 577)
        Me.DockSite5.TabIndex = 17
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(876, 163)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 577)
        Me.DockSite6.TabIndex = 18
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(5, 163)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(871, 0)
        Me.DockSite7.TabIndex = 19
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite3.Location = New System.Drawing.Point(5, 163)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(871, 0)
        Me.DockSite3.TabIndex = 15
        Me.DockSite3.TabStop = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.FixedSize = New System.Drawing.Size(100, 30)
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItemsExpandWidth = 14
        Me.ButtonItem1.Text = "All Items"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.FixedSize = New System.Drawing.Size(100, 30)
        Me.ButtonItem2.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItemsExpandWidth = 14
        Me.ButtonItem2.Text = "View By"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.FixedSize = New System.Drawing.Size(100, 30)
        Me.ButtonItem3.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItemsExpandWidth = 14
        Me.ButtonItem3.Text = "All Items"
        '
        'InventoryRibbonControl
        '
        '
        '
        '
        Me.InventoryRibbonControl.BackgroundStyle.Class = ""
        Me.InventoryRibbonControl.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InventoryRibbonControl.CaptionVisible = True
        Me.InventoryRibbonControl.Controls.Add(Me.RibbonPanel6)
        Me.InventoryRibbonControl.Controls.Add(Me.ReportsRibbonPanel)
        Me.InventoryRibbonControl.Controls.Add(Me.InventoryRibbonPanel)
        Me.InventoryRibbonControl.Controls.Add(Me.CustomersRibbonPanel)
        Me.InventoryRibbonControl.Controls.Add(Me.IORibbonPanel)
        Me.InventoryRibbonControl.Controls.Add(Me.UsersRibbonPanel)
        Me.InventoryRibbonControl.Controls.Add(Me.FinanceRibbonPanel)
        Me.InventoryRibbonControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.InventoryRibbonControl.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.CustomersRibbonTabItem, Me.InOutFlowRibbonTabItem3, Me.ReportsRibbonTabItem, Me.AdvRibbonTabItem, Me.UsersRibbonTabItem, Me.FinanceRibbonTabItem})
        Me.InventoryRibbonControl.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.InventoryRibbonControl.Location = New System.Drawing.Point(5, 1)
        Me.InventoryRibbonControl.Name = "InventoryRibbonControl"
        Me.InventoryRibbonControl.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.InventoryRibbonControl.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.ButtonItem5, Me.OptionsButtonItem, Me.QatCustomizeItem1})
        Me.InventoryRibbonControl.Size = New System.Drawing.Size(871, 162)
        Me.InventoryRibbonControl.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.InventoryRibbonControl.TabGroupHeight = 14
        Me.InventoryRibbonControl.TabIndex = 0
        Me.InventoryRibbonControl.Text = "RibbonControl1"
        Me.InventoryRibbonControl.UseCustomizeDialog = False
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel6.Size = New System.Drawing.Size(871, 104)
        '
        '
        '
        Me.RibbonPanel6.Style.Class = ""
        Me.RibbonPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel6.StyleMouseDown.Class = ""
        Me.RibbonPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel6.StyleMouseOver.Class = ""
        Me.RibbonPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel6.TabIndex = 6
        '
        'RibbonBar14
        '
        Me.RibbonBar14.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar14.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar14.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar14.BackgroundStyle.Class = ""
        Me.RibbonBar14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar14.ContainerControlProcessDialogKey = True
        Me.RibbonBar14.Controls.Add(Me.SqlTextBoxItem)
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4, Me.SqlButtonItem, Me.ItemContainer11})
        Me.RibbonBar14.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Size = New System.Drawing.Size(685, 101)
        Me.RibbonBar14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar14.TabIndex = 0
        Me.RibbonBar14.Text = "Advanced View Options"
        '
        '
        '
        Me.RibbonBar14.TitleStyle.Class = ""
        Me.RibbonBar14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar14.TitleStyleMouseOver.Class = ""
        Me.RibbonBar14.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SqlTextBoxItem
        '
        Me.SqlTextBoxItem.Font = New System.Drawing.Font("SimSun-ExtB", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SqlTextBoxItem.Location = New System.Drawing.Point(6, 5)
        Me.SqlTextBoxItem.Multiline = True
        Me.SqlTextBoxItem.Name = "SqlTextBoxItem"
        Me.SqlTextBoxItem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SqlTextBoxItem.Size = New System.Drawing.Size(267, 78)
        Me.SqlTextBoxItem.TabIndex = 0
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.PopupWidth = 500
        Me.ButtonItem4.SubItemsExpandWidth = 14
        Me.ButtonItem4.Text = "                                                                           ..............."
        '
        'SqlButtonItem
        '
        Me.SqlButtonItem.Name = "SqlButtonItem"
        Me.SqlButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ExOnlyButtonItem, Me.ExSavButtonItem, Me.SavOnlyButtonItem})
        Me.SqlButtonItem.SubItemsExpandWidth = 14
        Me.SqlButtonItem.Text = "Execute SQL"
        '
        'ExOnlyButtonItem
        '
        Me.ExOnlyButtonItem.Name = "ExOnlyButtonItem"
        Me.ExOnlyButtonItem.Text = "Execute Only"
        '
        'ExSavButtonItem
        '
        Me.ExSavButtonItem.Name = "ExSavButtonItem"
        Me.ExSavButtonItem.Text = "Execute and Save"
        '
        'SavOnlyButtonItem
        '
        Me.SavOnlyButtonItem.Name = "SavOnlyButtonItem"
        Me.SavOnlyButtonItem.Text = "Save Only"
        '
        'ItemContainer11
        '
        Me.ItemContainer11.BackgroundStyle.Class = ""
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ComboBoxItem1, Me.ItemContainer10})
        '
        'ComboBoxItem1
        '
        Me.ComboBoxItem1.ComboWidth = 150
        Me.ComboBoxItem1.DropDownHeight = 106
        Me.ComboBoxItem1.ItemHeight = 20
        Me.ComboBoxItem1.Name = "ComboBoxItem1"
        Me.ComboBoxItem1.Text = "ComboBoxItem1"
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.Class = ""
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GetStmtsButtonItem, Me.ExcStmtButtonItem, Me.DelStmtButtonItem})
        '
        'GetStmtsButtonItem
        '
        Me.GetStmtsButtonItem.Name = "GetStmtsButtonItem"
        Me.GetStmtsButtonItem.Text = "Get Stmts"
        '
        'ExcStmtButtonItem
        '
        Me.ExcStmtButtonItem.Name = "ExcStmtButtonItem"
        Me.ExcStmtButtonItem.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Execute  Stmt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'DelStmtButtonItem
        '
        Me.DelStmtButtonItem.Name = "DelStmtButtonItem"
        Me.DelStmtButtonItem.Text = "Delete Stmt"
        '
        'ReportsRibbonPanel
        '
        Me.ReportsRibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ReportsRibbonPanel.Controls.Add(Me.RibbonBar12)
        Me.ReportsRibbonPanel.Controls.Add(Me.RibbonBar8)
        Me.ReportsRibbonPanel.Controls.Add(Me.LMRibbonBar10)
        Me.ReportsRibbonPanel.Controls.Add(Me.RibbonBar6)
        Me.ReportsRibbonPanel.Controls.Add(Me.RibbonBar7)
        Me.ReportsRibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportsRibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.ReportsRibbonPanel.Name = "ReportsRibbonPanel"
        Me.ReportsRibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ReportsRibbonPanel.Size = New System.Drawing.Size(871, 104)
        '
        '
        '
        Me.ReportsRibbonPanel.Style.Class = ""
        Me.ReportsRibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.ReportsRibbonPanel.StyleMouseDown.Class = ""
        Me.ReportsRibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.ReportsRibbonPanel.StyleMouseOver.Class = ""
        Me.ReportsRibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReportsRibbonPanel.TabIndex = 5
        Me.ReportsRibbonPanel.Visible = False
        '
        'RibbonBar12
        '
        Me.RibbonBar12.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar12.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar12.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar12.BackgroundStyle.Class = ""
        Me.RibbonBar12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar12.ContainerControlProcessDialogKey = True
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PrintButtonItem, Me.ClearButtonItem, Me.ItemContainer7})
        Me.RibbonBar12.Location = New System.Drawing.Point(740, 0)
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Size = New System.Drawing.Size(213, 101)
        Me.RibbonBar12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar12.TabIndex = 5
        Me.RibbonBar12.Text = "Report Tools"
        '
        '
        '
        Me.RibbonBar12.TitleStyle.Class = ""
        Me.RibbonBar12.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar12.TitleStyleMouseOver.Class = ""
        Me.RibbonBar12.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Name = "PrintButtonItem"
        Me.PrintButtonItem.SubItemsExpandWidth = 14
        Me.PrintButtonItem.Text = "Print View"
        '
        'ClearButtonItem
        '
        Me.ClearButtonItem.Name = "ClearButtonItem"
        Me.ClearButtonItem.SubItemsExpandWidth = 14
        Me.ClearButtonItem.Text = "Clear Form"
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.Class = ""
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorPickerDropDown1})
        '
        'ColorPickerDropDown1
        '
        Me.ColorPickerDropDown1.Name = "ColorPickerDropDown1"
        Me.ColorPickerDropDown1.Text = "Change Bakground"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar8.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar8.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar8.BackgroundStyle.Class = ""
        Me.RibbonBar8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.ContainerControlProcessDialogKey = True
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.ItemContainer9})
        Me.RibbonBar8.Location = New System.Drawing.Point(542, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(198, 101)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar8.TabIndex = 4
        Me.RibbonBar8.Text = "Inflow / OutFlow"
        '
        '
        '
        Me.RibbonBar8.TitleStyle.Class = ""
        Me.RibbonBar8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar8.TitleStyleMouseOver.Class = ""
        Me.RibbonBar8.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = ""
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.YInButtonItem, Me.MInButtonItem, Me.DInButtonItem})
        '
        'YInButtonItem
        '
        Me.YInButtonItem.Name = "YInButtonItem"
        Me.YInButtonItem.Text = "Yearly Inflow"
        '
        'MInButtonItem
        '
        Me.MInButtonItem.Name = "MInButtonItem"
        Me.MInButtonItem.Text = "Monthly Inflow"
        '
        'DInButtonItem
        '
        Me.DInButtonItem.Name = "DInButtonItem"
        Me.DInButtonItem.Text = "Daily Inflow"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BackgroundStyle.Class = ""
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.YOutButtonItem, Me.MOutButtonItem, Me.DOutButtonItem})
        '
        'YOutButtonItem
        '
        Me.YOutButtonItem.Name = "YOutButtonItem"
        Me.YOutButtonItem.Text = "Yearly Outflow"
        '
        'MOutButtonItem
        '
        Me.MOutButtonItem.Name = "MOutButtonItem"
        Me.MOutButtonItem.Text = "Monthly Outflow"
        '
        'DOutButtonItem
        '
        Me.DOutButtonItem.Name = "DOutButtonItem"
        Me.DOutButtonItem.Text = "Daily Outflow"
        '
        'LMRibbonBar10
        '
        Me.LMRibbonBar10.AutoOverflowEnabled = True
        '
        '
        '
        Me.LMRibbonBar10.BackgroundMouseOverStyle.Class = ""
        Me.LMRibbonBar10.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.LMRibbonBar10.BackgroundStyle.Class = ""
        Me.LMRibbonBar10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LMRibbonBar10.ContainerControlProcessDialogKey = True
        Me.LMRibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LMRibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6, Me.StockTSButtonItem})
        Me.LMRibbonBar10.Location = New System.Drawing.Point(384, 0)
        Me.LMRibbonBar10.Name = "LMRibbonBar10"
        Me.LMRibbonBar10.Size = New System.Drawing.Size(158, 101)
        Me.LMRibbonBar10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LMRibbonBar10.TabIndex = 3
        Me.LMRibbonBar10.Text = "Monthly Stock Summary"
        '
        '
        '
        Me.LMRibbonBar10.TitleStyle.Class = ""
        Me.LMRibbonBar10.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.LMRibbonBar10.TitleStyleMouseOver.Class = ""
        Me.LMRibbonBar10.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = ""
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.StockTMButtonItem, Me.StockLMButtonItem, Me.StockCMButtonItem})
        '
        'StockTMButtonItem
        '
        Me.StockTMButtonItem.Name = "StockTMButtonItem"
        Me.StockTMButtonItem.Text = "This Month"
        '
        'StockLMButtonItem
        '
        Me.StockLMButtonItem.Name = "StockLMButtonItem"
        Me.StockLMButtonItem.Text = "Last Month"
        '
        'StockCMButtonItem
        '
        Me.StockCMButtonItem.Name = "StockCMButtonItem"
        Me.StockCMButtonItem.Text = "Choose Month"
        Me.StockCMButtonItem.Tooltip = "Choose Stock Date and Double Click This Button..."
        '
        'StockTSButtonItem
        '
        Me.StockTSButtonItem.Name = "StockTSButtonItem"
        Me.StockTSButtonItem.SubItemsExpandWidth = 14
        Me.StockTSButtonItem.Text = " Choose" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TimeSpan"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar6.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar6.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar6.BackgroundStyle.Class = ""
        Me.RibbonBar6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.ContainerControlProcessDialogKey = True
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.ItemContainer4, Me.ItemContainer1, Me.AllSaleButtonItem})
        Me.RibbonBar6.Location = New System.Drawing.Point(82, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(302, 101)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar6.TabIndex = 1
        Me.RibbonBar6.Text = "All Sales Reports"
        '
        '
        '
        Me.RibbonBar6.TitleStyle.Class = ""
        Me.RibbonBar6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar6.TitleStyleMouseOver.Class = ""
        Me.RibbonBar6.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = ""
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.ItemSpacing = 3
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SaleTYButtonItem, Me.SaleLYButtonItem, Me.SaleCYButtonItem})
        Me.ItemContainer5.Text = "Monthly"
        Me.ItemContainer5.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'SaleTYButtonItem
        '
        Me.SaleTYButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleTYButtonItem.Name = "SaleTYButtonItem"
        Me.SaleTYButtonItem.Text = "This Year"
        '
        'SaleLYButtonItem
        '
        Me.SaleLYButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleLYButtonItem.Name = "SaleLYButtonItem"
        Me.SaleLYButtonItem.Text = "Last Year"
        '
        'SaleCYButtonItem
        '
        Me.SaleCYButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleCYButtonItem.Name = "SaleCYButtonItem"
        Me.SaleCYButtonItem.Text = "Choose Year"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = ""
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.ItemSpacing = 3
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SaleTMButtonItem, Me.SaleLMButtonItem, Me.SaleCMButtonItem})
        Me.ItemContainer4.Text = "Monthly"
        Me.ItemContainer4.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'SaleTMButtonItem
        '
        Me.SaleTMButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleTMButtonItem.Name = "SaleTMButtonItem"
        Me.SaleTMButtonItem.Text = "This Month"
        '
        'SaleLMButtonItem
        '
        Me.SaleLMButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleLMButtonItem.Name = "SaleLMButtonItem"
        Me.SaleLMButtonItem.Text = "Last Month"
        '
        'SaleCMButtonItem
        '
        Me.SaleCMButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleCMButtonItem.Name = "SaleCMButtonItem"
        Me.SaleCMButtonItem.Text = "Choose Month"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.ItemSpacing = 3
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SaleTDButtonItem, Me.SaleYDButtonItem, Me.SalelCDButtonItem})
        Me.ItemContainer1.Text = "Monthly"
        Me.ItemContainer1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'SaleTDButtonItem
        '
        Me.SaleTDButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleTDButtonItem.Name = "SaleTDButtonItem"
        Me.SaleTDButtonItem.Text = "Today"
        '
        'SaleYDButtonItem
        '
        Me.SaleYDButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SaleYDButtonItem.Name = "SaleYDButtonItem"
        Me.SaleYDButtonItem.Text = "Yesterday"
        '
        'SalelCDButtonItem
        '
        Me.SalelCDButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SalelCDButtonItem.Name = "SalelCDButtonItem"
        Me.SalelCDButtonItem.Text = "Choose Date"
        '
        'AllSaleButtonItem
        '
        Me.AllSaleButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.AllSaleButtonItem.Image = My.Resources.Resources.coins
        Me.AllSaleButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.AllSaleButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.AllSaleButtonItem.ImagePaddingHorizontal = 0
        Me.AllSaleButtonItem.ImagePaddingVertical = 0
        Me.AllSaleButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AllSaleButtonItem.Name = "AllSaleButtonItem"
        Me.AllSaleButtonItem.SubItemsExpandWidth = 14
        Me.AllSaleButtonItem.Text = "Time Span"
        '
        'RibbonBar7
        '
        Me.RibbonBar7.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar7.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar7.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar7.BackgroundStyle.Class = ""
        Me.RibbonBar7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar7.ContainerControlProcessDialogKey = True
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AllItemsButtonItem})
        Me.RibbonBar7.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Size = New System.Drawing.Size(79, 101)
        Me.RibbonBar7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar7.TabIndex = 0
        Me.RibbonBar7.Text = "Inventory Report"
        '
        '
        '
        Me.RibbonBar7.TitleStyle.Class = ""
        Me.RibbonBar7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar7.TitleStyleMouseOver.Class = ""
        Me.RibbonBar7.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'AllItemsButtonItem
        '
        Me.AllItemsButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.AllItemsButtonItem.Image = My.Resources.Resources.chart
        Me.AllItemsButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.AllItemsButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.AllItemsButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AllItemsButtonItem.Name = "AllItemsButtonItem"
        Me.AllItemsButtonItem.SubItemsExpandWidth = 14
        Me.AllItemsButtonItem.Text = "Shop Items"
        '
        'InventoryRibbonPanel
        '
        Me.InventoryRibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.InventoryRibbonPanel.Controls.Add(Me.RibbonBar1)
        Me.InventoryRibbonPanel.Controls.Add(Me.RibbonBar11)
        Me.InventoryRibbonPanel.Controls.Add(Me.RibbonBar5)
        Me.InventoryRibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InventoryRibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.InventoryRibbonPanel.Name = "InventoryRibbonPanel"
        Me.InventoryRibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.InventoryRibbonPanel.Size = New System.Drawing.Size(871, 104)
        '
        '
        '
        Me.InventoryRibbonPanel.Style.Class = ""
        Me.InventoryRibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.InventoryRibbonPanel.StyleMouseDown.Class = ""
        Me.InventoryRibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.InventoryRibbonPanel.StyleMouseOver.Class = ""
        Me.InventoryRibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InventoryRibbonPanel.TabIndex = 1
        Me.InventoryRibbonPanel.Visible = False
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OOSButtonItem, Me.QtyVByButtonItem})
        Me.RibbonBar1.Location = New System.Drawing.Point(315, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(158, 101)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 2
        Me.RibbonBar1.Text = "Out Of Stock"
        '
        '
        '
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'OOSButtonItem
        '
        Me.OOSButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.OOSButtonItem.Image = My.Resources.Resources.ShippingBox
        Me.OOSButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.OOSButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.OOSButtonItem.Name = "OOSButtonItem"
        Me.OOSButtonItem.SubItemsExpandWidth = 14
        Me.OOSButtonItem.Text = "All Items"
        '
        'QtyVByButtonItem
        '
        Me.QtyVByButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.QtyVByButtonItem.Image = My.Resources.Resources.search
        Me.QtyVByButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.QtyVByButtonItem.ImagePaddingHorizontal = 0
        Me.QtyVByButtonItem.ImagePaddingVertical = 12
        Me.QtyVByButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.QtyVByButtonItem.Name = "QtyVByButtonItem"
        Me.QtyVByButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OOSComboBoxItem})
        Me.QtyVByButtonItem.SubItemsExpandWidth = 14
        Me.QtyVByButtonItem.Text = "View By"
        '
        'OOSComboBoxItem
        '
        Me.OOSComboBoxItem.ComboWidth = 120
        Me.OOSComboBoxItem.DropDownHeight = 106
        Me.OOSComboBoxItem.Name = "OOSComboBoxItem"
        Me.OOSComboBoxItem.Text = "ComboBoxItem1"
        '
        'RibbonBar11
        '
        Me.RibbonBar11.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar11.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar11.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar11.BackgroundStyle.Class = ""
        Me.RibbonBar11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar11.ContainerControlProcessDialogKey = True
        Me.RibbonBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AllCurentStockButtonItem, Me.ViewCurStockByButtonItem})
        Me.RibbonBar11.Location = New System.Drawing.Point(158, 0)
        Me.RibbonBar11.Name = "RibbonBar11"
        Me.RibbonBar11.Size = New System.Drawing.Size(157, 101)
        Me.RibbonBar11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar11.TabIndex = 1
        Me.RibbonBar11.Text = "Current Stock"
        '
        '
        '
        Me.RibbonBar11.TitleStyle.Class = ""
        Me.RibbonBar11.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar11.TitleStyleMouseOver.Class = ""
        Me.RibbonBar11.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'AllCurentStockButtonItem
        '
        Me.AllCurentStockButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.AllCurentStockButtonItem.Image = My.Resources.Resources.canstock4770591
        Me.AllCurentStockButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.AllCurentStockButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.AllCurentStockButtonItem.ImagePaddingHorizontal = 0
        Me.AllCurentStockButtonItem.ImagePaddingVertical = 0
        Me.AllCurentStockButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AllCurentStockButtonItem.Name = "AllCurentStockButtonItem"
        Me.AllCurentStockButtonItem.SubItemsExpandWidth = 14
        Me.AllCurentStockButtonItem.Text = "All Items"
        '
        'ViewCurStockByButtonItem
        '
        Me.ViewCurStockByButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.ViewCurStockByButtonItem.Image = My.Resources.Resources.search
        Me.ViewCurStockByButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.ViewCurStockByButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.ViewCurStockByButtonItem.ImagePaddingHorizontal = 0
        Me.ViewCurStockByButtonItem.ImagePaddingVertical = 12
        Me.ViewCurStockByButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ViewCurStockByButtonItem.Name = "ViewCurStockByButtonItem"
        Me.ViewCurStockByButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ChooseCategryComboBoxItem2})
        Me.ViewCurStockByButtonItem.SubItemsExpandWidth = 14
        Me.ViewCurStockByButtonItem.Text = "View By"
        '
        'ChooseCategryComboBoxItem2
        '
        Me.ChooseCategryComboBoxItem2.ComboWidth = 120
        Me.ChooseCategryComboBoxItem2.DropDownHeight = 106
        Me.ChooseCategryComboBoxItem2.Name = "ChooseCategryComboBoxItem2"
        Me.ChooseCategryComboBoxItem2.Text = "ComboBoxItem1"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar5.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar5.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar5.BackgroundStyle.Class = ""
        Me.RibbonBar5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.VAItemsButtonItem, Me.ViewByButtonItem})
        Me.RibbonBar5.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(155, 101)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar5.TabIndex = 0
        Me.RibbonBar5.Text = "General Items Information"
        '
        '
        '
        Me.RibbonBar5.TitleStyle.Class = ""
        Me.RibbonBar5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar5.TitleStyleMouseOver.Class = ""
        Me.RibbonBar5.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'VAItemsButtonItem
        '
        Me.VAItemsButtonItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.VAItemsButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.VAItemsButtonItem.Image = My.Resources.Resources.iconViewInventory2
        Me.VAItemsButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.VAItemsButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.VAItemsButtonItem.ImagePaddingHorizontal = 0
        Me.VAItemsButtonItem.ImagePaddingVertical = 0
        Me.VAItemsButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.VAItemsButtonItem.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.VAItemsButtonItem.Name = "VAItemsButtonItem"
        Me.VAItemsButtonItem.SubItemsExpandWidth = 14
        Me.VAItemsButtonItem.Text = "All Items"
        '
        'ViewByButtonItem
        '
        Me.ViewByButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.ViewByButtonItem.Image = My.Resources.Resources.search
        Me.ViewByButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.ViewByButtonItem.ImagePaddingHorizontal = 0
        Me.ViewByButtonItem.ImagePaddingVertical = 12
        Me.ViewByButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ViewByButtonItem.Name = "ViewByButtonItem"
        Me.ViewByButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ChooseCategryComboBoxItem})
        Me.ViewByButtonItem.SubItemsExpandWidth = 14
        Me.ViewByButtonItem.Text = "View By"
        '
        'ChooseCategryComboBoxItem
        '
        Me.ChooseCategryComboBoxItem.ComboWidth = 120
        Me.ChooseCategryComboBoxItem.DropDownHeight = 106
        Me.ChooseCategryComboBoxItem.Name = "ChooseCategryComboBoxItem"
        Me.ChooseCategryComboBoxItem.Text = "ComboBoxItem1"
        '
        'CustomersRibbonPanel
        '
        Me.CustomersRibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CustomersRibbonPanel.Controls.Add(Me.RibbonBar13)
        Me.CustomersRibbonPanel.Controls.Add(Me.RibbonBar10)
        Me.CustomersRibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomersRibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.CustomersRibbonPanel.Name = "CustomersRibbonPanel"
        Me.CustomersRibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.CustomersRibbonPanel.Size = New System.Drawing.Size(871, 104)
        '
        '
        '
        Me.CustomersRibbonPanel.Style.Class = ""
        Me.CustomersRibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.CustomersRibbonPanel.StyleMouseDown.Class = ""
        Me.CustomersRibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.CustomersRibbonPanel.StyleMouseOver.Class = ""
        Me.CustomersRibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CustomersRibbonPanel.TabIndex = 2
        Me.CustomersRibbonPanel.Visible = False
        '
        'RibbonBar13
        '
        Me.RibbonBar13.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar13.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar13.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar13.BackgroundStyle.Class = ""
        Me.RibbonBar13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar13.ContainerControlProcessDialogKey = True
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.VCSalesButtonItem})
        Me.RibbonBar13.Location = New System.Drawing.Point(89, 0)
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Size = New System.Drawing.Size(264, 101)
        Me.RibbonBar13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar13.TabIndex = 3
        '
        '
        '
        Me.RibbonBar13.TitleStyle.Class = ""
        Me.RibbonBar13.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar13.TitleStyleMouseOver.Class = ""
        Me.RibbonBar13.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'VCSalesButtonItem
        '
        Me.VCSalesButtonItem.Name = "VCSalesButtonItem"
        Me.VCSalesButtonItem.SubItemsExpandWidth = 14
        Me.VCSalesButtonItem.Text = "         View " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       Sales to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Known Customers"
        '
        'RibbonBar10
        '
        Me.RibbonBar10.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar10.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar10.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar10.BackgroundStyle.Class = ""
        Me.RibbonBar10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar10.ContainerControlProcessDialogKey = True
        Me.RibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AllCustomersButtonX})
        Me.RibbonBar10.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar10.Name = "RibbonBar10"
        Me.RibbonBar10.Size = New System.Drawing.Size(86, 101)
        Me.RibbonBar10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar10.TabIndex = 2
        Me.RibbonBar10.Text = "CUSTOMER INFORMATION"
        '
        '
        '
        Me.RibbonBar10.TitleStyle.Class = ""
        Me.RibbonBar10.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar10.TitleStyleMouseOver.Class = ""
        Me.RibbonBar10.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'AllCustomersButtonX
        '
        Me.AllCustomersButtonX.Name = "AllCustomersButtonX"
        Me.AllCustomersButtonX.SubItemsExpandWidth = 14
        Me.AllCustomersButtonX.Text = "       VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ALL " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CUSTOMERS"
        '
        'IORibbonPanel
        '
        Me.IORibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.IORibbonPanel.Controls.Add(Me.RibbonBar3)
        Me.IORibbonPanel.Controls.Add(Me.RibbonBar2)
        Me.IORibbonPanel.Controls.Add(Me.RibbonBar9)
        Me.IORibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IORibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.IORibbonPanel.Name = "IORibbonPanel"
        Me.IORibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.IORibbonPanel.Size = New System.Drawing.Size(871, 104)
        '
        '
        '
        Me.IORibbonPanel.Style.Class = ""
        Me.IORibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.IORibbonPanel.StyleMouseDown.Class = ""
        Me.IORibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.IORibbonPanel.StyleMouseOver.Class = ""
        Me.IORibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IORibbonPanel.TabIndex = 3
        Me.IORibbonPanel.Visible = False
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar3.BackgroundStyle.Class = ""
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AllStockButtonItem, Me.InPerItemButtonItem, Me.OutPerItemButtonItem})
        Me.RibbonBar3.Location = New System.Drawing.Point(445, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(281, 101)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar3.TabIndex = 2
        Me.RibbonBar3.Text = "Stock"
        '
        '
        '
        Me.RibbonBar3.TitleStyle.Class = ""
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar3.TitleStyleMouseOver.Class = ""
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'AllStockButtonItem
        '
        Me.AllStockButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.AllStockButtonItem.Image = My.Resources.Resources.products_details
        Me.AllStockButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.AllStockButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.AllStockButtonItem.ImagePaddingHorizontal = 0
        Me.AllStockButtonItem.ImagePaddingVertical = 0
        Me.AllStockButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AllStockButtonItem.Name = "AllStockButtonItem"
        Me.AllStockButtonItem.SubItemsExpandWidth = 14
        Me.AllStockButtonItem.Text = "All Stock"
        '
        'InPerItemButtonItem
        '
        Me.InPerItemButtonItem.FixedSize = New System.Drawing.Size(100, 50)
        Me.InPerItemButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.InPerItemButtonItem.ImagePaddingHorizontal = 0
        Me.InPerItemButtonItem.ImagePaddingVertical = 12
        Me.InPerItemButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.InPerItemButtonItem.Name = "InPerItemButtonItem"
        Me.InPerItemButtonItem.SubItemsExpandWidth = 14
        Me.InPerItemButtonItem.Text = "Inflow Per Item"
        '
        'OutPerItemButtonItem
        '
        Me.OutPerItemButtonItem.FixedSize = New System.Drawing.Size(100, 50)
        Me.OutPerItemButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.OutPerItemButtonItem.ImagePaddingHorizontal = 0
        Me.OutPerItemButtonItem.ImagePaddingVertical = 12
        Me.OutPerItemButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.OutPerItemButtonItem.Name = "OutPerItemButtonItem"
        Me.OutPerItemButtonItem.SubItemsExpandWidth = 14
        Me.OutPerItemButtonItem.Text = "Outflow Per Item"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OutbyDateButtonItem, Me.OutByCatButtonItem, Me.TSOutflowButtonItem})
        Me.RibbonBar2.Location = New System.Drawing.Point(224, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(221, 101)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 1
        Me.RibbonBar2.Text = "INVENTORY OUTFLOW ACTIVITIES"
        '
        '
        '
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'OutbyDateButtonItem
        '
        Me.OutbyDateButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.OutbyDateButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.OutbyDateButtonItem.ImagePaddingHorizontal = 0
        Me.OutbyDateButtonItem.ImagePaddingVertical = 12
        Me.OutbyDateButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.OutbyDateButtonItem.Name = "OutbyDateButtonItem"
        Me.OutbyDateButtonItem.SubItemsExpandWidth = 14
        Me.OutbyDateButtonItem.Text = "DAY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OUTFLOW"
        Me.OutbyDateButtonItem.Tooltip = "View Inflow For a Particular Day"
        '
        'OutByCatButtonItem
        '
        Me.OutByCatButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.OutByCatButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.OutByCatButtonItem.ImagePaddingHorizontal = 0
        Me.OutByCatButtonItem.ImagePaddingVertical = 12
        Me.OutByCatButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.OutByCatButtonItem.Name = "OutByCatButtonItem"
        Me.OutByCatButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OutflowCatComboBoxItem})
        Me.OutByCatButtonItem.SubItemsExpandWidth = 14
        Me.OutByCatButtonItem.Text = "VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "INFLOW"
        '
        'OutflowCatComboBoxItem
        '
        Me.OutflowCatComboBoxItem.ComboWidth = 120
        Me.OutflowCatComboBoxItem.DropDownHeight = 106
        Me.OutflowCatComboBoxItem.Name = "OutflowCatComboBoxItem"
        Me.OutflowCatComboBoxItem.Text = "ComboBoxItem1"
        '
        'TSOutflowButtonItem
        '
        Me.TSOutflowButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.TSOutflowButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.TSOutflowButtonItem.ImagePaddingHorizontal = 0
        Me.TSOutflowButtonItem.ImagePaddingVertical = 0
        Me.TSOutflowButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TSOutflowButtonItem.Name = "TSOutflowButtonItem"
        Me.TSOutflowButtonItem.SubItemsExpandWidth = 14
        Me.TSOutflowButtonItem.Text = "TIME SPAN"
        Me.TSOutflowButtonItem.Tooltip = "View All Inventory Items Outflow in a Specified Timespan"
        '
        'RibbonBar9
        '
        Me.RibbonBar9.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar9.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar9.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar9.BackgroundStyle.Class = ""
        Me.RibbonBar9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar9.ContainerControlProcessDialogKey = True
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.InByDateButtonItem, Me.CategoryButtonItem, Me.TSInflowButtonItem})
        Me.RibbonBar9.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Size = New System.Drawing.Size(221, 101)
        Me.RibbonBar9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar9.TabIndex = 0
        Me.RibbonBar9.Text = "INVENTORY INFLOW ACTIVITIES"
        '
        '
        '
        Me.RibbonBar9.TitleStyle.Class = ""
        Me.RibbonBar9.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar9.TitleStyleMouseOver.Class = ""
        Me.RibbonBar9.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'InByDateButtonItem
        '
        Me.InByDateButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.InByDateButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.InByDateButtonItem.ImagePaddingHorizontal = 0
        Me.InByDateButtonItem.ImagePaddingVertical = 12
        Me.InByDateButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.InByDateButtonItem.Name = "InByDateButtonItem"
        Me.InByDateButtonItem.SubItemsExpandWidth = 14
        Me.InByDateButtonItem.Text = "DAY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "INFLOW"
        Me.InByDateButtonItem.Tooltip = "View Inflow For a Particular Day"
        '
        'CategoryButtonItem
        '
        Me.CategoryButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.CategoryButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.CategoryButtonItem.ImagePaddingHorizontal = 0
        Me.CategoryButtonItem.ImagePaddingVertical = 12
        Me.CategoryButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CategoryButtonItem.Name = "CategoryButtonItem"
        Me.CategoryButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.InflowCatComboBoxItem})
        Me.CategoryButtonItem.SubItemsExpandWidth = 14
        Me.CategoryButtonItem.Text = "VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "INFLOW"
        '
        'InflowCatComboBoxItem
        '
        Me.InflowCatComboBoxItem.ComboWidth = 120
        Me.InflowCatComboBoxItem.DropDownHeight = 106
        Me.InflowCatComboBoxItem.Name = "InflowCatComboBoxItem"
        Me.InflowCatComboBoxItem.Text = "ComboBoxItem1"
        '
        'TSInflowButtonItem
        '
        Me.TSInflowButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.TSInflowButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.TSInflowButtonItem.ImagePaddingHorizontal = 0
        Me.TSInflowButtonItem.ImagePaddingVertical = 12
        Me.TSInflowButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TSInflowButtonItem.Name = "TSInflowButtonItem"
        Me.TSInflowButtonItem.SubItemsExpandWidth = 14
        Me.TSInflowButtonItem.Text = "TIME SPAN"
        '
        'UsersRibbonPanel
        '
        Me.UsersRibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.UsersRibbonPanel.Controls.Add(Me.RibbonBar4)
        Me.UsersRibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersRibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.UsersRibbonPanel.Name = "UsersRibbonPanel"
        Me.UsersRibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.UsersRibbonPanel.Size = New System.Drawing.Size(881, 104)
        '
        '
        '
        Me.UsersRibbonPanel.Style.Class = ""
        Me.UsersRibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.UsersRibbonPanel.StyleMouseDown.Class = ""
        Me.UsersRibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.UsersRibbonPanel.StyleMouseOver.Class = ""
        Me.UsersRibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UsersRibbonPanel.TabIndex = 7
        Me.UsersRibbonPanel.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar4.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar4.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar4.BackgroundStyle.Class = ""
        Me.RibbonBar4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AllUAButtonItem10})
        Me.RibbonBar4.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(85, 101)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar4.TabIndex = 0
        '
        '
        '
        Me.RibbonBar4.TitleStyle.Class = ""
        Me.RibbonBar4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar4.TitleStyleMouseOver.Class = ""
        Me.RibbonBar4.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'AllUAButtonItem10
        '
        Me.AllUAButtonItem10.Name = "AllUAButtonItem10"
        Me.AllUAButtonItem10.SubItemsExpandWidth = 14
        Me.AllUAButtonItem10.Text = "     View All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "User Activities" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      Today"
        '
        'FinanceRibbonPanel
        '
        Me.FinanceRibbonPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.FinanceRibbonPanel.Controls.Add(Me.RibbonBar15)
        Me.FinanceRibbonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FinanceRibbonPanel.Location = New System.Drawing.Point(0, 56)
        Me.FinanceRibbonPanel.Name = "FinanceRibbonPanel"
        Me.FinanceRibbonPanel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.FinanceRibbonPanel.Size = New System.Drawing.Size(881, 104)
        '
        '
        '
        Me.FinanceRibbonPanel.Style.Class = ""
        Me.FinanceRibbonPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.FinanceRibbonPanel.StyleMouseDown.Class = ""
        Me.FinanceRibbonPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.FinanceRibbonPanel.StyleMouseOver.Class = ""
        Me.FinanceRibbonPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FinanceRibbonPanel.TabIndex = 8
        Me.FinanceRibbonPanel.Visible = False
        '
        'RibbonBar15
        '
        Me.RibbonBar15.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar15.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar15.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar15.BackgroundStyle.Class = ""
        Me.RibbonBar15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar15.ContainerControlProcessDialogKey = True
        Me.RibbonBar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar15.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar15.Name = "RibbonBar15"
        Me.RibbonBar15.Size = New System.Drawing.Size(100, 101)
        Me.RibbonBar15.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar15.TabIndex = 0
        Me.RibbonBar15.Text = "RibbonBar15"
        '
        '
        '
        Me.RibbonBar15.TitleStyle.Class = ""
        Me.RibbonBar15.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar15.TitleStyleMouseOver.Class = ""
        Me.RibbonBar15.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.InventoryRibbonPanel
        Me.RibbonTabItem1.Text = "Shop Inventory"
        '
        'CustomersRibbonTabItem
        '
        Me.CustomersRibbonTabItem.Name = "CustomersRibbonTabItem"
        Me.CustomersRibbonTabItem.Panel = Me.CustomersRibbonPanel
        Me.CustomersRibbonTabItem.Text = "Customers"
        '
        'InOutFlowRibbonTabItem3
        '
        Me.InOutFlowRibbonTabItem3.Name = "InOutFlowRibbonTabItem3"
        Me.InOutFlowRibbonTabItem3.Panel = Me.IORibbonPanel
        Me.InOutFlowRibbonTabItem3.Text = "Inflow / Outflow"
        '
        'ReportsRibbonTabItem
        '
        Me.ReportsRibbonTabItem.Name = "ReportsRibbonTabItem"
        Me.ReportsRibbonTabItem.Panel = Me.ReportsRibbonPanel
        Me.ReportsRibbonTabItem.Text = "Reports"
        '
        'AdvRibbonTabItem
        '
        Me.AdvRibbonTabItem.Checked = True
        Me.AdvRibbonTabItem.Name = "AdvRibbonTabItem"
        Me.AdvRibbonTabItem.Panel = Me.RibbonPanel6
        Me.AdvRibbonTabItem.Text = "Advanced"
        '
        'UsersRibbonTabItem
        '
        Me.UsersRibbonTabItem.Name = "UsersRibbonTabItem"
        Me.UsersRibbonTabItem.Panel = Me.UsersRibbonPanel
        Me.UsersRibbonTabItem.Text = "User Statistics"
        '
        'FinanceRibbonTabItem
        '
        Me.FinanceRibbonTabItem.Name = "FinanceRibbonTabItem"
        Me.FinanceRibbonTabItem.Panel = Me.FinanceRibbonPanel
        Me.FinanceRibbonTabItem.Text = "Finance"
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.AutoExpandOnClick = True
        Me.Office2007StartButton1.CanCustomize = False
        Me.Office2007StartButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton1.Image = My.Resources.Resources.RX_logo
        Me.Office2007StartButton1.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Office2007StartButton1.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.Office2007StartButton1.ImagePaddingHorizontal = 2
        Me.Office2007StartButton1.ImagePaddingVertical = 2
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.ShowSubItems = False
        Me.Office2007StartButton1.Text = "&File"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Viewings / Reports"
        '
        'OptionsButtonItem
        '
        Me.OptionsButtonItem.Name = "OptionsButtonItem"
        Me.OptionsButtonItem.Text = "View Options Bar"
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Last Month"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "This Month"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "ChooseMonth"
        '
        'LMInComboItem
        '
        Me.LMInComboItem.Text = "Last Month"
        '
        'TMInComboItem
        '
        Me.TMInComboItem.Text = "This Month"
        '
        'CMInComboItem
        '
        Me.CMInComboItem.Text = "ChooseMonth"
        '
        'YDInComboItem
        '
        Me.YDInComboItem.Text = "Yesterday"
        '
        'TDInComboItem
        '
        Me.TDInComboItem.Text = "Today"
        '
        'CDInComboItem
        '
        Me.CDInComboItem.Text = "Choose Day"
        '
        'LYOutComboItem
        '
        Me.LYOutComboItem.Text = "Last Year"
        '
        'TYOutComboItem
        '
        Me.TYOutComboItem.Text = "This Year"
        '
        'CYOutComboItem
        '
        Me.CYOutComboItem.Text = "Choose Year"
        '
        'LMOutComboItem
        '
        Me.LMOutComboItem.Text = "Last Month"
        '
        'TMOutComboItem
        '
        Me.TMOutComboItem.Text = "This Month"
        '
        'CMComboItem
        '
        Me.CMComboItem.Text = "Choose Month"
        '
        'MSOutComboItem
        '
        Me.MSOutComboItem.Text = "Month Span"
        '
        'YDOutComboItem
        '
        Me.YDOutComboItem.Text = "Yesterday"
        '
        'LYComboItem
        '
        Me.LYComboItem.Text = "Last Year"
        '
        'TYComboItem
        '
        Me.TYComboItem.Text = "This Year"
        '
        'CYComboItem
        '
        Me.CYComboItem.Text = "Choose Year"
        '
        'lastMonthStockButtonItem
        '
        Me.lastMonthStockButtonItem.FixedSize = New System.Drawing.Size(70, 50)
        Me.lastMonthStockButtonItem.Image = My.Resources.Resources.inventory
        Me.lastMonthStockButtonItem.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.lastMonthStockButtonItem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.lastMonthStockButtonItem.ImagePaddingHorizontal = 0
        Me.lastMonthStockButtonItem.ImagePaddingVertical = 0
        Me.lastMonthStockButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.lastMonthStockButtonItem.Name = "lastMonthStockButtonItem"
        Me.lastMonthStockButtonItem.SubItemsExpandWidth = 14
        Me.lastMonthStockButtonItem.Text = "Get All Stock"
        '
        'ViewStockButtonItem
        '
        Me.ViewStockButtonItem.Name = "ViewStockButtonItem"
        Me.ViewStockButtonItem.SubItemsExpandWidth = 14
        Me.ViewStockButtonItem.Text = "ButtonItem6"
        '
        'AllCustButtonItem
        '
        Me.AllCustButtonItem.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.AllCustButtonItem.Name = "AllCustButtonItem"
        Me.AllCustButtonItem.SubItemsExpandWidth = 14
        Me.AllCustButtonItem.Text = "View All"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'SalesButtonItem
        '
        Me.SalesButtonItem.Name = "SalesButtonItem"
        Me.SalesButtonItem.SubItemsExpandWidth = 14
        Me.SalesButtonItem.Text = " All Sales"
        '
        'YDaySalesButtonItem
        '
        Me.YDaySalesButtonItem.Name = "YDaySalesButtonItem"
        Me.YDaySalesButtonItem.SubItemsExpandWidth = 14
        Me.YDaySalesButtonItem.Text = "Yesterday"
        '
        'CheckSalesButtonItem
        '
        Me.CheckSalesButtonItem.Image = My.Resources.Resources.Calender
        Me.CheckSalesButtonItem.ImageFixedSize = New System.Drawing.Size(130, 55)
        Me.CheckSalesButtonItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CheckSalesButtonItem.Name = "CheckSalesButtonItem"
        Me.CheckSalesButtonItem.SubItemsExpandWidth = 14
        Me.CheckSalesButtonItem.Text = "Click Here to Check"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = ""
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.Name = "ItemContainer2"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = ""
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.Name = "ItemContainer3"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.LabelItem3, Me.LabelItem4, Me.LabelItem5, Me.LabelItem6, Me.LabelItem7, Me.LabelItem8, Me.ToolStripProgressBar})
        Me.Bar1.Location = New System.Drawing.Point(5, 721)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(871, 19)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 21
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "LabelItem1"
        '
        'LabelItem3
        '
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Text = "LabelItem1"
        '
        'LabelItem4
        '
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "                    "
        '
        'LabelItem5
        '
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.Text = "                    "
        '
        'LabelItem6
        '
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.Text = "                    "
        '
        'LabelItem7
        '
        Me.LabelItem7.Name = "LabelItem7"
        Me.LabelItem7.Text = "                    "
        '
        'LabelItem8
        '
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.Text = "                    "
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
        'AllEventsButtonItem
        '
        Me.AllEventsButtonItem.Name = "AllEventsButtonItem"
        Me.AllEventsButtonItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem6, Me.ButtonItem8, Me.INEventsButtonItem})
        Me.AllEventsButtonItem.SubItemsExpandWidth = 14
        Me.AllEventsButtonItem.Text = "Show All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  User" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Activities"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItemsExpandWidth = 14
        Me.ButtonItem6.Text = "  Show All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Point Of Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Activities"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.SubItemsExpandWidth = 14
        Me.ButtonItem8.Text = "Show All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Outflow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Events"
        '
        'INEventsButtonItem
        '
        Me.INEventsButtonItem.Name = "INEventsButtonItem"
        Me.INEventsButtonItem.SubItemsExpandWidth = 14
        Me.INEventsButtonItem.Text = "Show All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Inflow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Events"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.SubItemsExpandWidth = 14
        Me.ButtonItem9.Text = "Show All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  User" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Activities" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & _
            "Today"
        '
        'Views
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 742)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.ViewingsPanel)
        Me.Controls.Add(Me.ReportsPanelEx)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ViewingsBar)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Controls.Add(Me.InventoryRibbonControl)
        Me.Name = "Views"
        Me.Text = "Views"
        Me.ViewingsPanel.ResumeLayout(False)
        CType(Me.ViewAllDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ReportsPanelEx.ResumeLayout(False)
        CType(Me.ViewingsBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InventoryRibbonControl.ResumeLayout(False)
        Me.InventoryRibbonControl.PerformLayout()
        Me.RibbonPanel6.ResumeLayout(False)
        Me.RibbonBar14.ResumeLayout(False)
        Me.RibbonBar14.PerformLayout()
        Me.ReportsRibbonPanel.ResumeLayout(False)
        Me.InventoryRibbonPanel.ResumeLayout(False)
        Me.CustomersRibbonPanel.ResumeLayout(False)
        Me.IORibbonPanel.ResumeLayout(False)
        Me.UsersRibbonPanel.ResumeLayout(False)
        Me.FinanceRibbonPanel.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
