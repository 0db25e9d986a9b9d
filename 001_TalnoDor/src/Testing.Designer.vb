<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Testing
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
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.CheckBoxItem1 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem3 = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ComboBoxItem3 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboItem20 = New DevComponents.Editors.ComboItem
        Me.ComboItem21 = New DevComponents.Editors.ComboItem
        Me.ComboItem22 = New DevComponents.Editors.ComboItem
        Me.ComboItem23 = New DevComponents.Editors.ComboItem
        Me.ComboItem24 = New DevComponents.Editors.ComboItem
        Me.ComboItem25 = New DevComponents.Editors.ComboItem
        Me.ComboItem26 = New DevComponents.Editors.ComboItem
        Me.ComboItem27 = New DevComponents.Editors.ComboItem
        Me.ComboItem28 = New DevComponents.Editors.ComboItem
        Me.ComboItem29 = New DevComponents.Editors.ComboItem
        Me.ComboItem30 = New DevComponents.Editors.ComboItem
        Me.ComboItem31 = New DevComponents.Editors.ComboItem
        Me.ComboItem32 = New DevComponents.Editors.ComboItem
        Me.ComboItem33 = New DevComponents.Editors.ComboItem
        Me.ComboItem34 = New DevComponents.Editors.ComboItem
        Me.ComboItem35 = New DevComponents.Editors.ComboItem
        Me.ComboItem36 = New DevComponents.Editors.ComboItem
        Me.ComboItem37 = New DevComponents.Editors.ComboItem
        Me.ComboItem38 = New DevComponents.Editors.ComboItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.TextBoxItem2 = New DevComponents.DotNetBar.TextBoxItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem
        Me.ComboBoxItem4 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem
        Me.One1 = New DevComponents.Editors.ComboItem
        Me.One5 = New DevComponents.Editors.ComboItem
        Me.Two = New DevComponents.Editors.ComboItem
        Me.Two5 = New DevComponents.Editors.ComboItem
        Me.Three = New DevComponents.Editors.ComboItem
        Me.Three5 = New DevComponents.Editors.ComboItem
        Me.Four = New DevComponents.Editors.ComboItem
        Me.Four5 = New DevComponents.Editors.ComboItem
        Me.Five = New DevComponents.Editors.ComboItem
        Me.Five5 = New DevComponents.Editors.ComboItem
        Me.Six = New DevComponents.Editors.ComboItem
        Me.Six5 = New DevComponents.Editors.ComboItem
        Me.Sevn = New DevComponents.Editors.ComboItem
        Me.Sevn5 = New DevComponents.Editors.ComboItem
        Me.Eigt = New DevComponents.Editors.ComboItem
        Me.Eigt5 = New DevComponents.Editors.ComboItem
        Me.Nine = New DevComponents.Editors.ComboItem
        Me.Nine5 = New DevComponents.Editors.ComboItem
        Me.Ten = New DevComponents.Editors.ComboItem
        Me.ComboBoxItem1 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.ComboItem18 = New DevComponents.Editors.ComboItem
        Me.ComboItem19 = New DevComponents.Editors.ComboItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.ComboBoxItem2 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.StatusLabel = New DevComponents.DotNetBar.LabelItem
        Me.ToolStripProgressBar = New DevComponents.DotNetBar.ProgressBarItem
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer
        Me.SuspendLayout()
        '
        'ButtonItem1
        '
        Me.ButtonItem1.FontBold = True
        Me.ButtonItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CheckBoxItem1, Me.CheckBoxItem2, Me.CheckBoxItem3, Me.CheckBoxItem4, Me.ButtonItem2})
        Me.ButtonItem1.Text = "Selling Mode"
        '
        'CheckBoxItem1
        '
        Me.CheckBoxItem1.AutoCollapseOnClick = False
        Me.CheckBoxItem1.Name = "CheckBoxItem1"
        Me.CheckBoxItem1.Text = "Wholesales"
        '
        'CheckBoxItem2
        '
        Me.CheckBoxItem2.AutoCollapseOnClick = False
        Me.CheckBoxItem2.Checked = True
        Me.CheckBoxItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxItem2.Name = "CheckBoxItem2"
        Me.CheckBoxItem2.Text = "Retail"
        '
        'CheckBoxItem3
        '
        Me.CheckBoxItem3.AutoCollapseOnClick = False
        Me.CheckBoxItem3.Name = "CheckBoxItem3"
        Me.CheckBoxItem3.Text = "Supermarket"
        '
        'CheckBoxItem4
        '
        Me.CheckBoxItem4.AutoCollapseOnClick = False
        Me.CheckBoxItem4.Name = "CheckBoxItem4"
        Me.CheckBoxItem4.Text = "Others"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoCheckOnClick = True
        Me.ButtonItem2.AutoCollapseOnClick = False
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Checked = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ComboBoxItem3})
        Me.ButtonItem2.Text = "Consultation"
        '
        'ComboBoxItem3
        '
        Me.ComboBoxItem3.AutoCollapseOnClick = False
        Me.ComboBoxItem3.ComboWidth = 50
        Me.ComboBoxItem3.DropDownHeight = 106
        Me.ComboBoxItem3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ComboBoxItem3.ItemHeight = 17
        Me.ComboBoxItem3.Items.AddRange(New Object() {Me.ComboItem20, Me.ComboItem21, Me.ComboItem22, Me.ComboItem23, Me.ComboItem24, Me.ComboItem25, Me.ComboItem26, Me.ComboItem27, Me.ComboItem28, Me.ComboItem29, Me.ComboItem30, Me.ComboItem31, Me.ComboItem32, Me.ComboItem33, Me.ComboItem34, Me.ComboItem35, Me.ComboItem36, Me.ComboItem37, Me.ComboItem38})
        Me.ComboBoxItem3.Name = "ComboBoxItem3"
        Me.ComboBoxItem3.Stretch = True
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "1"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "1.5"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "2"
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "2.5"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "3"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "3.5"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "4"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "4.5"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "5"
        '
        'ComboItem29
        '
        Me.ComboItem29.Text = "5.5"
        '
        'ComboItem30
        '
        Me.ComboItem30.Text = "6"
        '
        'ComboItem31
        '
        Me.ComboItem31.Text = "6.5"
        '
        'ComboItem32
        '
        Me.ComboItem32.Text = "7"
        '
        'ComboItem33
        '
        Me.ComboItem33.Text = "7.5"
        '
        'ComboItem34
        '
        Me.ComboItem34.Text = "8"
        '
        'ComboItem35
        '
        Me.ComboItem35.Text = "8.5"
        '
        'ComboItem36
        '
        Me.ComboItem36.Text = "9"
        '
        'ComboItem37
        '
        Me.ComboItem37.Text = "9.5"
        '
        'ComboItem38
        '
        Me.ComboItem38.Text = "10"
        '
        'LabelItem5
        '
        Me.LabelItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem5.ForeColor = System.Drawing.Color.White
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.Text = "Current Customer Serial Number"
        '
        'TextBoxItem2
        '
        Me.TextBoxItem2.Name = "TextBoxItem2"
        Me.TextBoxItem2.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'ButtonItem8
        '
        Me.ButtonItem8.FontBold = True
        Me.ButtonItem8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Set Sales"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.FontBold = True
        Me.ButtonItem9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Reset Sales"
        '
        'LabelItem6
        '
        Me.LabelItem6.BackColor = System.Drawing.Color.Purple
        Me.LabelItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem6.ForeColor = System.Drawing.Color.White
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.Text = "Choose Existing Customer Here"
        '
        'ComboBoxItem4
        '
        Me.ComboBoxItem4.DropDownHeight = 106
        Me.ComboBoxItem4.Name = "ComboBoxItem4"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.FontBold = True
        Me.ButtonItem10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Use Name"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.FontBold = True
        Me.ButtonItem11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Use Serial"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.FontBold = True
        Me.ButtonItem12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "New Customer"
        '
        'LabelItem7
        '
        Me.LabelItem7.Name = "LabelItem7"
        Me.LabelItem7.Text = "LabelItem2"
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.BackStyle.Class = ""
        Me.ProgressBarItem1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarItem1.ChunkGradientAngle = 0
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        '
        'One1
        '
        Me.One1.Text = "1"
        '
        'One5
        '
        Me.One5.Text = "1.5"
        '
        'Two
        '
        Me.Two.Text = "2"
        '
        'Two5
        '
        Me.Two5.Text = "2.5"
        '
        'Three
        '
        Me.Three.Text = "3"
        '
        'Three5
        '
        Me.Three5.Text = "3.5"
        '
        'Four
        '
        Me.Four.Text = "4"
        '
        'Four5
        '
        Me.Four5.Text = "4.5"
        '
        'Five
        '
        Me.Five.Text = "5"
        '
        'Five5
        '
        Me.Five5.Text = "5.5"
        '
        'Six
        '
        Me.Six.Text = "6"
        '
        'Six5
        '
        Me.Six5.Text = "6.5"
        '
        'Sevn
        '
        Me.Sevn.Text = "7"
        '
        'Sevn5
        '
        Me.Sevn5.Text = "7.5"
        '
        'Eigt
        '
        Me.Eigt.Text = "8"
        '
        'Eigt5
        '
        Me.Eigt5.Text = "8"
        '
        'Nine
        '
        Me.Nine.Text = "9"
        '
        'Nine5
        '
        Me.Nine5.Text = "9.5"
        '
        'Ten
        '
        Me.Ten.Text = "10"
        '
        'ComboBoxItem1
        '
        Me.ComboBoxItem1.DropDownHeight = 106
        Me.ComboBoxItem1.Name = "ComboBoxItem1"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "1.5"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "2"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "2.5"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "3"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "3.5"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "4"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "4.5"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "5"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "5.5"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "6"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "6.5"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "7"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "7.5"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "8"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "8"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "9"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "9.5"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "10"
        '
        'LabelItem3
        '
        Me.LabelItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem3.ForeColor = System.Drawing.Color.White
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Text = "Current Customer Serial Number"
        '
        'TextBoxItem1
        '
        Me.TextBoxItem1.Name = "TextBoxItem1"
        Me.TextBoxItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'ButtonItem3
        '
        Me.ButtonItem3.FontBold = True
        Me.ButtonItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Set Sales"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.FontBold = True
        Me.ButtonItem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Reset Sales"
        '
        'LabelItem4
        '
        Me.LabelItem4.BackColor = System.Drawing.Color.Purple
        Me.LabelItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem4.ForeColor = System.Drawing.Color.White
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "Choose Existing Customer Here"
        '
        'ComboBoxItem2
        '
        Me.ComboBoxItem2.DropDownHeight = 106
        Me.ComboBoxItem2.Name = "ComboBoxItem2"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.FontBold = True
        Me.ButtonItem5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Use Name"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.FontBold = True
        Me.ButtonItem6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Use Serial"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.FontBold = True
        Me.ButtonItem7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "New Customer"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Text = "LabelItem2"
        '
        'ToolStripProgressBar
        '
        Me.ToolStripProgressBar.BackStyle.Class = ""
        Me.ToolStripProgressBar.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ToolStripProgressBar.ChunkGradientAngle = 0
        Me.ToolStripProgressBar.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ToolStripProgressBar.Name = "ToolStripProgressBar"
        Me.ToolStripProgressBar.RecentlyUsed = False
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "POS Sale Inforamtion"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(262, 146)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "ButtonX1"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(1085, 565)
        Me.ReportViewer1.TabIndex = 2
        '
        'Testing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1085, 565)
        Me.Controls.Add(Me.ButtonX1)
        Me.DoubleBuffered = True
        Me.Name = "Testing"
        Me.Text = "Testing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents One1 As DevComponents.Editors.ComboItem
    Friend WithEvents One5 As DevComponents.Editors.ComboItem
    Friend WithEvents Two As DevComponents.Editors.ComboItem
    Friend WithEvents Two5 As DevComponents.Editors.ComboItem
    Friend WithEvents Three As DevComponents.Editors.ComboItem
    Friend WithEvents Three5 As DevComponents.Editors.ComboItem
    Friend WithEvents Four As DevComponents.Editors.ComboItem
    Friend WithEvents Four5 As DevComponents.Editors.ComboItem
    Friend WithEvents Five As DevComponents.Editors.ComboItem
    Friend WithEvents Five5 As DevComponents.Editors.ComboItem
    Friend WithEvents Six As DevComponents.Editors.ComboItem
    Friend WithEvents Six5 As DevComponents.Editors.ComboItem
    Friend WithEvents Sevn As DevComponents.Editors.ComboItem
    Friend WithEvents Sevn5 As DevComponents.Editors.ComboItem
    Friend WithEvents Eigt As DevComponents.Editors.ComboItem
    Friend WithEvents Eigt5 As DevComponents.Editors.ComboItem
    Friend WithEvents Nine As DevComponents.Editors.ComboItem
    Friend WithEvents Nine5 As DevComponents.Editors.ComboItem
    Friend WithEvents Ten As DevComponents.Editors.ComboItem
    Friend WithEvents ComboBoxItem1 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ComboBoxItem2 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ToolStripProgressBar As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents DockContainerItem1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxItem1 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem3 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem4 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboBoxItem3 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem29 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem30 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem31 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem32 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem33 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem34 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem35 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem36 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem37 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem38 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem2 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ComboBoxItem4 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
End Class
