<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetPrice
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SetPanelEx = New DevComponents.DotNetBar.PanelEx
        Me.ClearButtonX = New DevComponents.DotNetBar.ButtonX
        Me.NewWsPriceTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.OldWPriceTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label3 = New System.Windows.Forms.Label
        Me.NewrtlPriceTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ItemNameComboBox = New System.Windows.Forms.ComboBox
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ResetButtonX = New DevComponents.DotNetBar.ButtonX
        Me.oldRPriceTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ViewPanelEx = New DevComponents.DotNetBar.PanelEx
        Me.ViewResetDataGridViewX = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.SNCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemCodeCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemNameCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormerPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ResetPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OldWsPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewWholeSalePriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetPanelEx.SuspendLayout()
        Me.ViewPanelEx.SuspendLayout()
        CType(Me.ViewResetDataGridViewX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SetPanelEx
        '
        Me.SetPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.SetPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SetPanelEx.Controls.Add(Me.ClearButtonX)
        Me.SetPanelEx.Controls.Add(Me.NewWsPriceTextBoxX)
        Me.SetPanelEx.Controls.Add(Me.Label5)
        Me.SetPanelEx.Controls.Add(Me.Label4)
        Me.SetPanelEx.Controls.Add(Me.OldWPriceTextBoxX)
        Me.SetPanelEx.Controls.Add(Me.Label3)
        Me.SetPanelEx.Controls.Add(Me.NewrtlPriceTextBoxX)
        Me.SetPanelEx.Controls.Add(Me.Label2)
        Me.SetPanelEx.Controls.Add(Me.Label1)
        Me.SetPanelEx.Controls.Add(Me.ItemNameComboBox)
        Me.SetPanelEx.Controls.Add(Me.LabelX2)
        Me.SetPanelEx.Controls.Add(Me.ResetButtonX)
        Me.SetPanelEx.Controls.Add(Me.oldRPriceTextBoxX)
        Me.SetPanelEx.Dock = System.Windows.Forms.DockStyle.Top
        Me.SetPanelEx.Location = New System.Drawing.Point(0, 0)
        Me.SetPanelEx.Name = "SetPanelEx"
        Me.SetPanelEx.Size = New System.Drawing.Size(486, 142)
        Me.SetPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SetPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SetPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SetPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SetPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SetPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SetPanelEx.Style.GradientAngle = 90
        Me.SetPanelEx.TabIndex = 0
        '
        'ClearButtonX
        '
        Me.ClearButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ClearButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ClearButtonX.Location = New System.Drawing.Point(401, 68)
        Me.ClearButtonX.Name = "ClearButtonX"
        Me.ClearButtonX.Size = New System.Drawing.Size(75, 23)
        Me.ClearButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ClearButtonX.TabIndex = 13
        Me.ClearButtonX.Text = "Clear List!"
        '
        'NewWsPriceTextBoxX
        '
        Me.NewWsPriceTextBoxX.Border.Class = "TextBoxBorder"
        Me.NewWsPriceTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NewWsPriceTextBoxX.Location = New System.Drawing.Point(226, 103)
        Me.NewWsPriceTextBoxX.Name = "NewWsPriceTextBoxX"
        Me.NewWsPriceTextBoxX.Size = New System.Drawing.Size(75, 20)
        Me.NewWsPriceTextBoxX.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(167, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 36)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Reset WS Price:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 31)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Current WS Price:"
        '
        'OldWPriceTextBoxX
        '
        Me.OldWPriceTextBoxX.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OldWPriceTextBoxX.Border.Class = "TextBoxBorder"
        Me.OldWPriceTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OldWPriceTextBoxX.ForeColor = System.Drawing.SystemColors.Window
        Me.OldWPriceTextBoxX.Location = New System.Drawing.Point(86, 108)
        Me.OldWPriceTextBoxX.Name = "OldWPriceTextBoxX"
        Me.OldWPriceTextBoxX.ReadOnly = True
        Me.OldWPriceTextBoxX.Size = New System.Drawing.Size(75, 20)
        Me.OldWPriceTextBoxX.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(167, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 30)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Reset Rtl Price:"
        '
        'NewrtlPriceTextBoxX
        '
        Me.NewrtlPriceTextBoxX.Border.Class = "TextBoxBorder"
        Me.NewrtlPriceTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NewrtlPriceTextBoxX.Location = New System.Drawing.Point(226, 73)
        Me.NewrtlPriceTextBoxX.Name = "NewrtlPriceTextBoxX"
        Me.NewrtlPriceTextBoxX.Size = New System.Drawing.Size(75, 20)
        Me.NewrtlPriceTextBoxX.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Item Name"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 35)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Current Rtl Price:"
        '
        'ItemNameComboBox
        '
        Me.ItemNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ItemNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ItemNameComboBox.FormattingEnabled = True
        Me.ItemNameComboBox.Location = New System.Drawing.Point(86, 44)
        Me.ItemNameComboBox.Name = "ItemNameComboBox"
        Me.ItemNameComboBox.Size = New System.Drawing.Size(215, 21)
        Me.ItemNameComboBox.TabIndex = 0
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(486, 23)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "Reset To New Price of Item"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ResetButtonX
        '
        Me.ResetButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ResetButtonX.Location = New System.Drawing.Point(316, 69)
        Me.ResetButtonX.Name = "ResetButtonX"
        Me.ResetButtonX.Size = New System.Drawing.Size(75, 23)
        Me.ResetButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ResetButtonX.TabIndex = 5
        Me.ResetButtonX.Text = "Reset!"
        '
        'oldRPriceTextBoxX
        '
        Me.oldRPriceTextBoxX.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oldRPriceTextBoxX.Border.Class = "TextBoxBorder"
        Me.oldRPriceTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.oldRPriceTextBoxX.ForeColor = System.Drawing.SystemColors.Window
        Me.oldRPriceTextBoxX.Location = New System.Drawing.Point(86, 73)
        Me.oldRPriceTextBoxX.Name = "oldRPriceTextBoxX"
        Me.oldRPriceTextBoxX.ReadOnly = True
        Me.oldRPriceTextBoxX.Size = New System.Drawing.Size(75, 20)
        Me.oldRPriceTextBoxX.TabIndex = 1
        '
        'ViewPanelEx
        '
        Me.ViewPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.ViewPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ViewPanelEx.Controls.Add(Me.ViewResetDataGridViewX)
        Me.ViewPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewPanelEx.Location = New System.Drawing.Point(0, 142)
        Me.ViewPanelEx.Name = "ViewPanelEx"
        Me.ViewPanelEx.Size = New System.Drawing.Size(486, 211)
        Me.ViewPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ViewPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ViewPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ViewPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ViewPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ViewPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ViewPanelEx.Style.GradientAngle = 90
        Me.ViewPanelEx.TabIndex = 1
        '
        'ViewResetDataGridViewX
        '
        Me.ViewResetDataGridViewX.AllowUserToAddRows = False
        Me.ViewResetDataGridViewX.AllowUserToDeleteRows = False
        Me.ViewResetDataGridViewX.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ViewResetDataGridViewX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ViewResetDataGridViewX.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNCol, Me.ItemCodeCol, Me.ItemNameCol, Me.FormerPriceCol, Me.ResetPriceCol, Me.OldWsPriceCol, Me.NewWholeSalePriceCol})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ViewResetDataGridViewX.DefaultCellStyle = DataGridViewCellStyle1
        Me.ViewResetDataGridViewX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewResetDataGridViewX.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ViewResetDataGridViewX.Location = New System.Drawing.Point(0, 0)
        Me.ViewResetDataGridViewX.Name = "ViewResetDataGridViewX"
        Me.ViewResetDataGridViewX.ReadOnly = True
        Me.ViewResetDataGridViewX.Size = New System.Drawing.Size(486, 211)
        Me.ViewResetDataGridViewX.TabIndex = 0
        '
        'SNCol
        '
        Me.SNCol.HeaderText = "SN"
        Me.SNCol.Name = "SNCol"
        Me.SNCol.ReadOnly = True
        Me.SNCol.Width = 30
        '
        'ItemCodeCol
        '
        Me.ItemCodeCol.HeaderText = "Item Code"
        Me.ItemCodeCol.Name = "ItemCodeCol"
        Me.ItemCodeCol.ReadOnly = True
        Me.ItemCodeCol.Width = 80
        '
        'ItemNameCol
        '
        Me.ItemNameCol.HeaderText = "Item Name"
        Me.ItemNameCol.Name = "ItemNameCol"
        Me.ItemNameCol.ReadOnly = True
        Me.ItemNameCol.Width = 160
        '
        'FormerPriceCol
        '
        Me.FormerPriceCol.HeaderText = "Former Price"
        Me.FormerPriceCol.Name = "FormerPriceCol"
        Me.FormerPriceCol.ReadOnly = True
        Me.FormerPriceCol.Width = 85
        '
        'ResetPriceCol
        '
        Me.ResetPriceCol.HeaderText = "Reset Price"
        Me.ResetPriceCol.Name = "ResetPriceCol"
        Me.ResetPriceCol.ReadOnly = True
        Me.ResetPriceCol.Width = 85
        '
        'OldWsPriceCol
        '
        Me.OldWsPriceCol.HeaderText = "Old WholeSalePrice"
        Me.OldWsPriceCol.Name = "OldWsPriceCol"
        Me.OldWsPriceCol.ReadOnly = True
        '
        'NewWholeSalePriceCol
        '
        Me.NewWholeSalePriceCol.HeaderText = "NewWholeSalePrice"
        Me.NewWholeSalePriceCol.Name = "NewWholeSalePriceCol"
        Me.NewWholeSalePriceCol.ReadOnly = True
        '
        'ResetPrice
        '
        Me.AcceptButton = Me.ResetButtonX
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 353)
        Me.Controls.Add(Me.ViewPanelEx)
        Me.Controls.Add(Me.SetPanelEx)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ResetPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reset Item Price"
        Me.SetPanelEx.ResumeLayout(False)
        Me.ViewPanelEx.ResumeLayout(False)
        CType(Me.ViewResetDataGridViewX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SetPanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ResetButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents oldRPriceTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ViewPanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ViewResetDataGridViewX As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ItemNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NewrtlPriceTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SNCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCodeCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormerPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResetPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OldWPriceTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NewWsPriceTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents OldWsPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewWholeSalePriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClearButtonX As DevComponents.DotNetBar.ButtonX
End Class
