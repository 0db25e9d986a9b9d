<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Transfer
    Inherits TalnoDor.BgForm1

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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TransferDataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FSValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FD1SValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CD1value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.NumberComboBox = New System.Windows.Forms.ComboBox()
        Me.TransferButton = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1.SuspendLayout()
        CType(Me.TransferDataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TransferDataGridViewX1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 105)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(518, 209)
        Me.Panel1.TabIndex = 5
        '
        'TransferDataGridViewX1
        '
        Me.TransferDataGridViewX1.AllowUserToAddRows = False
        Me.TransferDataGridViewX1.AllowUserToDeleteRows = False
        Me.TransferDataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TransferDataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemName, Me.FSValue, Me.FD1SValue, Me.CSValue, Me.CD1value})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TransferDataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.TransferDataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransferDataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.TransferDataGridViewX1.Location = New System.Drawing.Point(0, 0)
        Me.TransferDataGridViewX1.Name = "TransferDataGridViewX1"
        Me.TransferDataGridViewX1.ReadOnly = True
        Me.TransferDataGridViewX1.Size = New System.Drawing.Size(518, 209)
        Me.TransferDataGridViewX1.TabIndex = 0
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "ITEM NAME"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        '
        'FSValue
        '
        Me.FSValue.HeaderText = "FORMER STORE VALUE"
        Me.FSValue.Name = "FSValue"
        Me.FSValue.ReadOnly = True
        '
        'FD1SValue
        '
        Me.FD1SValue.HeaderText = "Dispensory Stock Qty"
        Me.FD1SValue.Name = "FD1SValue"
        Me.FD1SValue.ReadOnly = True
        '
        'CSValue
        '
        Me.CSValue.HeaderText = "Current Store Value"
        Me.CSValue.Name = "CSValue"
        Me.CSValue.ReadOnly = True
        '
        'CD1value
        '
        Me.CD1value.HeaderText = "Dispensory Stock Quantity"
        Me.CD1value.Name = "CD1value"
        Me.CD1value.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.ButtonX1)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.LabelX5)
        Me.Panel2.Controls.Add(Me.LabelX4)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.NumberComboBox)
        Me.Panel2.Controls.Add(Me.TransferButton)
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.NameComboBox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(518, 105)
        Me.Panel2.TabIndex = 6
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Department 1(Dispensory)"})
        Me.ComboBox2.Location = New System.Drawing.Point(340, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(83, 21)
        Me.ComboBox2.TabIndex = 18
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(311, 60)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(42, 21)
        Me.LabelX5.TabIndex = 17
        Me.LabelX5.Text = "To"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(12, 15)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(71, 21)
        Me.LabelX4.TabIndex = 16
        Me.LabelX4.Text = "Item Name"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Store"})
        Me.ComboBox1.Location = New System.Drawing.Point(222, 61)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(83, 21)
        Me.ComboBox1.TabIndex = 15
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(183, 62)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(42, 21)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Text = "From "
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(151, 62)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(42, 21)
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "Items"
        '
        'NumberComboBox
        '
        Me.NumberComboBox.FormattingEnabled = True
        Me.NumberComboBox.Items.AddRange(New Object() {"From Store to Department 1(Dispensory)"})
        Me.NumberComboBox.Location = New System.Drawing.Point(72, 62)
        Me.NumberComboBox.Name = "NumberComboBox"
        Me.NumberComboBox.Size = New System.Drawing.Size(73, 21)
        Me.NumberComboBox.TabIndex = 11
        '
        'TransferButton
        '
        Me.TransferButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.TransferButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.TransferButton.Location = New System.Drawing.Point(435, 14)
        Me.TransferButton.Name = "TransferButton"
        Me.TransferButton.Size = New System.Drawing.Size(71, 25)
        Me.TransferButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.TransferButton.TabIndex = 2
        Me.TransferButton.Text = "Transfer"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(12, 61)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 21)
        Me.LabelX3.TabIndex = 10
        Me.LabelX3.Text = "Transfer"
        '
        'NameComboBox
        '
        Me.NameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.NameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NameComboBox.DisplayMember = "Code"
        Me.NameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(102, 15)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(203, 24)
        Me.NameComboBox.TabIndex = 0
        Me.NameComboBox.ValueMember = "Code"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(435, 60)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(71, 25)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX1.TabIndex = 7
        Me.ButtonX1.Text = "Transfer"
        '
        'Transfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 314)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "Transfer"
        Me.Text = "Transfer"
        Me.Panel1.ResumeLayout(False)
        CType(Me.TransferDataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NumberComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TransferButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TransferDataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FSValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FD1SValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CSValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CD1value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
