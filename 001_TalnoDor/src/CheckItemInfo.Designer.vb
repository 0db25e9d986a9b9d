<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckItemInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckItemInfo))
        Me.NameComboBox = New System.Windows.Forms.ComboBox
        Me.QuickInfDataGridView = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.SearchModeComboBox = New System.Windows.Forms.ComboBox
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.ClearButtonX = New DevComponents.DotNetBar.ButtonX
        Me.NameTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SearchButton = New DevComponents.DotNetBar.ButtonX
        Me.ViewItemActivityHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.QuickInfDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'NameComboBox
        '
        Me.NameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.NameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NameComboBox.DisplayMember = "Code"
        Me.NameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(155, 39)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(186, 24)
        Me.NameComboBox.TabIndex = 0
        Me.NameComboBox.ValueMember = "Code"
        '
        'QuickInfDataGridView
        '
        Me.QuickInfDataGridView.AllowUserToAddRows = False
        Me.QuickInfDataGridView.AllowUserToDeleteRows = False
        Me.QuickInfDataGridView.AllowUserToOrderColumns = True
        Me.QuickInfDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.QuickInfDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.QuickInfDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.QuickInfDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.QuickInfDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuickInfDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.QuickInfDataGridView.Name = "QuickInfDataGridView"
        Me.QuickInfDataGridView.Size = New System.Drawing.Size(542, 219)
        Me.QuickInfDataGridView.TabIndex = 2
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem, Me.ViewItemActivityHistoryToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 70)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.QuickInfDataGridView)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 219)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.SearchModeComboBox)
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.ClearButtonX)
        Me.Panel2.Controls.Add(Me.NameTextBoxX)
        Me.Panel2.Controls.Add(Me.SearchButton)
        Me.Panel2.Controls.Add(Me.NameComboBox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(542, 91)
        Me.Panel2.TabIndex = 5
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(17, 39)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(132, 21)
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "Type In or Choose  Here"
        '
        'SearchModeComboBox
        '
        Me.SearchModeComboBox.FormattingEnabled = True
        Me.SearchModeComboBox.Items.AddRange(New Object() {"Brand Name", "Generic Name", "Clinical/Pharmacological Name", "General Use", "Pharmacology", "Enter Brand Name", "Item Code"})
        Me.SearchModeComboBox.Location = New System.Drawing.Point(155, 15)
        Me.SearchModeComboBox.Name = "SearchModeComboBox"
        Me.SearchModeComboBox.Size = New System.Drawing.Size(186, 21)
        Me.SearchModeComboBox.TabIndex = 11
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(17, 11)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(132, 21)
        Me.LabelX3.TabIndex = 10
        Me.LabelX3.Text = "Choose Search Mode"
        '
        'ClearButtonX
        '
        Me.ClearButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ClearButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ClearButtonX.Location = New System.Drawing.Point(456, 11)
        Me.ClearButtonX.Name = "ClearButtonX"
        Me.ClearButtonX.Size = New System.Drawing.Size(77, 51)
        Me.ClearButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ClearButtonX.TabIndex = 8
        Me.ClearButtonX.Text = "Clear Table"
        '
        'NameTextBoxX
        '
        Me.NameTextBoxX.Border.Class = "TextBoxBorder"
        Me.NameTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NameTextBoxX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTextBoxX.Location = New System.Drawing.Point(156, 40)
        Me.NameTextBoxX.Name = "NameTextBoxX"
        Me.NameTextBoxX.Size = New System.Drawing.Size(186, 23)
        Me.NameTextBoxX.TabIndex = 3
        Me.NameTextBoxX.Visible = False
        '
        'SearchButton
        '
        Me.SearchButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SearchButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SearchButton.Location = New System.Drawing.Point(373, 11)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(77, 51)
        Me.SearchButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SearchButton.TabIndex = 2
        Me.SearchButton.Text = "Search in Database"
        '
        'ViewItemActivityHistoryToolStripMenuItem
        '
        Me.ViewItemActivityHistoryToolStripMenuItem.Name = "ViewItemActivityHistoryToolStripMenuItem"
        Me.ViewItemActivityHistoryToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ViewItemActivityHistoryToolStripMenuItem.Text = "View Item Activity History"
        '
        'CheckItemInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(542, 310)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(558, 348)
        Me.Name = "CheckItemInfo"
        Me.Text = "Search and Check Info"
        CType(Me.QuickInfDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents QuickInfDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NameTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ClearButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SearchModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ViewItemActivityHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
