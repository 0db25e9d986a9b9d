<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inflow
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
        Dim Label5 As DevComponents.DotNetBar.LabelX
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Label6 As DevComponents.DotNetBar.LabelX
        Dim Label7 As DevComponents.DotNetBar.LabelX
        Dim Label4 As DevComponents.DotNetBar.LabelX
        Dim Label3 As DevComponents.DotNetBar.LabelX
        Dim Label2 As DevComponents.DotNetBar.LabelX
        Dim Label1 As DevComponents.DotNetBar.LabelX
        Dim ItemNameLabel As DevComponents.DotNetBar.LabelX
        Dim DateLabel As DevComponents.DotNetBar.LabelX
        Dim AmountBoughtLabel As DevComponents.DotNetBar.LabelX
        Dim Label8 As DevComponents.DotNetBar.LabelX
        Dim Label9 As DevComponents.DotNetBar.LabelX
        Dim Label10 As DevComponents.DotNetBar.LabelX
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inflow))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.EnterButton = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.NewVendorButton = New System.Windows.Forms.Button()
        Me.DateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.WhoBoughtComboBox = New System.Windows.Forms.ComboBox()
        Me.VendorComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BatchNoTextBox = New System.Windows.Forms.TextBox()
        Me.ExpDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ManDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.WSalePriceTextBox = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.NewUnitPriceTextBox = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PInTextBox = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UnitPriceTextBox = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TotalCostTextBox = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AmountPurchasedTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ItmNameComboBox = New System.Windows.Forms.ComboBox()
        Me.NewItemButton = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.IncomingDataGridViewX = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ItemCodeCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountIncomingCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitCostPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewUnitPriceCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WhSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendorCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManDateCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDateCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatePurchasedCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InflowPanelEx = New DevComponents.DotNetBar.PanelEx()
        Label5 = New DevComponents.DotNetBar.LabelX()
        Label6 = New DevComponents.DotNetBar.LabelX()
        Label7 = New DevComponents.DotNetBar.LabelX()
        Label4 = New DevComponents.DotNetBar.LabelX()
        Label3 = New DevComponents.DotNetBar.LabelX()
        Label2 = New DevComponents.DotNetBar.LabelX()
        Label1 = New DevComponents.DotNetBar.LabelX()
        ItemNameLabel = New DevComponents.DotNetBar.LabelX()
        DateLabel = New DevComponents.DotNetBar.LabelX()
        AmountBoughtLabel = New DevComponents.DotNetBar.LabelX()
        Label8 = New DevComponents.DotNetBar.LabelX()
        Label9 = New DevComponents.DotNetBar.LabelX()
        Label10 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.IncomingDataGridViewX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InflowPanelEx.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Label5.AutoSize = True
        '
        '
        '
        Label5.BackgroundStyle.Class = ""
        Label5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label5.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(173, 45)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(53, 25)
        Label5.TabIndex = 21
        Label5.Text = "Buyer:"
        '
        'Label6
        '
        Label6.AutoSize = True
        '
        '
        '
        Label6.BackgroundStyle.Class = ""
        Label6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label6.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Black
        Label6.Location = New System.Drawing.Point(3, 20)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(151, 25)
        Label6.TabIndex = 23
        Label6.Text = "Manufacture Date:"
        '
        'Label7
        '
        Label7.AutoSize = True
        '
        '
        '
        Label7.BackgroundStyle.Class = ""
        Label7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label7.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(6, 50)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(102, 25)
        Label7.TabIndex = 25
        Label7.Text = "Expiry Date:"
        '
        'Label4
        '
        Label4.AutoSize = True
        '
        '
        '
        Label4.BackgroundStyle.Class = ""
        Label4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label4.Dock = System.Windows.Forms.DockStyle.Top
        Label4.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Black
        Label4.Location = New System.Drawing.Point(0, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(119, 25)
        Label4.TabIndex = 19
        Label4.Text = "New Unit Price"
        '
        'Label3
        '
        Label3.AutoSize = True
        '
        '
        '
        Label3.BackgroundStyle.Class = ""
        Label3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label3.Dock = System.Windows.Forms.DockStyle.Top
        Label3.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(0, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(83, 25)
        Label3.TabIndex = 17
        Label3.Text = "Total Cost"
        '
        'Label2
        '
        Label2.AutoSize = True
        '
        '
        '
        Label2.BackgroundStyle.Class = ""
        Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label2.Dock = System.Windows.Forms.DockStyle.Top
        Label2.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Black
        Label2.Location = New System.Drawing.Point(0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(120, 25)
        Label2.TabIndex = 17
        Label2.Text = "Unit Cost Price"
        '
        'Label1
        '
        Label1.AutoSize = True
        '
        '
        '
        Label1.BackgroundStyle.Class = ""
        Label1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(10, 51)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(130, 25)
        Label1.TabIndex = 15
        Label1.Text = "Date Purchased:"
        '
        'ItemNameLabel
        '
        ItemNameLabel.AutoSize = True
        '
        '
        '
        ItemNameLabel.BackgroundStyle.Class = ""
        ItemNameLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        ItemNameLabel.Dock = System.Windows.Forms.DockStyle.Top
        ItemNameLabel.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ItemNameLabel.ForeColor = System.Drawing.Color.Black
        ItemNameLabel.Location = New System.Drawing.Point(0, 0)
        ItemNameLabel.Name = "ItemNameLabel"
        ItemNameLabel.Size = New System.Drawing.Size(114, 25)
        ItemNameLabel.TabIndex = 12
        ItemNameLabel.Text = "Name of Item"
        '
        'DateLabel
        '
        DateLabel.AutoSize = True
        '
        '
        '
        DateLabel.BackgroundStyle.Class = ""
        DateLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DateLabel.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateLabel.ForeColor = System.Drawing.Color.Black
        DateLabel.Location = New System.Drawing.Point(12, 18)
        DateLabel.Name = "DateLabel"
        DateLabel.Size = New System.Drawing.Size(63, 25)
        DateLabel.TabIndex = 9
        DateLabel.Text = "Vendor:"
        '
        'AmountBoughtLabel
        '
        AmountBoughtLabel.AutoSize = True
        '
        '
        '
        AmountBoughtLabel.BackgroundStyle.Class = ""
        AmountBoughtLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        AmountBoughtLabel.Dock = System.Windows.Forms.DockStyle.Top
        AmountBoughtLabel.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AmountBoughtLabel.ForeColor = System.Drawing.Color.Black
        AmountBoughtLabel.Location = New System.Drawing.Point(0, 0)
        AmountBoughtLabel.Name = "AmountBoughtLabel"
        AmountBoughtLabel.Size = New System.Drawing.Size(83, 25)
        AmountBoughtLabel.TabIndex = 5
        AmountBoughtLabel.Text = "No Bought"
        '
        'Label8
        '
        Label8.AutoSize = True
        '
        '
        '
        Label8.BackgroundStyle.Class = ""
        Label8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label8.Dock = System.Windows.Forms.DockStyle.Top
        Label8.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(0, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(67, 25)
        Label8.TabIndex = 35
        Label8.Text = "% Profit"
        '
        'Label9
        '
        Label9.AutoSize = True
        '
        '
        '
        Label9.BackgroundStyle.Class = ""
        Label9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label9.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(6, 79)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(82, 25)
        Label9.TabIndex = 27
        Label9.Text = "Batch No:"
        '
        'Label10
        '
        Label10.AutoSize = True
        '
        '
        '
        Label10.BackgroundStyle.Class = ""
        Label10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Label10.Dock = System.Windows.Forms.DockStyle.Top
        Label10.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.Black
        Label10.Location = New System.Drawing.Point(0, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(83, 25)
        Label10.TabIndex = 38
        Label10.Text = "W/S Price"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.UpdateButton)
        Me.GroupBox1.Controls.Add(Me.EnterButton)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("DigifaceWide", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(894, 207)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inflow Information"
        '
        'UpdateButton
        '
        Me.UpdateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateButton.ForeColor = System.Drawing.Color.Black
        Me.UpdateButton.ImageKey = "(none)"
        Me.UpdateButton.ImageList = Me.ImageList1
        Me.UpdateButton.Location = New System.Drawing.Point(702, 147)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(177, 44)
        Me.UpdateButton.TabIndex = 10
        Me.UpdateButton.Text = "&Update All"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Color-Indice-Folders-Vector.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Mac-App-Updates-CrossOver-Mac-9-0-1-Floola-5-7-2.png")
        '
        'EnterButton
        '
        Me.EnterButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterButton.ForeColor = System.Drawing.Color.Black
        Me.EnterButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnterButton.ImageKey = "(none)"
        Me.EnterButton.Location = New System.Drawing.Point(702, 103)
        Me.EnterButton.Name = "EnterButton"
        Me.EnterButton.Size = New System.Drawing.Size(176, 36)
        Me.EnterButton.TabIndex = 9
        Me.EnterButton.Text = "&Enter"
        Me.EnterButton.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 81)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(888, 123)
        Me.FlowLayoutPanel2.TabIndex = 40
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.NewVendorButton)
        Me.GroupBox4.Controls.Add(DateLabel)
        Me.GroupBox4.Controls.Add(Label1)
        Me.GroupBox4.Controls.Add(Me.DateDateTimePicker)
        Me.GroupBox4.Controls.Add(Me.WhoBoughtComboBox)
        Me.GroupBox4.Controls.Add(Me.VendorComboBox)
        Me.GroupBox4.Controls.Add(Label5)
        Me.GroupBox4.Font = New System.Drawing.Font("DigifaceWide", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(381, 117)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Purchase Information"
        '
        'NewVendorButton
        '
        Me.NewVendorButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewVendorButton.Location = New System.Drawing.Point(315, 20)
        Me.NewVendorButton.Name = "NewVendorButton"
        Me.NewVendorButton.Size = New System.Drawing.Size(41, 26)
        Me.NewVendorButton.TabIndex = 6
        Me.NewVendorButton.Text = "New"
        Me.NewVendorButton.UseVisualStyleBackColor = True
        '
        'DateDateTimePicker
        '
        Me.DateDateTimePicker.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDateTimePicker.Location = New System.Drawing.Point(13, 79)
        Me.DateDateTimePicker.Name = "DateDateTimePicker"
        Me.DateDateTimePicker.Size = New System.Drawing.Size(107, 23)
        Me.DateDateTimePicker.TabIndex = 7
        '
        'WhoBoughtComboBox
        '
        Me.WhoBoughtComboBox.DisplayMember = "First Name"
        Me.WhoBoughtComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WhoBoughtComboBox.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WhoBoughtComboBox.FormattingEnabled = True
        Me.WhoBoughtComboBox.Location = New System.Drawing.Point(173, 71)
        Me.WhoBoughtComboBox.Name = "WhoBoughtComboBox"
        Me.WhoBoughtComboBox.Size = New System.Drawing.Size(183, 24)
        Me.WhoBoughtComboBox.TabIndex = 8
        Me.WhoBoughtComboBox.ValueMember = "Username"
        '
        'VendorComboBox
        '
        Me.VendorComboBox.DisplayMember = "First Name"
        Me.VendorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VendorComboBox.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendorComboBox.FormattingEnabled = True
        Me.VendorComboBox.Location = New System.Drawing.Point(110, 20)
        Me.VendorComboBox.Name = "VendorComboBox"
        Me.VendorComboBox.Size = New System.Drawing.Size(195, 24)
        Me.VendorComboBox.TabIndex = 5
        Me.VendorComboBox.ValueMember = "Username"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Label9)
        Me.GroupBox3.Controls.Add(Me.BatchNoTextBox)
        Me.GroupBox3.Controls.Add(Label6)
        Me.GroupBox3.Controls.Add(Label7)
        Me.GroupBox3.Controls.Add(Me.ExpDateTimePicker)
        Me.GroupBox3.Controls.Add(Me.ManDateTimePicker)
        Me.GroupBox3.Font = New System.Drawing.Font("DigifaceWide", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(390, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(304, 114)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Factory Information"
        '
        'BatchNoTextBox
        '
        Me.BatchNoTextBox.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchNoTextBox.Location = New System.Drawing.Point(193, 82)
        Me.BatchNoTextBox.Name = "BatchNoTextBox"
        Me.BatchNoTextBox.Size = New System.Drawing.Size(96, 23)
        Me.BatchNoTextBox.TabIndex = 26
        Me.BatchNoTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExpDateTimePicker
        '
        Me.ExpDateTimePicker.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ExpDateTimePicker.Location = New System.Drawing.Point(193, 53)
        Me.ExpDateTimePicker.Name = "ExpDateTimePicker"
        Me.ExpDateTimePicker.Size = New System.Drawing.Size(95, 23)
        Me.ExpDateTimePicker.TabIndex = 1
        '
        'ManDateTimePicker
        '
        Me.ManDateTimePicker.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ManDateTimePicker.Location = New System.Drawing.Point(193, 23)
        Me.ManDateTimePicker.Name = "ManDateTimePicker"
        Me.ManDateTimePicker.Size = New System.Drawing.Size(96, 23)
        Me.ManDateTimePicker.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("DigifaceWide", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(888, 58)
        Me.TableLayoutPanel1.TabIndex = 39
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.WSalePriceTextBox)
        Me.Panel8.Controls.Add(Label10)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(798, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(87, 52)
        Me.Panel8.TabIndex = 6
        '
        'WSalePriceTextBox
        '
        Me.WSalePriceTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WSalePriceTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WSalePriceTextBox.Location = New System.Drawing.Point(0, 25)
        Me.WSalePriceTextBox.Name = "WSalePriceTextBox"
        Me.WSalePriceTextBox.Size = New System.Drawing.Size(87, 26)
        Me.WSalePriceTextBox.TabIndex = 37
        Me.WSalePriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.NewUnitPriceTextBox)
        Me.Panel7.Controls.Add(Label4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(710, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(82, 52)
        Me.Panel7.TabIndex = 5
        '
        'NewUnitPriceTextBox
        '
        Me.NewUnitPriceTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewUnitPriceTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewUnitPriceTextBox.Location = New System.Drawing.Point(0, 25)
        Me.NewUnitPriceTextBox.Name = "NewUnitPriceTextBox"
        Me.NewUnitPriceTextBox.Size = New System.Drawing.Size(82, 26)
        Me.NewUnitPriceTextBox.TabIndex = 4
        Me.NewUnitPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PInTextBox)
        Me.Panel6.Controls.Add(Label8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("DigifaceWide", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(622, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(82, 52)
        Me.Panel6.TabIndex = 4
        '
        'PInTextBox
        '
        Me.PInTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PInTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PInTextBox.Location = New System.Drawing.Point(0, 25)
        Me.PInTextBox.Name = "PInTextBox"
        Me.PInTextBox.Size = New System.Drawing.Size(82, 26)
        Me.PInTextBox.TabIndex = 34
        Me.PInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UnitPriceTextBox)
        Me.Panel5.Controls.Add(Label2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(534, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(82, 52)
        Me.Panel5.TabIndex = 3
        '
        'UnitPriceTextBox
        '
        Me.UnitPriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UnitPriceTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UnitPriceTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitPriceTextBox.Location = New System.Drawing.Point(0, 25)
        Me.UnitPriceTextBox.Name = "UnitPriceTextBox"
        Me.UnitPriceTextBox.ReadOnly = True
        Me.UnitPriceTextBox.Size = New System.Drawing.Size(82, 26)
        Me.UnitPriceTextBox.TabIndex = 2
        Me.UnitPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TotalCostTextBox)
        Me.Panel2.Controls.Add(Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(446, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(82, 52)
        Me.Panel2.TabIndex = 2
        '
        'TotalCostTextBox
        '
        Me.TotalCostTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalCostTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCostTextBox.Location = New System.Drawing.Point(0, 25)
        Me.TotalCostTextBox.Name = "TotalCostTextBox"
        Me.TotalCostTextBox.Size = New System.Drawing.Size(82, 26)
        Me.TotalCostTextBox.TabIndex = 3
        Me.TotalCostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.AmountPurchasedTextBox)
        Me.Panel3.Controls.Add(AmountBoughtLabel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(358, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(82, 52)
        Me.Panel3.TabIndex = 1
        '
        'AmountPurchasedTextBox
        '
        Me.AmountPurchasedTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AmountPurchasedTextBox.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountPurchasedTextBox.Location = New System.Drawing.Point(0, 25)
        Me.AmountPurchasedTextBox.Name = "AmountPurchasedTextBox"
        Me.AmountPurchasedTextBox.Size = New System.Drawing.Size(82, 26)
        Me.AmountPurchasedTextBox.TabIndex = 1
        Me.AmountPurchasedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(ItemNameLabel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(349, 52)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ItmNameComboBox)
        Me.Panel4.Controls.Add(Me.NewItemButton)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(349, 27)
        Me.Panel4.TabIndex = 13
        '
        'ItmNameComboBox
        '
        Me.ItmNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ItmNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ItmNameComboBox.DisplayMember = "ItemCode"
        Me.ItmNameComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItmNameComboBox.Font = New System.Drawing.Font("Kokila", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItmNameComboBox.FormattingEnabled = True
        Me.ItmNameComboBox.Location = New System.Drawing.Point(0, 0)
        Me.ItmNameComboBox.Name = "ItmNameComboBox"
        Me.ItmNameComboBox.Size = New System.Drawing.Size(310, 24)
        Me.ItmNameComboBox.TabIndex = 0
        Me.ItmNameComboBox.ValueMember = "ItemCode"
        '
        'NewItemButton
        '
        Me.NewItemButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.NewItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewItemButton.ForeColor = System.Drawing.Color.Black
        Me.NewItemButton.Location = New System.Drawing.Point(310, 0)
        Me.NewItemButton.Name = "NewItemButton"
        Me.NewItemButton.Size = New System.Drawing.Size(39, 27)
        Me.NewItemButton.TabIndex = 33
        Me.NewItemButton.Text = "New"
        Me.NewItemButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.IncomingDataGridViewX)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 207)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(894, 261)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Incoming Items"
        '
        'IncomingDataGridViewX
        '
        Me.IncomingDataGridViewX.AllowUserToAddRows = False
        Me.IncomingDataGridViewX.AllowUserToDeleteRows = False
        Me.IncomingDataGridViewX.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.IncomingDataGridViewX.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.IncomingDataGridViewX.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.IncomingDataGridViewX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.IncomingDataGridViewX.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemCodeCol, Me.ItemNameCol, Me.AmountIncomingCol, Me.TotalCostPriceCol, Me.UnitCostPriceCol, Me.NewUnitPriceCol, Me.WhSalePrice, Me.BuyerCol, Me.VendorCol, Me.ManDateCol, Me.ExpDateCol, Me.BatchNo, Me.DatePurchasedCol})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Kokila", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IncomingDataGridViewX.DefaultCellStyle = DataGridViewCellStyle6
        Me.IncomingDataGridViewX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IncomingDataGridViewX.GridColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.IncomingDataGridViewX.Location = New System.Drawing.Point(3, 22)
        Me.IncomingDataGridViewX.Name = "IncomingDataGridViewX"
        Me.IncomingDataGridViewX.ReadOnly = True
        Me.IncomingDataGridViewX.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.IncomingDataGridViewX.Size = New System.Drawing.Size(888, 236)
        Me.IncomingDataGridViewX.TabIndex = 1
        '
        'ItemCodeCol
        '
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.ItemCodeCol.DefaultCellStyle = DataGridViewCellStyle2
        Me.ItemCodeCol.HeaderText = "ItemCode"
        Me.ItemCodeCol.Name = "ItemCodeCol"
        Me.ItemCodeCol.ReadOnly = True
        '
        'ItemNameCol
        '
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.ItemNameCol.DefaultCellStyle = DataGridViewCellStyle3
        Me.ItemNameCol.HeaderText = "ItemName"
        Me.ItemNameCol.Name = "ItemNameCol"
        Me.ItemNameCol.ReadOnly = True
        '
        'AmountIncomingCol
        '
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.AmountIncomingCol.DefaultCellStyle = DataGridViewCellStyle4
        Me.AmountIncomingCol.HeaderText = "Amount Incoming"
        Me.AmountIncomingCol.Name = "AmountIncomingCol"
        Me.AmountIncomingCol.ReadOnly = True
        '
        'TotalCostPriceCol
        '
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.TotalCostPriceCol.DefaultCellStyle = DataGridViewCellStyle5
        Me.TotalCostPriceCol.HeaderText = "TotalCostPrice"
        Me.TotalCostPriceCol.Name = "TotalCostPriceCol"
        Me.TotalCostPriceCol.ReadOnly = True
        '
        'UnitCostPriceCol
        '
        Me.UnitCostPriceCol.HeaderText = "Unit Cost Price"
        Me.UnitCostPriceCol.Name = "UnitCostPriceCol"
        Me.UnitCostPriceCol.ReadOnly = True
        '
        'NewUnitPriceCol
        '
        Me.NewUnitPriceCol.HeaderText = "New Unit Price"
        Me.NewUnitPriceCol.Name = "NewUnitPriceCol"
        Me.NewUnitPriceCol.ReadOnly = True
        '
        'WhSalePrice
        '
        Me.WhSalePrice.HeaderText = "WholeSale Price"
        Me.WhSalePrice.Name = "WhSalePrice"
        Me.WhSalePrice.ReadOnly = True
        '
        'BuyerCol
        '
        Me.BuyerCol.HeaderText = "Buyer"
        Me.BuyerCol.Name = "BuyerCol"
        Me.BuyerCol.ReadOnly = True
        '
        'VendorCol
        '
        Me.VendorCol.HeaderText = "Vendor"
        Me.VendorCol.Name = "VendorCol"
        Me.VendorCol.ReadOnly = True
        '
        'ManDateCol
        '
        Me.ManDateCol.HeaderText = "Manufacturing Date"
        Me.ManDateCol.Name = "ManDateCol"
        Me.ManDateCol.ReadOnly = True
        '
        'ExpDateCol
        '
        Me.ExpDateCol.HeaderText = "Expiring Date"
        Me.ExpDateCol.Name = "ExpDateCol"
        Me.ExpDateCol.ReadOnly = True
        '
        'BatchNo
        '
        Me.BatchNo.HeaderText = "BatchNo"
        Me.BatchNo.Name = "BatchNo"
        Me.BatchNo.ReadOnly = True
        '
        'DatePurchasedCol
        '
        Me.DatePurchasedCol.HeaderText = "DatePurchased"
        Me.DatePurchasedCol.Name = "DatePurchasedCol"
        Me.DatePurchasedCol.ReadOnly = True
        '
        'InflowPanelEx
        '
        Me.InflowPanelEx.CanvasColor = System.Drawing.SystemColors.Control
        Me.InflowPanelEx.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.InflowPanelEx.Controls.Add(Me.GroupBox2)
        Me.InflowPanelEx.Controls.Add(Me.GroupBox1)
        Me.InflowPanelEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InflowPanelEx.Location = New System.Drawing.Point(0, 0)
        Me.InflowPanelEx.Name = "InflowPanelEx"
        Me.InflowPanelEx.Size = New System.Drawing.Size(894, 468)
        Me.InflowPanelEx.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.InflowPanelEx.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InflowPanelEx.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InflowPanelEx.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.InflowPanelEx.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.InflowPanelEx.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.InflowPanelEx.Style.GradientAngle = 90
        Me.InflowPanelEx.TabIndex = 1
        Me.InflowPanelEx.Text = "PanelEx1"
        '
        'Inflow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(894, 468)
        Me.Controls.Add(Me.InflowPanelEx)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(900, 496)
        Me.Name = "Inflow"
        Me.Text = "Inflow"
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.IncomingDataGridViewX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InflowPanelEx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents WhoBoughtComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ExpDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ManDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents NewUnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnterButton As System.Windows.Forms.Button
    Friend WithEvents TotalCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents AmountPurchasedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NewItemButton As System.Windows.Forms.Button
    Friend WithEvents NewVendorButton As System.Windows.Forms.Button
    Friend WithEvents VendorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ItmNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents InflowPanelEx As DevComponents.DotNetBar.PanelEx
    Friend WithEvents IncomingDataGridViewX As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents BatchNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemCodeCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountIncomingCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCostPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitCostPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewUnitPriceCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WhSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BuyerCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VendorCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManDateCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDateCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatePurchasedCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents WSalePriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel

End Class
