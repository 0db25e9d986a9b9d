<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetStockQuantity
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
         Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
         Me.SetPanelEx = New DevComponents.DotNetBar.PanelEx()
         Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
         Me.Label5 = New System.Windows.Forms.Label()
         Me.Label3 = New System.Windows.Forms.Label()
         Me.ResetTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX()
         Me.Label2 = New System.Windows.Forms.Label()
         Me.Label1 = New System.Windows.Forms.Label()
         Me.ItemNameComboBox = New System.Windows.Forms.ComboBox()
         Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
         Me.ResetButtonX = New DevComponents.DotNetBar.ButtonX()
         Me.CurrentStockTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX()
         Me.ViewPanelEx = New DevComponents.DotNetBar.PanelEx()
         Me.ViewResetDataGridViewX = New DevComponents.DotNetBar.Controls.DataGridViewX()
         Me.SNCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
         Me.ItemCodeCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
         Me.ItemNameCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
         Me.FormerStockCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
         Me.ResetStockCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
         Me.SetPanelEx.SuspendLayout()
         Me.ViewPanelEx.SuspendLayout()
         CType(Me.ViewResetDataGridViewX, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.SuspendLayout()
         '
         'SetPanelEx
         '
         Me.SetPanelEx.CanvasColor = System.Drawing.SystemColors.Control
         Me.SetPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
         Me.SetPanelEx.Controls.Add(Me.ButtonX1)
         Me.SetPanelEx.Controls.Add(Me.Label5)
         Me.SetPanelEx.Controls.Add(Me.Label3)
         Me.SetPanelEx.Controls.Add(Me.ResetTextBoxX)
         Me.SetPanelEx.Controls.Add(Me.Label2)
         Me.SetPanelEx.Controls.Add(Me.Label1)
         Me.SetPanelEx.Controls.Add(Me.ItemNameComboBox)
         Me.SetPanelEx.Controls.Add(Me.LabelX2)
         Me.SetPanelEx.Controls.Add(Me.ResetButtonX)
         Me.SetPanelEx.Controls.Add(Me.CurrentStockTextBoxX)
         Me.SetPanelEx.Dock = System.Windows.Forms.DockStyle.Top
         Me.SetPanelEx.Location = New System.Drawing.Point(0, 0)
         Me.SetPanelEx.Name = "SetPanelEx"
         Me.SetPanelEx.Size = New System.Drawing.Size(486, 138)
         Me.SetPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
         Me.SetPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
         Me.SetPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
         Me.SetPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
         Me.SetPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
         Me.SetPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
         Me.SetPanelEx.Style.GradientAngle = 90
         Me.SetPanelEx.TabIndex = 0
         '
         'ButtonX1
         '
         Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
         Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
         Me.ButtonX1.Location = New System.Drawing.Point(399, 70)
         Me.ButtonX1.Name = "ButtonX1"
         Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
         Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
         Me.ButtonX1.TabIndex = 11
         Me.ButtonX1.Text = "Clear!"
         '
         'Label5
         '
         Me.Label5.Font = New System.Drawing.Font("Modern No. 20", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.Label5.Location = New System.Drawing.Point(18, 103)
         Me.Label5.Name = "Label5"
         Me.Label5.Size = New System.Drawing.Size(283, 30)
         Me.Label5.TabIndex = 10
         Me.Label5.Text = "To reset Stock Limit Please Edit Item....."
         '
         'Label3
         '
         Me.Label3.Location = New System.Drawing.Point(167, 73)
         Me.Label3.Name = "Label3"
         Me.Label3.Size = New System.Drawing.Size(53, 30)
         Me.Label3.TabIndex = 8
         Me.Label3.Text = "Reset Stock:"
         '
         'ResetTextBoxX
         '
         Me.ResetTextBoxX.Border.Class = "TextBoxBorder"
         Me.ResetTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
         Me.ResetTextBoxX.Location = New System.Drawing.Point(226, 73)
         Me.ResetTextBoxX.Name = "ResetTextBoxX"
         Me.ResetTextBoxX.Size = New System.Drawing.Size(75, 20)
         Me.ResetTextBoxX.TabIndex = 2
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
         Me.Label1.Size = New System.Drawing.Size(53, 30)
         Me.Label1.TabIndex = 5
         Me.Label1.Text = "Current Stock:"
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
         Me.LabelX2.Text = "Reset Current Number Of Items In Stock"
         Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
         '
         'ResetButtonX
         '
         Me.ResetButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
         Me.ResetButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
         Me.ResetButtonX.Location = New System.Drawing.Point(307, 70)
         Me.ResetButtonX.Name = "ResetButtonX"
         Me.ResetButtonX.Size = New System.Drawing.Size(75, 23)
         Me.ResetButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
         Me.ResetButtonX.TabIndex = 3
         Me.ResetButtonX.Text = "Reset!"
         '
         'CurrentStockTextBoxX
         '
         Me.CurrentStockTextBoxX.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
         Me.CurrentStockTextBoxX.Border.Class = "TextBoxBorder"
         Me.CurrentStockTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
         Me.CurrentStockTextBoxX.ForeColor = System.Drawing.SystemColors.Window
         Me.CurrentStockTextBoxX.Location = New System.Drawing.Point(86, 73)
         Me.CurrentStockTextBoxX.Name = "CurrentStockTextBoxX"
         Me.CurrentStockTextBoxX.ReadOnly = True
         Me.CurrentStockTextBoxX.Size = New System.Drawing.Size(75, 20)
         Me.CurrentStockTextBoxX.TabIndex = 1
         '
         'ViewPanelEx
         '
         Me.ViewPanelEx.CanvasColor = System.Drawing.SystemColors.Control
         Me.ViewPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
         Me.ViewPanelEx.Controls.Add(Me.ViewResetDataGridViewX)
         Me.ViewPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
         Me.ViewPanelEx.Location = New System.Drawing.Point(0, 138)
         Me.ViewPanelEx.Name = "ViewPanelEx"
         Me.ViewPanelEx.Size = New System.Drawing.Size(486, 215)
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
         Me.ViewResetDataGridViewX.AllowUserToOrderColumns = True
         Me.ViewResetDataGridViewX.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
         Me.ViewResetDataGridViewX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
         Me.ViewResetDataGridViewX.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNCol, Me.ItemCodeCol, Me.ItemNameCol, Me.FormerStockCol, Me.ResetStockCol})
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
         Me.ViewResetDataGridViewX.Size = New System.Drawing.Size(486, 215)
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
         'FormerStockCol
         '
         Me.FormerStockCol.HeaderText = "Former Stock"
         Me.FormerStockCol.Name = "FormerStockCol"
         Me.FormerStockCol.ReadOnly = True
         Me.FormerStockCol.Width = 85
         '
         'ResetStockCol
         '
         Me.ResetStockCol.HeaderText = "Reset Stock"
         Me.ResetStockCol.Name = "ResetStockCol"
         Me.ResetStockCol.ReadOnly = True
         Me.ResetStockCol.Width = 85
         '
         'ResetStockQuantity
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
         Me.Name = "ResetStockQuantity"
         Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
         Me.Text = "Reset Stock Quantity"
         Me.SetPanelEx.ResumeLayout(False)
         Me.ViewPanelEx.ResumeLayout(False)
         CType(Me.ViewResetDataGridViewX, System.ComponentModel.ISupportInitialize).EndInit()
         Me.ResumeLayout(False)

     End Sub
     Friend WithEvents SetPanelEx As DevComponents.DotNetBar.PanelEx
     Friend WithEvents ResetButtonX As DevComponents.DotNetBar.ButtonX
     Friend WithEvents CurrentStockTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ViewPanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ViewResetDataGridViewX As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SNCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCodeCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormerStockCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResetStockCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
     Friend WithEvents ResetTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
     Friend WithEvents Label2 As System.Windows.Forms.Label
     Friend WithEvents Label1 As System.Windows.Forms.Label
     Friend WithEvents Label5 As System.Windows.Forms.Label
     Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
