' Checks a user's mail account by logging in to the chosen provider's SMTP server and sending one
' message from the address to itself. Load fills parallel host and port arrays that are indexed by
' the provider list position. Verify validates the fields through Assign, sends the test mail, and
' on success hands the account and server details to SendSMS before closing with a Yes result.
' Failures show a message box and leave the form open.
Imports System.Net.Mail

Public Class VerifyMail
    Dim Email As String
    Dim Password As String
    Dim SMTPName(3) As String
    Dim SMTPPort(3) As Integer
    ''' <summary>
    ''' Returns False at the first empty field or missing provider choice, after showing a message;
    ''' Email and Password are stored only as each check passes.
    ''' </summary>
    Private Function Assign() As Boolean
        If USNameTextBox.Text <> "" Then
            Email = USNameTextBox.Text
        Else
            MsgBox("Check all Feilds Please", vbCritical, "Empty feild")
            Return False
        End If

        If PasswordTextBox.Text <> "" Then
            Password = PasswordTextBox.Text
        Else
            MsgBox("Check all Feilds Please", vbCritical, "Empty feild")
            Return False
        End If
        ' SelectedIndex is -1 when nothing is chosen, and it later indexes SMTPName and SMTPPort,
        ' so this check stops a -1 lookup.
        If ProvoderComboBox.SelectedIndex >= 0 Then
        Else
            MsgBox("Please Select Provider", vbCritical, "Empty feild")
            Return False
        End If
       
        Return True

    End Function

    Private Sub ShowPsWCheckBoxX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPsWCheckBoxX.CheckedChanged
     
        If ShowPsWCheckBoxX.Checked Then
            PasswordTextBox.PasswordChar = "*"
        Else
            PasswordTextBox.PasswordChar = ""

        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub VerifyMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Entry order must match the provider list order, since position 0 in the combo box
        ' selects index 0 here.
        SMTPName(0) = "smtp.gmail.com"
        SMTPPort(0) = 587
        SMTPName(1) = "smtp.yahoo.com"
        SMTPPort(1) = 587
        SMTPName(2) = "smtp.hotmail.com"
        SMTPPort(2) = 587
    End Sub
    Private Sub VerifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyButton.Click

        If Assign() Then
            Try


                ' Using disposes the client once the test send returns or throws.
                Using mySmtpClient As New SmtpClient(SMTPName(ProvoderComboBox.SelectedIndex), SMTPPort(Me.ProvoderComboBox.SelectedIndex))
                ' Create the credentials to send username and password.
                Dim myCredentials = New System.Net.NetworkCredential(Email, Password)

                'Add credentials to smtp client
                mySmtpClient.Credentials = myCredentials

                mySmtpClient.Send(Email, Email, "noreply@mailcheck.example", "")
                End Using
                ' Reached only if Send did not throw, so SendSMS receives details that just
                ' worked.
                SendSMS.setMailDetails(Email, Password)
                SendSMS.setSMTPDetails(SMTPName(Me.ProvoderComboBox.SelectedIndex), SMTPPort(Me.ProvoderComboBox.SelectedIndex))
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Catch ex As System.Net.Sockets.SocketException
                MsgBox(ex.Message & "Your Net Work Connection is either too Slow" & vbCrLf & "Or No Network Connection", MsgBoxStyle.Critical, ex.ToString.Substring(4, 20))

            Catch ex As System.Net.Mail.SmtpException
                MsgBox(ex.Message & "Check Your Network Connection", MsgBoxStyle.Critical, ex.ToString.Substring(4, 20))
            Catch ex As System.Net.WebException
                MsgBox(ex.Message.Substring(0, 30) & "w", MsgBoxStyle.Critical, ex.ToString())
            Catch ex As Exception
                ' The inner Try swallows any error raised while building or showing this message.
                Try

                    MsgBox(ex.ToString.Substring(0, 50))
                Catch ex1 As Exception
                End Try
            End Try

        End If
        ' Closes only after a successful test send; otherwise the user can correct input or retry.
        If Me.DialogResult = Windows.Forms.DialogResult.Yes Then Me.Close()
    End Sub


    End Class
