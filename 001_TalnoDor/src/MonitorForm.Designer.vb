<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonitorForm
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
        Me.MonitorTextBoxX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'MonitorTextBoxX
        '
        Me.MonitorTextBoxX.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.MonitorTextBoxX.Border.Class = "TextBoxBorder"
        Me.MonitorTextBoxX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MonitorTextBoxX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonitorTextBoxX.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonitorTextBoxX.ForeColor = System.Drawing.Color.Yellow
        Me.MonitorTextBoxX.Location = New System.Drawing.Point(0, 0)
        Me.MonitorTextBoxX.Multiline = True
        Me.MonitorTextBoxX.Name = "MonitorTextBoxX"
        Me.MonitorTextBoxX.ReadOnly = True
        Me.MonitorTextBoxX.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MonitorTextBoxX.Size = New System.Drawing.Size(284, 262)
        Me.MonitorTextBoxX.TabIndex = 0
        '
        'MonitorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.MonitorTextBoxX)
        Me.Name = "MonitorForm"
        Me.Text = "Activity Monitor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MonitorTextBoxX As DevComponents.DotNetBar.Controls.TextBoxX
End Class
