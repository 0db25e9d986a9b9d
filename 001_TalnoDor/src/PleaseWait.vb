''' <summary>
''' Shown on its own thread (Database.Wait) while a long query fills a grid; the caller aborts
''' that thread when the grid is filled, and the abort closes the form.
''' </summary>
Public Class PleaseWait
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "TalnoDor"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        ControlBox = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(260, 60)
        Controls.Add(New Label With {.Text = "Please Wait...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub

    ''' <summary>Shows the form until its thread is aborted; the form is closed either way.</summary>
    Public Shadows Function ShowDialog() As DialogResult
        Try
            Return MyBase.ShowDialog()
        Finally
            If Not IsDisposed Then Close()
        End Try
    End Function
End Class
