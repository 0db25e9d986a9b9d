<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewGenericDrug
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.AddPharmaNameButton = New System.Windows.Forms.Button
        Me.CategoryLabel = New System.Windows.Forms.Label
        Me.PharmacologicalNameComboBox = New System.Windows.Forms.ComboBox
        Me.CloseButtonX = New DevComponents.DotNetBar.ButtonX
        Me.AddNewGButtonX = New DevComponents.DotNetBar.ButtonX
        Me.WeightDoseRadioButton = New System.Windows.Forms.RadioButton
        Me.AdultDoseRadioButton = New System.Windows.Forms.RadioButton
        Me.GenericUseTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GenericNameTextBox = New System.Windows.Forms.TextBox
        Me.GenericNameLabel = New System.Windows.Forms.Label
        Me.OtherInfoTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChildrenDoseTextBox = New System.Windows.Forms.TextBox
        Me.ChildrenDoseLabel = New System.Windows.Forms.Label
        Me.AdultDoseTextBox = New System.Windows.Forms.TextBox
        Me.StorageTextBox = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.WarningTextBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.AddPharmaNameButton)
        Me.PanelEx1.Controls.Add(Me.CategoryLabel)
        Me.PanelEx1.Controls.Add(Me.PharmacologicalNameComboBox)
        Me.PanelEx1.Controls.Add(Me.CloseButtonX)
        Me.PanelEx1.Controls.Add(Me.AddNewGButtonX)
        Me.PanelEx1.Controls.Add(Me.WeightDoseRadioButton)
        Me.PanelEx1.Controls.Add(Me.AdultDoseRadioButton)
        Me.PanelEx1.Controls.Add(Me.GenericUseTextBox)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.GenericNameTextBox)
        Me.PanelEx1.Controls.Add(Me.GenericNameLabel)
        Me.PanelEx1.Controls.Add(Me.OtherInfoTextBox)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.ChildrenDoseTextBox)
        Me.PanelEx1.Controls.Add(Me.ChildrenDoseLabel)
        Me.PanelEx1.Controls.Add(Me.AdultDoseTextBox)
        Me.PanelEx1.Controls.Add(Me.StorageTextBox)
        Me.PanelEx1.Controls.Add(Me.Label31)
        Me.PanelEx1.Controls.Add(Me.WarningTextBox)
        Me.PanelEx1.Controls.Add(Me.Label32)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(680, 307)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'AddPharmaNameButton
        '
        Me.AddPharmaNameButton.Location = New System.Drawing.Point(630, 66)
        Me.AddPharmaNameButton.Name = "AddPharmaNameButton"
        Me.AddPharmaNameButton.Size = New System.Drawing.Size(38, 23)
        Me.AddPharmaNameButton.TabIndex = 6
        Me.AddPharmaNameButton.Text = "New"
        Me.AddPharmaNameButton.UseVisualStyleBackColor = True
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.Location = New System.Drawing.Point(342, 57)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(133, 42)
        Me.CategoryLabel.TabIndex = 71
        Me.CategoryLabel.Text = "Pharmacological Name:"
        '
        'PharmacologicalNameComboBox
        '
        Me.PharmacologicalNameComboBox.DisplayMember = "Name"
        Me.PharmacologicalNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PharmacologicalNameComboBox.FormattingEnabled = True
        Me.PharmacologicalNameComboBox.Location = New System.Drawing.Point(483, 66)
        Me.PharmacologicalNameComboBox.Name = "PharmacologicalNameComboBox"
        Me.PharmacologicalNameComboBox.Size = New System.Drawing.Size(147, 21)
        Me.PharmacologicalNameComboBox.TabIndex = 3
        Me.PharmacologicalNameComboBox.ValueMember = "Code"
        '
        'CloseButtonX
        '
        Me.CloseButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CloseButtonX.Image = My.Resources.Resources.close
        Me.CloseButtonX.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.CloseButtonX.Location = New System.Drawing.Point(483, 251)
        Me.CloseButtonX.Name = "CloseButtonX"
        Me.CloseButtonX.Size = New System.Drawing.Size(90, 47)
        Me.CloseButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CloseButtonX.TabIndex = 7
        Me.CloseButtonX.Text = "Close!"
        '
        'AddNewGButtonX
        '
        Me.AddNewGButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddNewGButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddNewGButtonX.Image = My.Resources.Resources.add
        Me.AddNewGButtonX.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.AddNewGButtonX.Location = New System.Drawing.Point(251, 251)
        Me.AddNewGButtonX.Name = "AddNewGButtonX"
        Me.AddNewGButtonX.Size = New System.Drawing.Size(85, 47)
        Me.AddNewGButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.AddNewGButtonX.TabIndex = 6
        Me.AddNewGButtonX.Text = "ADD"
        '
        'WeightDoseRadioButton
        '
        Me.WeightDoseRadioButton.AutoSize = True
        Me.WeightDoseRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightDoseRadioButton.Location = New System.Drawing.Point(6, 118)
        Me.WeightDoseRadioButton.Name = "WeightDoseRadioButton"
        Me.WeightDoseRadioButton.Size = New System.Drawing.Size(141, 19)
        Me.WeightDoseRadioButton.TabIndex = 66
        Me.WeightDoseRadioButton.Text = "Dosage By Weight"
        Me.WeightDoseRadioButton.UseVisualStyleBackColor = True
        '
        'AdultDoseRadioButton
        '
        Me.AdultDoseRadioButton.AutoSize = True
        Me.AdultDoseRadioButton.Checked = True
        Me.AdultDoseRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdultDoseRadioButton.Location = New System.Drawing.Point(6, 101)
        Me.AdultDoseRadioButton.Name = "AdultDoseRadioButton"
        Me.AdultDoseRadioButton.Size = New System.Drawing.Size(110, 19)
        Me.AdultDoseRadioButton.TabIndex = 65
        Me.AdultDoseRadioButton.TabStop = True
        Me.AdultDoseRadioButton.Text = "Adult Dosage"
        Me.AdultDoseRadioButton.UseVisualStyleBackColor = True
        '
        'GenericUseTextBox
        '
        Me.GenericUseTextBox.Location = New System.Drawing.Point(148, 149)
        Me.GenericUseTextBox.Multiline = True
        Me.GenericUseTextBox.Name = "GenericUseTextBox"
        Me.GenericUseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GenericUseTextBox.Size = New System.Drawing.Size(188, 96)
        Me.GenericUseTextBox.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 27)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "General Use:"
        '
        'GenericNameTextBox
        '
        Me.GenericNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenericNameTextBox.Location = New System.Drawing.Point(151, 57)
        Me.GenericNameTextBox.Name = "GenericNameTextBox"
        Me.GenericNameTextBox.Size = New System.Drawing.Size(185, 23)
        Me.GenericNameTextBox.TabIndex = 0
        '
        'GenericNameLabel
        '
        Me.GenericNameLabel.AutoSize = True
        Me.GenericNameLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenericNameLabel.Location = New System.Drawing.Point(12, 57)
        Me.GenericNameLabel.Name = "GenericNameLabel"
        Me.GenericNameLabel.Size = New System.Drawing.Size(108, 17)
        Me.GenericNameLabel.TabIndex = 61
        Me.GenericNameLabel.Text = "Generic Name:"
        '
        'OtherInfoTextBox
        '
        Me.OtherInfoTextBox.Location = New System.Drawing.Point(483, 149)
        Me.OtherInfoTextBox.Multiline = True
        Me.OtherInfoTextBox.Name = "OtherInfoTextBox"
        Me.OtherInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OtherInfoTextBox.Size = New System.Drawing.Size(188, 96)
        Me.OtherInfoTextBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(339, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 62)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Other Optional Information"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(680, 37)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Add New Generic Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChildrenDoseTextBox
        '
        Me.ChildrenDoseTextBox.Location = New System.Drawing.Point(483, 100)
        Me.ChildrenDoseTextBox.Multiline = True
        Me.ChildrenDoseTextBox.Name = "ChildrenDoseTextBox"
        Me.ChildrenDoseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ChildrenDoseTextBox.Size = New System.Drawing.Size(188, 36)
        Me.ChildrenDoseTextBox.TabIndex = 4
        '
        'ChildrenDoseLabel
        '
        Me.ChildrenDoseLabel.AutoSize = True
        Me.ChildrenDoseLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChildrenDoseLabel.Location = New System.Drawing.Point(339, 101)
        Me.ChildrenDoseLabel.Name = "ChildrenDoseLabel"
        Me.ChildrenDoseLabel.Size = New System.Drawing.Size(125, 17)
        Me.ChildrenDoseLabel.TabIndex = 56
        Me.ChildrenDoseLabel.Text = "Children Dosage:"
        '
        'AdultDoseTextBox
        '
        Me.AdultDoseTextBox.Location = New System.Drawing.Point(148, 100)
        Me.AdultDoseTextBox.Multiline = True
        Me.AdultDoseTextBox.Name = "AdultDoseTextBox"
        Me.AdultDoseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AdultDoseTextBox.Size = New System.Drawing.Size(188, 36)
        Me.AdultDoseTextBox.TabIndex = 1
        '
        'StorageTextBox
        '
        Me.StorageTextBox.Location = New System.Drawing.Point(159, 551)
        Me.StorageTextBox.Multiline = True
        Me.StorageTextBox.Name = "StorageTextBox"
        Me.StorageTextBox.Size = New System.Drawing.Size(188, 106)
        Me.StorageTextBox.TabIndex = 45
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(29, 561)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 17)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Storage:"
        '
        'WarningTextBox
        '
        Me.WarningTextBox.Location = New System.Drawing.Point(497, 548)
        Me.WarningTextBox.Multiline = True
        Me.WarningTextBox.Name = "WarningTextBox"
        Me.WarningTextBox.Size = New System.Drawing.Size(188, 106)
        Me.WarningTextBox.TabIndex = 43
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(353, 561)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 17)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Warning"
        '
        'NewGenericDrug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 307)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Name = "NewGenericDrug"
        Me.Text = "New Generic Drug"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GenericNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GenericNameLabel As System.Windows.Forms.Label
    Friend WithEvents OtherInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChildrenDoseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChildrenDoseLabel As System.Windows.Forms.Label
    Friend WithEvents AdultDoseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StorageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents WarningTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GenericUseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WeightDoseRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AdultDoseRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AddNewGButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddPharmaNameButton As System.Windows.Forms.Button
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents PharmacologicalNameComboBox As System.Windows.Forms.ComboBox
End Class
