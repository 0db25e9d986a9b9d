Namespace My
    ''' <summary>
    ''' Starts the point of sale: the cashier logs in through VerifyUser, then POS opens.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            ' Changes made to My.Settings during the session are written back on exit.
            Me.SaveMySettingsOnExit = True
            ' The application exits when POS closes, even if other forms are still open.
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CyvoBex.POS
        End Sub

        Protected Overrides Function OnStartup(ByVal eventArgs As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            ' A result other than OK makes OnStartup return False, which ends the application
            ' before OnCreateMainForm runs, so POS is never created.
            If VerifyUser.ShowDialog() <> DialogResult.OK Then Return False
            Return MyBase.OnStartup(eventArgs)
        End Function
    End Class
End Namespace
