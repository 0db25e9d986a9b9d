''' <summary>
''' Works as a small date-choosing dialog with three modes: a month with its year, a single calendar
''' day, or a year alone. Before showing the form, the caller sets one Choosing flag. Load then
''' shows only the controls that mode needs and sets the form's height. When the user clicks
''' Selected, the form fills DayChosen, MonthChosen and YearChosen, using 0 for parts the mode does
''' not use. After a Yes confirmation it sets DialogResult to OK, clears the flag and hides the
''' form. The form is hidden rather than closed, so the caller can still read the public fields
''' afterwards.
''' </summary>
Public Class MonthPicker
    Public DayChosen As Integer
    Public MonthChosen As Integer
    Public YearChosen As Integer
    Public ChoosingMonth As Boolean
    Public ChoosingDay As Boolean
    Public ChoosingYear As Boolean

    Private Sub SelectedButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedButton.Click
        ' This check comes before the day and year branches. The month combo index starts at zero,
        ' so index 2 gives MonthChosen 3 (March).
        If ComboBoxMonth.SelectedIndex > -1 And ComboBoxYear.SelectedIndex > -1 And ChoosingMonth Then
            DayChosen = 0
            MonthChosen = ComboBoxMonth.SelectedIndex + 1
            YearChosen = CInt(ComboBoxYear.SelectedItem)
            ' Only Yes confirms the choice. No or Cancel leave the dialog open, but the chosen
            ' fields have already been overwritten.
            If MsgBox("Are You Sure you Choose " & MonthName(MonthChosen) & ", " & YearChosen, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Verify Month") = MsgBoxResult.Yes Then
                Me.DialogResult = DialogResult.OK
                ChoosingMonth = False
                Me.Hide()
            End If
        ElseIf ChoosingDay And Not MonthCalendarAdv1.SelectedDate = Nothing Then
            Me.DayChosen = MonthCalendarAdv1.SelectedDate.Day
            Me.MonthChosen = MonthCalendarAdv1.SelectedDate.Month
            Me.YearChosen = MonthCalendarAdv1.SelectedDate.Year
            If MsgBox("Are You Sure you Choose " & MonthName(MonthChosen) & ", " & DayChosen & ", " & YearChosen, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Verify Month") = MsgBoxResult.Yes Then
                Me.DialogResult = DialogResult.OK
                ChoosingDay = False
                Me.Hide()
            End If
        ElseIf ChoosingYear And ComboBoxYear.SelectedIndex > -1 Then
            DayChosen = 0
            MonthChosen = 0
            YearChosen = CInt(ComboBoxYear.SelectedItem)
            If MsgBox("Are You Sure you Choose Year " & YearChosen & "?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Verify Month") = MsgBoxResult.Yes Then
                Me.DialogResult = DialogResult.OK
                ChoosingYear = False
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub MonthPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The calendar always opens on yesterday, whichever mode is in use.
        MonthCalendarAdv1.SelectedDate = Now.AddDays(-1)

        ' If more than one flag is set, year mode takes precedence over day mode, and day mode
        ' over month mode.
        If ChoosingYear Then
            ComboBoxMonth.Visible = False
            ' Modes that use only the combo boxes get a short form of height 55, while day mode
            ' uses 155 to fit the calendar.
            Me.Height = 55
            ComboBoxYear.Visible = True
            MonthCalendarAdv1.Visible = False
            DayChosen = 0
            MonthChosen = 0
            YearChosen = 0
        ElseIf ChoosingDay Then
            Me.Height = 155
            ComboBoxMonth.Visible = False
            ComboBoxYear.Visible = False
            MonthCalendarAdv1.Visible = True
            ChoosingDay = True
        ElseIf ChoosingMonth Then
            Me.Height = 55
            ComboBoxMonth.Visible = True
            ComboBoxYear.Visible = True
            MonthCalendarAdv1.Visible = False
            DayChosen = 0
            MonthChosen = 0
            YearChosen = 0
        End If
    End Sub

End Class
