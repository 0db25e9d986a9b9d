<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCustomer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewCustomer))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.AddButton = New System.Windows.Forms.Button()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.OAddressTextBox = New System.Windows.Forms.TextBox()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.CAddressTextBox = New System.Windows.Forms.TextBox()
        Me.PNo1TextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.AgeRangeComboBox = New System.Windows.Forms.ComboBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.EQuaLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.SNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PNo2TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MaleRadioButton = New System.Windows.Forms.RadioButton()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.FemaleRadioButton = New System.Windows.Forms.RadioButton()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.FNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ExitButton)
        Me.GroupBox3.Controls.Add(Me.AddButton)
        Me.GroupBox3.Controls.Add(Me.LabelX7)
        Me.GroupBox3.Controls.Add(Me.OAddressTextBox)
        Me.GroupBox3.Controls.Add(Me.LabelX6)
        Me.GroupBox3.Controls.Add(Me.CAddressTextBox)
        Me.GroupBox3.Controls.Add(Me.PNo1TextBoxX)
        Me.GroupBox3.Controls.Add(Me.AgeRangeComboBox)
        Me.GroupBox3.Controls.Add(Me.LabelX1)
        Me.GroupBox3.Controls.Add(Me.EQuaLabel)
        Me.GroupBox3.Controls.Add(Me.LabelX5)
        Me.GroupBox3.Controls.Add(Me.LabelX2)
        Me.GroupBox3.Controls.Add(Me.SNameTextBox)
        Me.GroupBox3.Controls.Add(Me.PNo2TextBox)
        Me.GroupBox3.Controls.Add(Me.MaleRadioButton)
        Me.GroupBox3.Controls.Add(Me.LabelX11)
        Me.GroupBox3.Controls.Add(Me.FemaleRadioButton)
        Me.GroupBox3.Controls.Add(Me.LabelX4)
        Me.GroupBox3.Controls.Add(Me.FNameTextBox)
        Me.GroupBox3.Controls.Add(Me.LabelX3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(585, 233)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Basic Information"
        '
        'ExitButton
        '
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.ImageKey = "1202462187.png"
        Me.ExitButton.ImageList = Me.ImageList1
        Me.ExitButton.Location = New System.Drawing.Point(464, 198)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(57, 29)
        Me.ExitButton.TabIndex = 10
        Me.ExitButton.Text = "Exit!"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Actions-bookmark-new-icon.png")
        Me.ImageList1.Images.SetKeyName(1, "1202462187.png")
        '
        'AddButton
        '
        Me.AddButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddButton.ImageKey = "Actions-bookmark-new-icon.png"
        Me.AddButton.ImageList = Me.ImageList1
        Me.AddButton.Location = New System.Drawing.Point(399, 198)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(59, 29)
        Me.AddButton.TabIndex = 9
        Me.AddButton.Text = "Add!"
        Me.AddButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(492, 51)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(59, 23)
        Me.LabelX7.TabIndex = 38
        Me.LabelX7.Text = "Years"
        '
        'OAddressTextBox
        '
        Me.OAddressTextBox.Location = New System.Drawing.Point(383, 113)
        Me.OAddressTextBox.Multiline = True
        Me.OAddressTextBox.Name = "OAddressTextBox"
        Me.OAddressTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OAddressTextBox.Size = New System.Drawing.Size(177, 79)
        Me.OAddressTextBox.TabIndex = 8
        Me.OAddressTextBox.Text = "No Office Address"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(285, 111)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(92, 23)
        Me.LabelX6.TabIndex = 36
        Me.LabelX6.Text = "Office Address:"
        '
        'CAddressTextBox
        '
        Me.CAddressTextBox.Location = New System.Drawing.Point(104, 113)
        Me.CAddressTextBox.Multiline = True
        Me.CAddressTextBox.Name = "CAddressTextBox"
        Me.CAddressTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CAddressTextBox.Size = New System.Drawing.Size(177, 79)
        Me.CAddressTextBox.TabIndex = 4
        '
        'PNo1TextBoxX
        '
        '
        '
        '
        Me.PNo1TextBoxX.Border.Class = "TextBoxBorder"
        Me.PNo1TextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PNo1TextBoxX.Location = New System.Drawing.Point(102, 82)
        Me.PNo1TextBoxX.Name = "PNo1TextBoxX"
        Me.PNo1TextBoxX.Size = New System.Drawing.Size(179, 20)
        Me.PNo1TextBoxX.TabIndex = 3
        Me.PNo1TextBoxX.WatermarkText = "08012345678"
        '
        'AgeRangeComboBox
        '
        Me.AgeRangeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgeRangeComboBox.FormattingEnabled = True
        Me.AgeRangeComboBox.Items.AddRange(New Object() {"0 - 1", "1 - 5", "5 - 10", "10 - 18", "18 - 24", "24 - 31", "31 - 40", "40 - 41", "41 - 50", "50 - 60", "60 - 70", "70 - 80", "80 - 90", ">90"})
        Me.AgeRangeComboBox.Location = New System.Drawing.Point(383, 51)
        Me.AgeRangeComboBox.Name = "AgeRangeComboBox"
        Me.AgeRangeComboBox.Size = New System.Drawing.Size(103, 21)
        Me.AgeRangeComboBox.TabIndex = 6
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(6, 82)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(90, 23)
        Me.LabelX1.TabIndex = 31
        Me.LabelX1.Text = "Phone Number:"
        '
        'EQuaLabel
        '
        Me.EQuaLabel.BackgroundStyle.Class = ""
        Me.EQuaLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EQuaLabel.Location = New System.Drawing.Point(6, 111)
        Me.EQuaLabel.Name = "EQuaLabel"
        Me.EQuaLabel.Size = New System.Drawing.Size(92, 23)
        Me.EQuaLabel.TabIndex = 33
        Me.EQuaLabel.Text = "Contact Address:"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(287, 49)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(59, 23)
        Me.LabelX5.TabIndex = 31
        Me.LabelX5.Text = "Age:"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 19)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "Surname:"
        '
        'SNameTextBox
        '
        '
        '
        '
        Me.SNameTextBox.Border.Class = "TextBoxBorder"
        Me.SNameTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SNameTextBox.Location = New System.Drawing.Point(102, 19)
        Me.SNameTextBox.Name = "SNameTextBox"
        Me.SNameTextBox.Size = New System.Drawing.Size(179, 20)
        Me.SNameTextBox.TabIndex = 0
        '
        'PNo2TextBox
        '
        '
        '
        '
        Me.PNo2TextBox.Border.Class = "TextBoxBorder"
        Me.PNo2TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PNo2TextBox.Location = New System.Drawing.Point(383, 82)
        Me.PNo2TextBox.Name = "PNo2TextBox"
        Me.PNo2TextBox.Size = New System.Drawing.Size(179, 20)
        Me.PNo2TextBox.TabIndex = 7
        Me.PNo2TextBox.WatermarkText = "08012345678"
        '
        'MaleRadioButton
        '
        Me.MaleRadioButton.AutoSize = True
        Me.MaleRadioButton.Location = New System.Drawing.Point(102, 52)
        Me.MaleRadioButton.Name = "MaleRadioButton"
        Me.MaleRadioButton.Size = New System.Drawing.Size(48, 17)
        Me.MaleRadioButton.TabIndex = 1
        Me.MaleRadioButton.TabStop = True
        Me.MaleRadioButton.Text = "Male"
        Me.MaleRadioButton.UseVisualStyleBackColor = True
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(287, 82)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(90, 23)
        Me.LabelX11.TabIndex = 29
        Me.LabelX11.Text = "Phone Number:"
        '
        'FemaleRadioButton
        '
        Me.FemaleRadioButton.AutoSize = True
        Me.FemaleRadioButton.Location = New System.Drawing.Point(168, 52)
        Me.FemaleRadioButton.Name = "FemaleRadioButton"
        Me.FemaleRadioButton.Size = New System.Drawing.Size(59, 17)
        Me.FemaleRadioButton.TabIndex = 2
        Me.FemaleRadioButton.TabStop = True
        Me.FemaleRadioButton.Text = "Female"
        Me.FemaleRadioButton.UseVisualStyleBackColor = True
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 48)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 21)
        Me.LabelX4.TabIndex = 13
        Me.LabelX4.Text = "Select Sex:"
        '
        'FNameTextBox
        '
        '
        '
        '
        Me.FNameTextBox.Border.Class = "TextBoxBorder"
        Me.FNameTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FNameTextBox.Location = New System.Drawing.Point(383, 19)
        Me.FNameTextBox.Name = "FNameTextBox"
        Me.FNameTextBox.Size = New System.Drawing.Size(179, 20)
        Me.FNameTextBox.TabIndex = 5
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(287, 16)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(59, 23)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "Firstname:"
        '
        'NewCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 233)
        Me.Controls.Add(Me.GroupBox3)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NewCustomer"
        Me.Text = "NewCustomer"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents AgeRangeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EQuaLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PNo2TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents FemaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents FNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PNo1TextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents OAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
