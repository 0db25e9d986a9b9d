<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateTimePicker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateTimePicker))
        Me.MonthCalendarAdv1 = New DevComponents.Editors.DateTimeAdv.MonthCalendarAdv
        Me.MonthCalendarAdv2 = New DevComponents.Editors.DateTimeAdv.MonthCalendarAdv
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'MonthCalendarAdv1
        '
        Me.MonthCalendarAdv1.AnnuallyMarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv1.AutoSize = True
        '
        '
        '
        Me.MonthCalendarAdv1.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.MonthCalendarAdv1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv1.BackgroundStyle.BorderBottomWidth = 1
        Me.MonthCalendarAdv1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MonthCalendarAdv1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv1.BackgroundStyle.BorderLeftWidth = 1
        Me.MonthCalendarAdv1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv1.BackgroundStyle.BorderRightWidth = 1
        Me.MonthCalendarAdv1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv1.BackgroundStyle.BorderTopWidth = 1
        Me.MonthCalendarAdv1.BackgroundStyle.Class = ""
        Me.MonthCalendarAdv1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        '
        '
        '
        Me.MonthCalendarAdv1.CommandsBackgroundStyle.Class = ""
        Me.MonthCalendarAdv1.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.MonthCalendarAdv1.ContainerControlProcessDialogKey = True
        Me.MonthCalendarAdv1.DisplayMonth = New Date(2011, 10, 1, 0, 0, 0, 0)
        Me.MonthCalendarAdv1.Location = New System.Drawing.Point(0, 19)
        Me.MonthCalendarAdv1.MarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv1.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv1.Name = "MonthCalendarAdv1"
        '
        '
        '
        Me.MonthCalendarAdv1.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.MonthCalendarAdv1.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.MonthCalendarAdv1.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.MonthCalendarAdv1.NavigationBackgroundStyle.Class = ""
        Me.MonthCalendarAdv1.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.MonthCalendarAdv1.Size = New System.Drawing.Size(170, 128)
        Me.MonthCalendarAdv1.TabIndex = 0
        Me.MonthCalendarAdv1.Text = "MonthCalendarAdv1"
        Me.MonthCalendarAdv1.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'MonthCalendarAdv2
        '
        Me.MonthCalendarAdv2.AnnuallyMarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv2.AutoSize = True
        '
        '
        '
        Me.MonthCalendarAdv2.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.MonthCalendarAdv2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv2.BackgroundStyle.BorderBottomWidth = 1
        Me.MonthCalendarAdv2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MonthCalendarAdv2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv2.BackgroundStyle.BorderLeftWidth = 1
        Me.MonthCalendarAdv2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv2.BackgroundStyle.BorderRightWidth = 1
        Me.MonthCalendarAdv2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.MonthCalendarAdv2.BackgroundStyle.BorderTopWidth = 1
        Me.MonthCalendarAdv2.BackgroundStyle.Class = ""
        Me.MonthCalendarAdv2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        '
        '
        '
        Me.MonthCalendarAdv2.CommandsBackgroundStyle.Class = ""
        Me.MonthCalendarAdv2.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.MonthCalendarAdv2.ContainerControlProcessDialogKey = True
        Me.MonthCalendarAdv2.DisplayMonth = New Date(2011, 10, 1, 0, 0, 0, 0)
        Me.MonthCalendarAdv2.Location = New System.Drawing.Point(176, 19)
        Me.MonthCalendarAdv2.MarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv2.MonthlyMarkedDates = New Date(-1) {}
        Me.MonthCalendarAdv2.Name = "MonthCalendarAdv2"
        '
        '
        '
        Me.MonthCalendarAdv2.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.MonthCalendarAdv2.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.MonthCalendarAdv2.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.MonthCalendarAdv2.NavigationBackgroundStyle.Class = ""
        Me.MonthCalendarAdv2.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.MonthCalendarAdv2.Size = New System.Drawing.Size(170, 128)
        Me.MonthCalendarAdv2.TabIndex = 1
        Me.MonthCalendarAdv2.Text = "MonthCalendarAdv2"
        Me.MonthCalendarAdv2.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX1.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(0, -6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "DateFrom"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(176, -4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "DateTo"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX1.Location = New System.Drawing.Point(0, 149)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(348, 18)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "OK"
        '
        'DateTimePicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 167)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.MonthCalendarAdv2)
        Me.Controls.Add(Me.MonthCalendarAdv1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateTimePicker"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DateTimePicker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MonthCalendarAdv1 As DevComponents.Editors.DateTimeAdv.MonthCalendarAdv
    Friend WithEvents MonthCalendarAdv2 As DevComponents.Editors.DateTimeAdv.MonthCalendarAdv
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
