<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewClinicalDrug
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewClinicalDrug))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.CloseButtonX = New DevComponents.DotNetBar.ButtonX
        Me.AddNewButtonX = New DevComponents.DotNetBar.ButtonX
        Me.PharmaNameTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.IndicationsTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ContradictionsTextBox = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.PhCologyTextBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.PharmaDoseTextBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ChemConstituentTextBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CBNameTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CGNameTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.TextBox1)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.CGNameTextBox)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.CBNameTextBox)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.CloseButtonX)
        Me.PanelEx1.Controls.Add(Me.AddNewButtonX)
        Me.PanelEx1.Controls.Add(Me.PharmaNameTextBox)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.IndicationsTextBox)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.ContradictionsTextBox)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.PhCologyTextBox)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Controls.Add(Me.PharmaDoseTextBox)
        Me.PanelEx1.Controls.Add(Me.Label28)
        Me.PanelEx1.Controls.Add(Me.ChemConstituentTextBox)
        Me.PanelEx1.Controls.Add(Me.Label29)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(672, 505)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'CloseButtonX
        '
        Me.CloseButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.CloseButtonX.Image = CType(resources.GetObject("CloseButtonX.Image"), System.Drawing.Image)
        Me.CloseButtonX.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.CloseButtonX.Location = New System.Drawing.Point(319, 448)
        Me.CloseButtonX.Name = "CloseButtonX"
        Me.CloseButtonX.Size = New System.Drawing.Size(149, 47)
        Me.CloseButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CloseButtonX.TabIndex = 8
        '
        'AddNewButtonX
        '
        Me.AddNewButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddNewButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.AddNewButtonX.Image = CType(resources.GetObject("AddNewButtonX.Image"), System.Drawing.Image)
        Me.AddNewButtonX.ImageFixedSize = New System.Drawing.Size(70, 50)
        Me.AddNewButtonX.Location = New System.Drawing.Point(179, 448)
        Me.AddNewButtonX.Name = "AddNewButtonX"
        Me.AddNewButtonX.Size = New System.Drawing.Size(106, 50)
        Me.AddNewButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.AddNewButtonX.TabIndex = 7
        '
        'PharmaNameTextBox
        '
        Me.PharmaNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PharmaNameTextBox.Location = New System.Drawing.Point(117, 54)
        Me.PharmaNameTextBox.Name = "PharmaNameTextBox"
        Me.PharmaNameTextBox.Size = New System.Drawing.Size(126, 23)
        Me.PharmaNameTextBox.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 36)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Pharmacological Name:"
        '
        'IndicationsTextBox
        '
        Me.IndicationsTextBox.Location = New System.Drawing.Point(117, 220)
        Me.IndicationsTextBox.Multiline = True
        Me.IndicationsTextBox.Name = "IndicationsTextBox"
        Me.IndicationsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IndicationsTextBox.Size = New System.Drawing.Size(188, 106)
        Me.IndicationsTextBox.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Indications:"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(672, 37)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Add New Clinical Pharmacological Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContradictionsTextBox
        '
        Me.ContradictionsTextBox.Location = New System.Drawing.Point(478, 220)
        Me.ContradictionsTextBox.Multiline = True
        Me.ContradictionsTextBox.Name = "ContradictionsTextBox"
        Me.ContradictionsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ContradictionsTextBox.Size = New System.Drawing.Size(188, 106)
        Me.ContradictionsTextBox.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(348, 227)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 23)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "Contraindications:"
        '
        'PhCologyTextBox
        '
        Me.PhCologyTextBox.Location = New System.Drawing.Point(117, 332)
        Me.PhCologyTextBox.Multiline = True
        Me.PhCologyTextBox.Name = "PhCologyTextBox"
        Me.PhCologyTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PhCologyTextBox.Size = New System.Drawing.Size(188, 106)
        Me.PhCologyTextBox.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 350)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Pharmacology"
        '
        'PharmaDoseTextBox
        '
        Me.PharmaDoseTextBox.Location = New System.Drawing.Point(478, 108)
        Me.PharmaDoseTextBox.Multiline = True
        Me.PharmaDoseTextBox.Name = "PharmaDoseTextBox"
        Me.PharmaDoseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PharmaDoseTextBox.Size = New System.Drawing.Size(188, 106)
        Me.PharmaDoseTextBox.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(348, 111)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 71)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "Pharmacological Dosage:"
        '
        'ChemConstituentTextBox
        '
        Me.ChemConstituentTextBox.Location = New System.Drawing.Point(117, 108)
        Me.ChemConstituentTextBox.Multiline = True
        Me.ChemConstituentTextBox.Name = "ChemConstituentTextBox"
        Me.ChemConstituentTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ChemConstituentTextBox.Size = New System.Drawing.Size(188, 106)
        Me.ChemConstituentTextBox.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(7, 115)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 55)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "Chemical Constituents:"
        '
        'CBNameTextBox
        '
        Me.CBNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNameTextBox.Location = New System.Drawing.Point(323, 54)
        Me.CBNameTextBox.Name = "CBNameTextBox"
        Me.CBNameTextBox.Size = New System.Drawing.Size(98, 23)
        Me.CBNameTextBox.TabIndex = 62
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(249, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 41)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Common BrandName"
        '
        'CGNameTextBox
        '
        Me.CGNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CGNameTextBox.Location = New System.Drawing.Point(514, 54)
        Me.CGNameTextBox.Name = "CGNameTextBox"
        Me.CGNameTextBox.Size = New System.Drawing.Size(145, 23)
        Me.CGNameTextBox.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(427, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 41)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Common GenericName"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(477, 332)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(188, 106)
        Me.TextBox1.TabIndex = 66
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(367, 350)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Side Effects"
        '
        'NewClinicalDrug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 505)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NewClinicalDrug"
        Me.Text = "New Clinical / Pharmacological Drug"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ContradictionsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PhCologyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PharmaDoseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ChemConstituentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IndicationsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PharmaNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AddNewButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CBNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CGNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
