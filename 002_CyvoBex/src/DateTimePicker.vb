''' <summary>
''' Modal picker that stores a date range taken from two calendars into public fields for the caller
''' to read after the dialog returns.
''' </summary>
Public Class DateTimePicker
    Public DateFrom As Date
    Public DateTo As Date
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Only an end date strictly later than the start returns OK; equal or reversed dates
        ' return Cancel and leave DateFrom and DateTo unchanged.
        If MonthCalendarAdv2.SelectedDate > MonthCalendarAdv1.SelectedDate Then
            DateFrom = MonthCalendarAdv1.SelectedDate
            DateTo = MonthCalendarAdv2.SelectedDate
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf MonthCalendarAdv2.SelectedDate > MonthCalendarAdv1.SelectedDate Then
            Me.DialogResult = Windows.Forms.DialogResult.No
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        ' Hidden rather than disposed, so the caller can still read DateFrom and DateTo.
        Me.Hide()
    End Sub
End Class
