''' <summary>
''' Runs the UpdateLstOpnDate statement from Sqltexts against the MySQL database in settings,
''' opening and closing the connection on each call.
''' </summary>
Public Class ReSubscribe
    Private Queries As New Sqltexts
    Private Acom As New MySql.Data.MySqlClient.MySqlCommand
    Private Acon As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' This is a field initializer, so the dialog appears whenever an instance is created.
    ''' </summary>
    Private ActivationCode As String = InputBox("Please Enter Activation Code Here", "")

    Sub update()
        Acom.Connection = Acon
        Acon.Open()
        Try
            Acom.CommandText = Queries.UpdateLstOpnDate
            Acom.ExecuteNonQuery()
        Finally
            Acon.Close()
        End Try
    End Sub
End Class
