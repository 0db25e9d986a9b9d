<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Choose_Database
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Choose_Database))
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.UnTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PsWTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LoginButton = New DevComponents.DotNetBar.ButtonX()
        Me.DBLabel = New System.Windows.Forms.Label()
        Me.AdminCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.StaffCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.UNLabel = New System.Windows.Forms.Label()
        Me.ReButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ServerNameTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Location = New System.Drawing.Point(205, 123)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(75, 23)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'UnTextBox
        '
        Me.UnTextBox.Location = New System.Drawing.Point(88, 38)
        Me.UnTextBox.MaxLength = 20
        Me.UnTextBox.Name = "UnTextBox"
        Me.UnTextBox.Size = New System.Drawing.Size(194, 20)
        Me.UnTextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(11, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Username:"
        '
        'PsWTextBox
        '
        Me.PsWTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PsWTextBox.Location = New System.Drawing.Point(88, 66)
        Me.PsWTextBox.MaxLength = 20
        Me.PsWTextBox.Name = "PsWTextBox"
        Me.PsWTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PsWTextBox.Size = New System.Drawing.Size(194, 20)
        Me.PsWTextBox.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(11, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Password:"
        '
        'LoginButton
        '
        Me.LoginButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LoginButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.LoginButton.Location = New System.Drawing.Point(125, 122)
        Me.LoginButton.Name = "LoginButton"
        Me.LoginButton.Size = New System.Drawing.Size(75, 23)
        Me.LoginButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LoginButton.TabIndex = 5
        Me.LoginButton.Text = "Login"
        '
        'DBLabel
        '
        Me.DBLabel.AutoSize = True
        Me.DBLabel.Location = New System.Drawing.Point(30, 128)
        Me.DBLabel.Name = "DBLabel"
        Me.DBLabel.Size = New System.Drawing.Size(0, 13)
        Me.DBLabel.TabIndex = 8
        '
        'AdminCheckBox
        '
        '
        '
        '
        Me.AdminCheckBox.BackgroundStyle.Class = ""
        Me.AdminCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdminCheckBox.Location = New System.Drawing.Point(75, 94)
        Me.AdminCheckBox.Name = "AdminCheckBox"
        Me.AdminCheckBox.Size = New System.Drawing.Size(98, 23)
        Me.AdminCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AdminCheckBox.TabIndex = 3
        Me.AdminCheckBox.Text = "Administrator"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 94)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(55, 23)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Login As "
        '
        'StaffCheckBox
        '
        '
        '
        '
        Me.StaffCheckBox.BackgroundStyle.Class = ""
        Me.StaffCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StaffCheckBox.Location = New System.Drawing.Point(165, 94)
        Me.StaffCheckBox.Name = "StaffCheckBox"
        Me.StaffCheckBox.Size = New System.Drawing.Size(66, 23)
        Me.StaffCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StaffCheckBox.TabIndex = 4
        Me.StaffCheckBox.Text = "Staff"
        '
        'UNLabel
        '
        Me.UNLabel.AutoSize = True
        Me.UNLabel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.UNLabel.Location = New System.Drawing.Point(11, 122)
        Me.UNLabel.Name = "UNLabel"
        Me.UNLabel.Size = New System.Drawing.Size(75, 13)
        Me.UNLabel.TabIndex = 14
        Me.UNLabel.Text = "Not Logged In"
        '
        'ReButtonX
        '
        Me.ReButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ReButtonX.Location = New System.Drawing.Point(126, 122)
        Me.ReButtonX.Name = "ReButtonX"
        Me.ReButtonX.Size = New System.Drawing.Size(75, 23)
        Me.ReButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ReButtonX.TabIndex = 15
        Me.ReButtonX.Text = "Login"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 30)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Server Name  IP Address:"
        '
        'ServerNameTextBox
        '
        Me.ServerNameTextBox.Location = New System.Drawing.Point(88, 8)
        Me.ServerNameTextBox.MaxLength = 20
        Me.ServerNameTextBox.Name = "ServerNameTextBox"
        Me.ServerNameTextBox.Size = New System.Drawing.Size(194, 20)
        Me.ServerNameTextBox.TabIndex = 16
        '
        'Choose_Database
        '
        Me.AcceptButton = Me.LoginButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelButton = Me.ExitButton
        Me.ClientSize = New System.Drawing.Size(288, 155)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ServerNameTextBox)
        Me.Controls.Add(Me.UNLabel)
        Me.Controls.Add(Me.StaffCheckBox)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.AdminCheckBox)
        Me.Controls.Add(Me.DBLabel)
        Me.Controls.Add(Me.LoginButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PsWTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UnTextBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.ReButtonX)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Choose_Database"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents UnTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PsWTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LoginButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DBLabel As System.Windows.Forms.Label
    Friend WithEvents AdminCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents StaffCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents UNLabel As System.Windows.Forms.Label
    Friend WithEvents ReButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ServerNameTextBox As System.Windows.Forms.TextBox

End Class
