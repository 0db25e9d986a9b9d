Imports MySql.Data.MySqlClient
Public Class ReSubscribe
    Private Queries As New Sqltexts
    Private Acom As New MySql.Data.MySqlClient.MySqlCommand
    Private Acon As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' Runs the stored last-open-date update on the shared command, which relies on New having
    ''' attached the connection.
    ''' </summary>
    Sub update()
        Acom.CommandText = Queries.UpdateLstOpnDate
        Acom.ExecuteNonQuery()
    End Sub
    Private ActivationCode As String

    Sub New()
        Try
            Acom.Connection = Acon
            ' The typed text is executed directly as the command text; any failure is caught and
            ' ignored, so New returns silently.
            ActivationCode = InputBox("Please Enter Activation Code Here")
            Acom.CommandText = ActivationCode
            Acom.ExecuteNonQuery()


        Catch ex As Exception

        End Try

    End Sub


End Class
