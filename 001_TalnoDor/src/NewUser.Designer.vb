<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewUser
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
        Me.ReligionTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.QuaTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SLevelComboBox = New System.Windows.Forms.ComboBox()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.QuaComboBox = New System.Windows.Forms.ComboBox()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.FNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.FemaleRadioButton = New System.Windows.Forms.RadioButton()
        Me.MaleRadioButton = New System.Windows.Forms.RadioButton()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.SNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PNum2TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.PNumberTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.StaffLabelX = New DevComponents.DotNetBar.LabelX()
        Me.AddStaffButton = New DevComponents.DotNetBar.ButtonX()
        Me.ContactGroupBox = New System.Windows.Forms.GroupBox()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.HAddressTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LoginGroupBox = New System.Windows.Forms.GroupBox()
        Me.PrivComboBox = New System.Windows.Forms.ComboBox()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.PrivCheckedListBox = New System.Windows.Forms.CheckedListBox()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.PW2TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.PWTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.UNTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DeleteButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NoRadioButton = New System.Windows.Forms.RadioButton()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.YesRadioButton = New System.Windows.Forms.RadioButton()
        Me.EmpDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.DOBDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.EQuaLabel = New DevComponents.DotNetBar.LabelX()
        Me.UpdatButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.PreviousButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.CurrentButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.NxtButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ContactGroupBox.SuspendLayout()
        Me.LoginGroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReligionTextBox
        '
        Me.ReligionTextBox.Border.Class = "TextBoxBorder"
        Me.ReligionTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReligionTextBox.Location = New System.Drawing.Point(102, 111)
        Me.ReligionTextBox.Name = "ReligionTextBox"
        Me.ReligionTextBox.Size = New System.Drawing.Size(179, 20)
        Me.ReligionTextBox.TabIndex = 5
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(6, 111)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(75, 23)
        Me.LabelX11.TabIndex = 29
        Me.LabelX11.Text = "Religion"
        '
        'QuaTextBoxX
        '
        Me.QuaTextBoxX.Border.Class = "TextBoxBorder"
        Me.QuaTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.QuaTextBoxX.Location = New System.Drawing.Point(104, 160)
        Me.QuaTextBoxX.Name = "QuaTextBoxX"
        Me.QuaTextBoxX.Size = New System.Drawing.Size(177, 20)
        Me.QuaTextBoxX.TabIndex = 7
        Me.QuaTextBoxX.Visible = False
        '
        'SLevelComboBox
        '
        Me.SLevelComboBox.FormattingEnabled = True
        Me.SLevelComboBox.Items.AddRange(New Object() {"Administrator", "Apprentice", "Sales Boy(Salary)", "Sales Girl(Salary)", "Secretary", "Manager", "Pharmacist"})
        Me.SLevelComboBox.Location = New System.Drawing.Point(136, 56)
        Me.SLevelComboBox.Name = "SLevelComboBox"
        Me.SLevelComboBox.Size = New System.Drawing.Size(182, 21)
        Me.SLevelComboBox.TabIndex = 1
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(16, 54)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 23)
        Me.LabelX6.TabIndex = 20
        Me.LabelX6.Text = "Employed As?"
        '
        'QuaComboBox
        '
        Me.QuaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.QuaComboBox.FormattingEnabled = True
        Me.QuaComboBox.Items.AddRange(New Object() {"FSLC", "JSCE", "SSCE", "OND", "HND", "B.Sc", "M.Sc", "PHD", "Other (Please Specify)"})
        Me.QuaComboBox.Location = New System.Drawing.Point(102, 136)
        Me.QuaComboBox.Name = "QuaComboBox"
        Me.QuaComboBox.Size = New System.Drawing.Size(179, 21)
        Me.QuaComboBox.TabIndex = 6
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(6, 133)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 23)
        Me.LabelX7.TabIndex = 18
        Me.LabelX7.Text = "Qualification"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(6, 40)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(59, 23)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "Firstname"
        '
        'FNameTextBox
        '
        Me.FNameTextBox.Border.Class = "TextBoxBorder"
        Me.FNameTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FNameTextBox.Location = New System.Drawing.Point(102, 43)
        Me.FNameTextBox.Name = "FNameTextBox"
        Me.FNameTextBox.Size = New System.Drawing.Size(179, 20)
        Me.FNameTextBox.TabIndex = 1
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 63)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 21)
        Me.LabelX4.TabIndex = 13
        Me.LabelX4.Text = "Select Sex"
        '
        'FemaleRadioButton
        '
        Me.FemaleRadioButton.AutoSize = True
        Me.FemaleRadioButton.Location = New System.Drawing.Point(168, 67)
        Me.FemaleRadioButton.Name = "FemaleRadioButton"
        Me.FemaleRadioButton.Size = New System.Drawing.Size(59, 17)
        Me.FemaleRadioButton.TabIndex = 3
        Me.FemaleRadioButton.TabStop = True
        Me.FemaleRadioButton.Text = "Female"
        Me.FemaleRadioButton.UseVisualStyleBackColor = True
        '
        'MaleRadioButton
        '
        Me.MaleRadioButton.AutoSize = True
        Me.MaleRadioButton.Location = New System.Drawing.Point(102, 67)
        Me.MaleRadioButton.Name = "MaleRadioButton"
        Me.MaleRadioButton.Size = New System.Drawing.Size(48, 17)
        Me.MaleRadioButton.TabIndex = 2
        Me.MaleRadioButton.TabStop = True
        Me.MaleRadioButton.Text = "Male"
        Me.MaleRadioButton.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 19)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "Surname"
        '
        'SNameTextBox
        '
        Me.SNameTextBox.Border.Class = "TextBoxBorder"
        Me.SNameTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SNameTextBox.Location = New System.Drawing.Point(102, 19)
        Me.SNameTextBox.Name = "SNameTextBox"
        Me.SNameTextBox.Size = New System.Drawing.Size(179, 20)
        Me.SNameTextBox.TabIndex = 0
        '
        'PNum2TextBox
        '
        Me.PNum2TextBox.Border.Class = "TextBoxBorder"
        Me.PNum2TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PNum2TextBox.Location = New System.Drawing.Point(102, 161)
        Me.PNum2TextBox.Name = "PNum2TextBox"
        Me.PNum2TextBox.Size = New System.Drawing.Size(216, 20)
        Me.PNum2TextBox.TabIndex = 2
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(6, 157)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 34)
        Me.LabelX9.TabIndex = 26
        Me.LabelX9.Text = "Other Phone Number"
        Me.LabelX9.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX9.WordWrap = True
        '
        'PNumberTextBoxX
        '
        Me.PNumberTextBoxX.Border.Class = "TextBoxBorder"
        Me.PNumberTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PNumberTextBoxX.Location = New System.Drawing.Point(102, 135)
        Me.PNumberTextBoxX.Name = "PNumberTextBoxX"
        Me.PNumberTextBoxX.Size = New System.Drawing.Size(216, 20)
        Me.PNumberTextBoxX.TabIndex = 1
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(6, 131)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 23)
        Me.LabelX8.TabIndex = 24
        Me.LabelX8.Text = "Phone Number"
        '
        'StaffLabelX
        '
        Me.StaffLabelX.BackgroundStyle.Class = ""
        Me.StaffLabelX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StaffLabelX.Dock = System.Windows.Forms.DockStyle.Top
        Me.StaffLabelX.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffLabelX.Location = New System.Drawing.Point(0, 0)
        Me.StaffLabelX.Name = "StaffLabelX"
        Me.StaffLabelX.Size = New System.Drawing.Size(655, 45)
        Me.StaffLabelX.TabIndex = 2
        Me.StaffLabelX.Text = "Staff Information Portal"
        Me.StaffLabelX.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'AddStaffButton
        '
        Me.AddStaffButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddStaffButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddStaffButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddStaffButton.Location = New System.Drawing.Point(0, 0)
        Me.AddStaffButton.Name = "AddStaffButton"
        Me.AddStaffButton.Size = New System.Drawing.Size(114, 35)
        Me.AddStaffButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddStaffButton.TabIndex = 5
        Me.AddStaffButton.Text = " Add Staff"
        '
        'ContactGroupBox
        '
        Me.ContactGroupBox.Controls.Add(Me.LabelX12)
        Me.ContactGroupBox.Controls.Add(Me.HAddressTextBox)
        Me.ContactGroupBox.Controls.Add(Me.LabelX8)
        Me.ContactGroupBox.Controls.Add(Me.PNum2TextBox)
        Me.ContactGroupBox.Controls.Add(Me.PNumberTextBoxX)
        Me.ContactGroupBox.Controls.Add(Me.LabelX9)
        Me.ContactGroupBox.Location = New System.Drawing.Point(321, 42)
        Me.ContactGroupBox.Name = "ContactGroupBox"
        Me.ContactGroupBox.Size = New System.Drawing.Size(332, 194)
        Me.ContactGroupBox.TabIndex = 2
        Me.ContactGroupBox.TabStop = False
        Me.ContactGroupBox.Text = "Contact Information"
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(6, 14)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(75, 23)
        Me.LabelX12.TabIndex = 31
        Me.LabelX12.Text = "Home Address"
        '
        'HAddressTextBox
        '
        Me.HAddressTextBox.Border.Class = "TextBoxBorder"
        Me.HAddressTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HAddressTextBox.Location = New System.Drawing.Point(102, 17)
        Me.HAddressTextBox.Multiline = True
        Me.HAddressTextBox.Name = "HAddressTextBox"
        Me.HAddressTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HAddressTextBox.Size = New System.Drawing.Size(216, 112)
        Me.HAddressTextBox.TabIndex = 0
        '
        'LoginGroupBox
        '
        Me.LoginGroupBox.Controls.Add(Me.PrivComboBox)
        Me.LoginGroupBox.Controls.Add(Me.LabelX17)
        Me.LoginGroupBox.Controls.Add(Me.PrivCheckedListBox)
        Me.LoginGroupBox.Controls.Add(Me.LabelX15)
        Me.LoginGroupBox.Controls.Add(Me.PW2TextBox)
        Me.LoginGroupBox.Controls.Add(Me.LabelX14)
        Me.LoginGroupBox.Controls.Add(Me.PWTextBox)
        Me.LoginGroupBox.Controls.Add(Me.LabelX13)
        Me.LoginGroupBox.Controls.Add(Me.UNTextBox)
        Me.LoginGroupBox.Location = New System.Drawing.Point(12, 250)
        Me.LoginGroupBox.Name = "LoginGroupBox"
        Me.LoginGroupBox.Size = New System.Drawing.Size(303, 215)
        Me.LoginGroupBox.TabIndex = 1
        Me.LoginGroupBox.TabStop = False
        Me.LoginGroupBox.Text = "Computer Information"
        '
        'PrivComboBox
        '
        Me.PrivComboBox.BackColor = System.Drawing.Color.White
        Me.PrivComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrivComboBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PrivComboBox.FormattingEnabled = True
        Me.PrivComboBox.Items.AddRange(New Object() {"Level 0", "Level 1", "Level 2", "Level 3", "Level 4", "Level 5", "Level 6", "Level 7", "Level 8", "Level 9", "Level 10"})
        Me.PrivComboBox.Location = New System.Drawing.Point(129, 95)
        Me.PrivComboBox.Name = "PrivComboBox"
        Me.PrivComboBox.Size = New System.Drawing.Size(162, 21)
        Me.PrivComboBox.TabIndex = 19
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.Class = ""
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(14, 95)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(100, 23)
        Me.LabelX17.TabIndex = 20
        Me.LabelX17.Text = "Level of Priviledge"
        '
        'PrivCheckedListBox
        '
        Me.PrivCheckedListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PrivCheckedListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PrivCheckedListBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PrivCheckedListBox.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrivCheckedListBox.ForeColor = System.Drawing.Color.Maroon
        Me.PrivCheckedListBox.FormattingEnabled = True
        Me.PrivCheckedListBox.Items.AddRange(New Object() {"1.   Add to the Staff List.", "2.   Allow to Start TalnoDor.", "3.   Allow to Search for Items.", "4.   Allow to Sell Using the Point of Sale.", "5.   Allow to Edit Item Industry Information", "6.   Allow to Add New Customer", "7.   Allow to Add New Items", "8.   Allow to Add New Inventory Category", "9.   Allow to Take Stock", "10. Allow to Edit Inventory Item Information", "11. Allow to Edit Customer Information", "12. Allow to Income Newly Bought Items", "13. Allow to Post Inventory Item", "14. Allow to Edit/Reset Price", "15. Allow to View All Shop Item", "16. Allow to View Own Day Sales", "17. Allow to View Financial Informations", "18. Allow to View Inventory Reports", "19. Allow to Print out Spreadsheets", "20. Allow to Delete Inventory Item", "21. Allow to Delete Customer", "22. Allow to Set TalnoDor Settings", "23. Allow to Edit/Reset Stock Quantity / Stock Limit", "24. Allow to Export Data to Microsoft Excel", "25. Allow to Add New User", "26. Allow to Backup Database", "27. Allow to Optimize Database", "28. Allow to Backup Database"})
        Me.PrivCheckedListBox.Location = New System.Drawing.Point(3, 127)
        Me.PrivCheckedListBox.Name = "PrivCheckedListBox"
        Me.PrivCheckedListBox.Size = New System.Drawing.Size(297, 85)
        Me.PrivCheckedListBox.TabIndex = 10
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.Class = ""
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(16, 67)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(98, 23)
        Me.LabelX15.TabIndex = 9
        Me.LabelX15.Text = "Re-Enter Password"
        '
        'PW2TextBox
        '
        Me.PW2TextBox.Border.Class = "TextBoxBorder"
        Me.PW2TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PW2TextBox.Location = New System.Drawing.Point(129, 69)
        Me.PW2TextBox.Name = "PW2TextBox"
        Me.PW2TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PW2TextBox.Size = New System.Drawing.Size(162, 20)
        Me.PW2TextBox.TabIndex = 2
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(16, 42)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(112, 23)
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Desired Password"
        '
        'PWTextBox
        '
        Me.PWTextBox.Border.Class = "TextBoxBorder"
        Me.PWTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PWTextBox.Location = New System.Drawing.Point(129, 44)
        Me.PWTextBox.Name = "PWTextBox"
        Me.PWTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PWTextBox.Size = New System.Drawing.Size(162, 20)
        Me.PWTextBox.TabIndex = 1
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(16, 19)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(98, 23)
        Me.LabelX13.TabIndex = 5
        Me.LabelX13.Text = "Desired Username"
        '
        'UNTextBox
        '
        Me.UNTextBox.Border.Class = "TextBoxBorder"
        Me.UNTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UNTextBox.Location = New System.Drawing.Point(129, 21)
        Me.UNTextBox.Name = "UNTextBox"
        Me.UNTextBox.Size = New System.Drawing.Size(162, 20)
        Me.UNTextBox.TabIndex = 0
        '
        'DeleteButtonX
        '
        Me.DeleteButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DeleteButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.DeleteButtonX.Location = New System.Drawing.Point(218, 0)
        Me.DeleteButtonX.Name = "DeleteButtonX"
        Me.DeleteButtonX.Size = New System.Drawing.Size(114, 35)
        Me.DeleteButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteButtonX.TabIndex = 4
        Me.DeleteButtonX.Text = "Delete Staff"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NoRadioButton)
        Me.GroupBox2.Controls.Add(Me.LabelX16)
        Me.GroupBox2.Controls.Add(Me.YesRadioButton)
        Me.GroupBox2.Controls.Add(Me.EmpDateTimePicker)
        Me.GroupBox2.Controls.Add(Me.LabelX10)
        Me.GroupBox2.Controls.Add(Me.LabelX6)
        Me.GroupBox2.Controls.Add(Me.SLevelComboBox)
        Me.GroupBox2.Location = New System.Drawing.Point(321, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(332, 136)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Employment Information"
        '
        'NoRadioButton
        '
        Me.NoRadioButton.AutoSize = True
        Me.NoRadioButton.Checked = True
        Me.NoRadioButton.Location = New System.Drawing.Point(276, 97)
        Me.NoRadioButton.Name = "NoRadioButton"
        Me.NoRadioButton.Size = New System.Drawing.Size(39, 17)
        Me.NoRadioButton.TabIndex = 3
        Me.NoRadioButton.TabStop = True
        Me.NoRadioButton.Text = "No"
        Me.NoRadioButton.UseVisualStyleBackColor = True
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.Class = ""
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(16, 94)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(205, 23)
        Me.LabelX16.TabIndex = 24
        Me.LabelX16.Text = "Has He or She Been Employed Before?"
        '
        'YesRadioButton
        '
        Me.YesRadioButton.AutoSize = True
        Me.YesRadioButton.Location = New System.Drawing.Point(227, 97)
        Me.YesRadioButton.Name = "YesRadioButton"
        Me.YesRadioButton.Size = New System.Drawing.Size(43, 17)
        Me.YesRadioButton.TabIndex = 2
        Me.YesRadioButton.Text = "Yes"
        Me.YesRadioButton.UseVisualStyleBackColor = True
        '
        'EmpDateTimePicker
        '
        Me.EmpDateTimePicker.Location = New System.Drawing.Point(136, 27)
        Me.EmpDateTimePicker.Name = "EmpDateTimePicker"
        Me.EmpDateTimePicker.Size = New System.Drawing.Size(182, 20)
        Me.EmpDateTimePicker.TabIndex = 0
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(16, 25)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(119, 23)
        Me.LabelX10.TabIndex = 22
        Me.LabelX10.Text = "Employement Date"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelX5)
        Me.GroupBox3.Controls.Add(Me.DOBDateTimePicker)
        Me.GroupBox3.Controls.Add(Me.EQuaLabel)
        Me.GroupBox3.Controls.Add(Me.LabelX2)
        Me.GroupBox3.Controls.Add(Me.SNameTextBox)
        Me.GroupBox3.Controls.Add(Me.ReligionTextBox)
        Me.GroupBox3.Controls.Add(Me.MaleRadioButton)
        Me.GroupBox3.Controls.Add(Me.LabelX11)
        Me.GroupBox3.Controls.Add(Me.FemaleRadioButton)
        Me.GroupBox3.Controls.Add(Me.QuaTextBoxX)
        Me.GroupBox3.Controls.Add(Me.LabelX4)
        Me.GroupBox3.Controls.Add(Me.QuaComboBox)
        Me.GroupBox3.Controls.Add(Me.FNameTextBox)
        Me.GroupBox3.Controls.Add(Me.LabelX7)
        Me.GroupBox3.Controls.Add(Me.LabelX3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(303, 194)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Basic Information"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(6, 85)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 35
        Me.LabelX5.Text = "Date Of Birth"
        '
        'DOBDateTimePicker
        '
        Me.DOBDateTimePicker.Location = New System.Drawing.Point(102, 88)
        Me.DOBDateTimePicker.Name = "DOBDateTimePicker"
        Me.DOBDateTimePicker.Size = New System.Drawing.Size(179, 20)
        Me.DOBDateTimePicker.TabIndex = 34
        '
        'EQuaLabel
        '
        Me.EQuaLabel.BackgroundStyle.Class = ""
        Me.EQuaLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EQuaLabel.Location = New System.Drawing.Point(6, 157)
        Me.EQuaLabel.Name = "EQuaLabel"
        Me.EQuaLabel.Size = New System.Drawing.Size(92, 23)
        Me.EQuaLabel.TabIndex = 33
        Me.EQuaLabel.Text = "Enter Qualification"
        '
        'UpdatButtonX
        '
        Me.UpdatButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.UpdatButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.UpdatButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.UpdatButtonX.Location = New System.Drawing.Point(114, 0)
        Me.UpdatButtonX.Name = "UpdatButtonX"
        Me.UpdatButtonX.Size = New System.Drawing.Size(104, 35)
        Me.UpdatButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UpdatButtonX.TabIndex = 6
        Me.UpdatButtonX.Text = "Update Staff"
        '
        'PreviousButtonX
        '
        Me.PreviousButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PreviousButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.PreviousButtonX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviousButtonX.Location = New System.Drawing.Point(0, 0)
        Me.PreviousButtonX.Name = "PreviousButtonX"
        Me.PreviousButtonX.Size = New System.Drawing.Size(114, 35)
        Me.PreviousButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PreviousButtonX.TabIndex = 7
        Me.PreviousButtonX.Text = "Previous"
        '
        'CurrentButtonX
        '
        Me.CurrentButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CurrentButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CurrentButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.CurrentButtonX.Location = New System.Drawing.Point(114, 0)
        Me.CurrentButtonX.Name = "CurrentButtonX"
        Me.CurrentButtonX.Size = New System.Drawing.Size(104, 35)
        Me.CurrentButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CurrentButtonX.TabIndex = 8
        Me.CurrentButtonX.Text = " Reload" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        '
        'NxtButtonX
        '
        Me.NxtButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.NxtButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.NxtButtonX.Dock = System.Windows.Forms.DockStyle.Right
        Me.NxtButtonX.Location = New System.Drawing.Point(218, 0)
        Me.NxtButtonX.Name = "NxtButtonX"
        Me.NxtButtonX.Size = New System.Drawing.Size(114, 35)
        Me.NxtButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NxtButtonX.TabIndex = 9
        Me.NxtButtonX.Text = "Next"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Location = New System.Drawing.Point(321, 392)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(332, 70)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 10
        Me.PanelEx1.Text = "PanelEx1"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.PreviousButtonX)
        Me.PanelEx3.Controls.Add(Me.CurrentButtonX)
        Me.PanelEx3.Controls.Add(Me.NxtButtonX)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 35)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(332, 35)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 12
        Me.PanelEx3.Text = "PanelEx3"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.AddStaffButton)
        Me.PanelEx2.Controls.Add(Me.UpdatButtonX)
        Me.PanelEx2.Controls.Add(Me.DeleteButtonX)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(332, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 11
        Me.PanelEx2.Text = "PanelEx2"
        '
        'NewUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 474)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LoginGroupBox)
        Me.Controls.Add(Me.ContactGroupBox)
        Me.Controls.Add(Me.StaffLabelX)
        Me.DoubleBuffered = True
        Me.Name = "NewUser"
        Me.Text = "Add New User"
        Me.ContactGroupBox.ResumeLayout(False)
        Me.LoginGroupBox.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StaffLabelX As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents FNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents FemaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents QuaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SLevelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents QuaTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PNumberTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PNum2TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReligionTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ContactGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents HAddressTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LoginGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PW2TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PWTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents UNTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents YesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents EmpDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EQuaLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents PrivCheckedListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents PrivComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DOBDateTimePicker As System.Windows.Forms.DateTimePicker
    Public WithEvents AddStaffButton As DevComponents.DotNetBar.ButtonX
    Public WithEvents DeleteButtonX As DevComponents.DotNetBar.ButtonX
    Public WithEvents UpdatButtonX As DevComponents.DotNetBar.ButtonX
    Public WithEvents PreviousButtonX As DevComponents.DotNetBar.ButtonX
    Public WithEvents CurrentButtonX As DevComponents.DotNetBar.ButtonX
    Public WithEvents NxtButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
End Class
