<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewVendor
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PhoneNoTextBox = New System.Windows.Forms.TextBox
        Me.LocationTextBox = New System.Windows.Forms.TextBox
        Me.ViewAllButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Dim CodeLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label = New System.Windows.Forms.Label
        CodeLabel = New System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(6, 89)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(54, 16)
        Label1.TabIndex = 21
        Label1.Text = "Location:"
        '
        'CodeLabel
        '
        CodeLabel.AutoSize = True
        CodeLabel.Location = New System.Drawing.Point(6, 28)
        CodeLabel.Name = "CodeLabel"
        CodeLabel.Size = New System.Drawing.Size(41, 16)
        CodeLabel.TabIndex = 12
        CodeLabel.Text = "Name:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(6, 62)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(61, 16)
        Label2.TabIndex = 23
        Label2.Text = "Phone No:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Label2)
        Me.GroupBox1.Controls.Add(Me.PhoneNoTextBox)
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(Me.LocationTextBox)
        Me.GroupBox1.Controls.Add(Me.ViewAllButton)
        Me.GroupBox1.Controls.Add(Me.ExitButton)
        Me.GroupBox1.Controls.Add(Me.AddButton)
        Me.GroupBox1.Controls.Add(CodeLabel)
        Me.GroupBox1.Controls.Add(Me.NameTextBox)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 223)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Put in the Vendor Information"
        '
        'PhoneNoTextBox
        '
        Me.PhoneNoTextBox.Location = New System.Drawing.Point(78, 59)
        Me.PhoneNoTextBox.Name = "PhoneNoTextBox"
        Me.PhoneNoTextBox.Size = New System.Drawing.Size(200, 22)
        Me.PhoneNoTextBox.TabIndex = 1
        '
        'LocationTextBox
        '
        Me.LocationTextBox.Location = New System.Drawing.Point(78, 85)
        Me.LocationTextBox.Multiline = True
        Me.LocationTextBox.Name = "LocationTextBox"
        Me.LocationTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LocationTextBox.Size = New System.Drawing.Size(200, 96)
        Me.LocationTextBox.TabIndex = 2
        '
        'ViewAllButton
        '
        Me.ViewAllButton.Location = New System.Drawing.Point(146, 187)
        Me.ViewAllButton.Name = "ViewAllButton"
        Me.ViewAllButton.Size = New System.Drawing.Size(60, 23)
        Me.ViewAllButton.TabIndex = 4
        Me.ViewAllButton.Text = "&View All"
        Me.ViewAllButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Location = New System.Drawing.Point(214, 187)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(60, 23)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "&Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AddButton.Location = New System.Drawing.Point(78, 187)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(60, 23)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Text = "&Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(78, 25)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(200, 22)
        Me.NameTextBox.TabIndex = 0
        '
        'NewVendor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 223)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "NewVendor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NewVendor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ViewAllButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneNoTextBox As System.Windows.Forms.TextBox
End Class
