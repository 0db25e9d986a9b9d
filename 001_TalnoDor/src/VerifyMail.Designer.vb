<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerifyMail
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
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.VerifyButton = New System.Windows.Forms.Button()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.USNameTextBox = New System.Windows.Forms.TextBox()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.ProvoderComboBox = New System.Windows.Forms.ComboBox()
        Me.ShowPsWCheckBoxX = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SuspendLayout()
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(12, 12)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 20)
        Me.LabelX6.TabIndex = 11
        Me.LabelX6.Text = "Email Address:"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(93, 38)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(146, 20)
        Me.PasswordTextBox.TabIndex = 10
        '
        'VerifyButton
        '
        Me.VerifyButton.Location = New System.Drawing.Point(93, 91)
        Me.VerifyButton.Name = "VerifyButton"
        Me.VerifyButton.Size = New System.Drawing.Size(75, 23)
        Me.VerifyButton.TabIndex = 9
        Me.VerifyButton.Text = "Verify@"
        Me.VerifyButton.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 20)
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "Password"
        '
        'USNameTextBox
        '
        Me.USNameTextBox.Location = New System.Drawing.Point(93, 12)
        Me.USNameTextBox.Name = "USNameTextBox"
        Me.USNameTextBox.Size = New System.Drawing.Size(162, 20)
        Me.USNameTextBox.TabIndex = 14
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Location = New System.Drawing.Point(180, 91)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(75, 23)
        Me.ExitButton.TabIndex = 15
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(12, 64)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 20)
        Me.LabelX2.TabIndex = 16
        Me.LabelX2.Text = "Provider"
        '
        'ProvoderComboBox
        '
        Me.ProvoderComboBox.FormattingEnabled = True
        Me.ProvoderComboBox.Items.AddRange(New Object() {"Gmail", "Yahoo", "Hotmail"})
        Me.ProvoderComboBox.Location = New System.Drawing.Point(93, 64)
        Me.ProvoderComboBox.Name = "ProvoderComboBox"
        Me.ProvoderComboBox.Size = New System.Drawing.Size(162, 21)
        Me.ProvoderComboBox.TabIndex = 13
        '
        'ShowPsWCheckBoxX
        '
        '
        '
        '
        Me.ShowPsWCheckBoxX.BackgroundStyle.Class = ""
        Me.ShowPsWCheckBoxX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ShowPsWCheckBoxX.Location = New System.Drawing.Point(237, 38)
        Me.ShowPsWCheckBoxX.Name = "ShowPsWCheckBoxX"
        Me.ShowPsWCheckBoxX.Size = New System.Drawing.Size(24, 20)
        Me.ShowPsWCheckBoxX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ShowPsWCheckBoxX.TabIndex = 17
        '
        'VerifyMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(263, 114)
        Me.Controls.Add(Me.ShowPsWCheckBoxX)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.USNameTextBox)
        Me.Controls.Add(Me.ProvoderComboBox)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.VerifyButton)
        Me.DoubleBuffered = True
        Me.Name = "VerifyMail"
        Me.Text = "VerifyMail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VerifyButton As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents USNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProvoderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ShowPsWCheckBoxX As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
