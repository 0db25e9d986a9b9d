<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUsers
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
        Dim CodeLabel As System.Windows.Forms.Label
        Dim NameLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim labell2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUsers))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NewPWordTextBox = New System.Windows.Forms.TextBox
        Me.OPWordTextBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.OUNameTextBox = New System.Windows.Forms.TextBox
        Me.NUNameTextBox = New System.Windows.Forms.TextBox
        CodeLabel = New System.Windows.Forms.Label
        NameLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        labell2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CodeLabel
        '
        CodeLabel.AutoSize = True
        CodeLabel.Location = New System.Drawing.Point(6, 28)
        CodeLabel.Name = "CodeLabel"
        CodeLabel.Size = New System.Drawing.Size(78, 16)
        CodeLabel.TabIndex = 12
        CodeLabel.Text = "Old Usename:"
        '
        'NameLabel
        '
        NameLabel.AutoSize = True
        NameLabel.Location = New System.Drawing.Point(6, 54)
        NameLabel.Name = "NameLabel"
        NameLabel.Size = New System.Drawing.Size(87, 16)
        NameLabel.TabIndex = 14
        NameLabel.Text = "New Username:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(6, 85)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(80, 16)
        Label1.TabIndex = 21
        Label1.Text = "Old Password:"
        '
        'labell2
        '
        labell2.AutoSize = True
        labell2.Location = New System.Drawing.Point(6, 115)
        labell2.Name = "Label2"
        labell2.Size = New System.Drawing.Size(85, 16)
        labell2.TabIndex = 23
        labell2.Text = "New Password:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(labell2)
        Me.GroupBox1.Controls.Add(Me.NewPWordTextBox)
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(Me.OPWordTextBox)
        Me.GroupBox1.Controls.Add(Me.ExitButton)
        Me.GroupBox1.Controls.Add(Me.AddButton)
        Me.GroupBox1.Controls.Add(CodeLabel)
        Me.GroupBox1.Controls.Add(Me.OUNameTextBox)
        Me.GroupBox1.Controls.Add(NameLabel)
        Me.GroupBox1.Controls.Add(Me.NUNameTextBox)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(284, 167)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Edit User Autentication Information"
        '
        'NewPWordTextBox
        '
        Me.NewPWordTextBox.Location = New System.Drawing.Point(101, 111)
        Me.NewPWordTextBox.Name = "NewPWordTextBox"
        Me.NewPWordTextBox.Size = New System.Drawing.Size(177, 22)
        Me.NewPWordTextBox.TabIndex = 22
        '
        'OPWordTextBox
        '
        Me.OPWordTextBox.Location = New System.Drawing.Point(101, 81)
        Me.OPWordTextBox.Name = "OPWordTextBox"
        Me.OPWordTextBox.Size = New System.Drawing.Size(177, 22)
        Me.OPWordTextBox.TabIndex = 2
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Location = New System.Drawing.Point(208, 138)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(70, 23)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "&Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AddButton.Location = New System.Drawing.Point(118, 138)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(70, 23)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Text = "Update"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'OUNameTextBox
        '
        Me.OUNameTextBox.Location = New System.Drawing.Point(101, 25)
        Me.OUNameTextBox.Name = "OUNameTextBox"
        Me.OUNameTextBox.Size = New System.Drawing.Size(177, 22)
        Me.OUNameTextBox.TabIndex = 0
        '
        'NUNameTextBox
        '
        Me.NUNameTextBox.Location = New System.Drawing.Point(99, 53)
        Me.NUNameTextBox.Name = "NUNameTextBox"
        Me.NUNameTextBox.Size = New System.Drawing.Size(179, 22)
        Me.NUNameTextBox.TabIndex = 1
        '
        'EditUsers
        '
        Me.AcceptButton = Me.AddButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 169)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditUsers"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit User Autentication"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OPWordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents OUNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NUNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewPWordTextBox As System.Windows.Forms.TextBox
End Class
