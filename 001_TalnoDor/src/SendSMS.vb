''' <summary>
''' Keeps the mail account and SMTP server that VerifyMail checked, for the messages the program
''' sends.
''' </summary>
Public Module SendSMS
    Public Email As String
    Public Password As String
    Public SMTPHost As String
    Public SMTPPort As Integer

    Public Sub setMailDetails(ByVal email As String, ByVal password As String)
        SendSMS.Email = email
        SendSMS.Password = password
    End Sub

    Public Sub setSMTPDetails(ByVal host As String, ByVal port As Integer)
        SMTPHost = host
        SMTPPort = port
    End Sub
End Module
