Imports System.Windows.Forms

Public Class EnterPassword


    Private Sub EnterPassword_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked

        MsgBox("You are Currently Suspended" & vbCr & "Please Enter Your PassWord in the Space Provoded", MsgBoxStyle.Exclamation, "Resume Login")

    End Sub

    ''' <summary>
    ''' The entered text is trimmed and compared with the saved password setting. A match sets the
    ''' OK result and marks StartUp as logged in; a mismatch keeps the form open for another try.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Trim(Me.TextBox1.Text) = My.Settings.Password Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            StartUp.LoggedIn = True
            Me.Close()
        Else
            MsgBox("Password Incorrect")
        End If

    End Sub

    Private Sub EnterPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The result is reset to None on every load, so an OK from an earlier showing cannot close
        ' the form early.
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub
End Class
