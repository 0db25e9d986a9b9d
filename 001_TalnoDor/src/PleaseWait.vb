''' <summary>
''' Shown on its own thread (Database.Wait) while a long query fills a grid; the caller aborts
''' that thread when the grid is filled, and the abort closes the form.
''' </summary>
Public Class PleaseWait
    Inherits System.Windows.Forms.Form

    Private WithEvents AbortTimer As New Timer With {.Interval = 50}

    Public Sub New()
        ' The message is the caption: the form draws nothing, since drawing on this second thread
        ' while the main thread draws corrupts memory under Mono.
        Text = "Please Wait..."
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        ControlBox = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(260, 60)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    End Sub

    ''' <summary>
    ''' Shows the form until its thread is asked to abort. The dialog runs inside a Finally block,
    ''' where an abort waits: the form sees the request, closes itself, and the abort then ends the
    ''' thread without breaking into a window operation.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Try
        Finally
            AbortTimer.Start()
            ShowDialog = MyBase.ShowDialog()
            AbortTimer.Stop()
        End Try
    End Function

    Private Sub AbortTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles AbortTimer.Tick
        If (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) <> 0 Then Close()
    End Sub
End Class
