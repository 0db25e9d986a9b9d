<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerifyUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerifyUser))
        Me.UnTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PsWTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LoginButton = New DevComponents.DotNetBar.ButtonX()
        Me.ReButtonX = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StaffNameLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UnTextBox
        '
        Me.UnTextBox.Location = New System.Drawing.Point(88, 40)
        Me.UnTextBox.MaxLength = 20
        Me.UnTextBox.Name = "UnTextBox"
        Me.UnTextBox.Size = New System.Drawing.Size(194, 20)
        Me.UnTextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(11, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Username:"
        '
        'PsWTextBox
        '
        Me.PsWTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PsWTextBox.Location = New System.Drawing.Point(88, 68)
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
        Me.Label3.Location = New System.Drawing.Point(11, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Password:"
        '
        'LoginButton
        '
        Me.LoginButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LoginButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.LoginButton.Location = New System.Drawing.Point(126, 94)
        Me.LoginButton.Name = "LoginButton"
        Me.LoginButton.Size = New System.Drawing.Size(75, 23)
        Me.LoginButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LoginButton.TabIndex = 5
        Me.LoginButton.Text = "Login"
        '
        'ReButtonX
        '
        Me.ReButtonX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReButtonX.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ReButtonX.Location = New System.Drawing.Point(207, 94)
        Me.ReButtonX.Name = "ReButtonX"
        Me.ReButtonX.Size = New System.Drawing.Size(75, 23)
        Me.ReButtonX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ReButtonX.TabIndex = 15
        Me.ReButtonX.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Current User Name:"
        '
        'StaffNameLabel
        '
        Me.StaffNameLabel.AutoSize = True
        Me.StaffNameLabel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.StaffNameLabel.Location = New System.Drawing.Point(117, 24)
        Me.StaffNameLabel.Name = "StaffNameLabel"
        Me.StaffNameLabel.Size = New System.Drawing.Size(0, 13)
        Me.StaffNameLabel.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label4.Font = New System.Drawing.Font("Matura MT Script Capitals", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(26, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(241, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Please Confirm Your Login Information"
        '
        'VerifyUser
        '
        Me.AcceptButton = Me.LoginButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 124)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StaffNameLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LoginButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PsWTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UnTextBox)
        Me.Controls.Add(Me.ReButtonX)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VerifyUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UnTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PsWTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LoginButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StaffNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
