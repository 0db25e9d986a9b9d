''' <summary>
''' Shown on its own thread (Database.Wait) while a long query fills a grid; the caller aborts
''' that thread when the grid is filled. Mono's window system does not survive a window on this
''' second thread while the first one draws, so the wait keeps no window open: it holds the
''' thread until the abort comes.
''' </summary>
Public Class PleaseWait
    Inherits System.Windows.Forms.Form

    ''' <summary>Waits, inside a Finally block where an abort is held back, until the abort is asked for.</summary>
    Public Shadows Function ShowDialog() As DialogResult
        Try
        Finally
            Do Until (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) <> 0
                Threading.Thread.Sleep(20)
            Loop
        End Try
        Return DialogResult.OK
    End Function
End Class
