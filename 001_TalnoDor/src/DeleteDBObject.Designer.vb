<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeleteDBObject
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeleteDBObject))
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.DeleteComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.ItemRadioButton = New System.Windows.Forms.RadioButton
        Me.StaffRadioButton = New System.Windows.Forms.RadioButton
        Me.CustomerRadioButton = New System.Windows.Forms.RadioButton
        Me.GenericRadioButton = New System.Windows.Forms.RadioButton
        Me.StockRadioButton = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(348, 34)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 24)
        Me.DeleteButton.TabIndex = 0
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'DeleteComboBox
        '
        Me.DeleteComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DeleteComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DeleteComboBox.FormattingEnabled = True
        Me.DeleteComboBox.Location = New System.Drawing.Point(93, 36)
        Me.DeleteComboBox.Name = "DeleteComboBox"
        Me.DeleteComboBox.Size = New System.Drawing.Size(247, 21)
        Me.DeleteComboBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Name:"
        '
        'ItemRadioButton
        '
        Me.ItemRadioButton.AutoSize = True
        Me.ItemRadioButton.Checked = True
        Me.ItemRadioButton.Location = New System.Drawing.Point(29, 7)
        Me.ItemRadioButton.Name = "ItemRadioButton"
        Me.ItemRadioButton.Size = New System.Drawing.Size(73, 17)
        Me.ItemRadioButton.TabIndex = 3
        Me.ItemRadioButton.TabStop = True
        Me.ItemRadioButton.Text = "Shop Item"
        Me.ItemRadioButton.UseVisualStyleBackColor = True
        '
        'StaffRadioButton
        '
        Me.StaffRadioButton.AutoSize = True
        Me.StaffRadioButton.Location = New System.Drawing.Point(108, 7)
        Me.StaffRadioButton.Name = "StaffRadioButton"
        Me.StaffRadioButton.Size = New System.Drawing.Size(47, 17)
        Me.StaffRadioButton.TabIndex = 4
        Me.StaffRadioButton.Text = "Staff"
        Me.StaffRadioButton.UseVisualStyleBackColor = True
        '
        'CustomerRadioButton
        '
        Me.CustomerRadioButton.AutoSize = True
        Me.CustomerRadioButton.Location = New System.Drawing.Point(161, 7)
        Me.CustomerRadioButton.Name = "CustomerRadioButton"
        Me.CustomerRadioButton.Size = New System.Drawing.Size(69, 17)
        Me.CustomerRadioButton.TabIndex = 5
        Me.CustomerRadioButton.Text = "Customer"
        Me.CustomerRadioButton.UseVisualStyleBackColor = True
        '
        'GenericRadioButton
        '
        Me.GenericRadioButton.AutoSize = True
        Me.GenericRadioButton.Location = New System.Drawing.Point(236, 7)
        Me.GenericRadioButton.Name = "GenericRadioButton"
        Me.GenericRadioButton.Size = New System.Drawing.Size(88, 17)
        Me.GenericRadioButton.TabIndex = 6
        Me.GenericRadioButton.Text = "Generic Drug"
        Me.GenericRadioButton.UseVisualStyleBackColor = True
        '
        'StockRadioButton
        '
        Me.StockRadioButton.AutoSize = True
        Me.StockRadioButton.Location = New System.Drawing.Point(327, 7)
        Me.StockRadioButton.Name = "StockRadioButton"
        Me.StockRadioButton.Size = New System.Drawing.Size(83, 17)
        Me.StockRadioButton.TabIndex = 7
        Me.StockRadioButton.Text = "Stock Table"
        Me.StockRadioButton.UseVisualStyleBackColor = True
        Me.StockRadioButton.Visible = False
        '
        'DeleteDBObject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(423, 58)
        Me.Controls.Add(Me.StockRadioButton)
        Me.Controls.Add(Me.GenericRadioButton)
        Me.Controls.Add(Me.CustomerRadioButton)
        Me.Controls.Add(Me.StaffRadioButton)
        Me.Controls.Add(Me.ItemRadioButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DeleteComboBox)
        Me.Controls.Add(Me.DeleteButton)
        Me.ForeColor = System.Drawing.SystemColors.Info
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DeleteDBObject"
        Me.Text = "Delete Database Object"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents DeleteComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ItemRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents StaffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CustomerRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GenericRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents StockRadioButton As System.Windows.Forms.RadioButton
End Class
