Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' Form for changing a user's name and password: it checks the inputs, runs the update, reports the
''' result and records an event row, or an error row if something fails.
''' </summary>
Public Class EditUsers
 
    Private OUName As String
    Private NUName As String
    Private OPWord As String
    Private NPWord As String
    Private dateEntered As Date
    Private Queries As Sqltexts = New Sqltexts()
    ''' <summary>
    ''' Opened only just before a command runs and closed again in the Finally blocks, so it is
    ''' never left open between clicks.
    ''' </summary>
    Private Acon As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' Its Connection is assigned in the Load handler, so every command run here depends on Load
    ''' having completed first.
    ''' </summary>
    Private Acom As MySqlCommand = New MySqlCommand()


    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        Dim Result As MsgBoxResult
        Dim RowsEffected As Integer
        Dim Record As String

        Try

            Result = MsgBox("Are You Sure All Fields are Carefully Entered" & vbNewLine & "If Yes Click OK", MsgBoxStyle.OkCancel, "Input Validation")

            If Result = MsgBoxResult.Ok Then

                ' All four boxes must be non-empty; a box holding only spaces still passes this
                ' check.
                If OUNameTextBox.Text <> "" And NUNameTextBox.Text <> "" And OPWordTextBox.Text <> "" And NewPWordTextBox.Text <> "" Then
                    Try
                        OUName = OUNameTextBox.Text
                        NUName = NUNameTextBox.Text
                        OPWord = OPWordTextBox.Text
                        NPWord = NewPWordTextBox.Text
                        dateEntered = Today()

                        ' The new password is passed before the old one, which is the reverse of
                        ' the order used for the names.
                        Acom.CommandText = Queries.UpdateUsers(OUName, NUName, NPWord, OPWord)

                        ' A user cannot edit their own account. Exit Sub still runs both Finally
                        ' blocks, so the inputs are cleared and the connection is closed.
                        If OUName = StaffUserName Then
                            MsgBox("Current User Cannot Edit Itself Please Inform Admin")
                            Exit Sub
                        Else
                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                        End If

                        RowsEffected = Acom.ExecuteNonQuery()

                        ' Nothing equals zero for an Integer, so an update that matches no rows is
                        ' reported as an unknown username.
                        If RowsEffected = Nothing Then
                            MsgBox("Username not Found")
                            Exit Sub
                        End If

                        Record = "You have Succcesfully Updated User" & vbCr & OUName & vbCr & "New Username = : " & NUName

                        ' The message box result becomes the form's DialogResult; on a modally
                        ' shown form, any value other than None ends the dialog.
                        Me.DialogResult = MsgBox(Record)

                        ' The audit entry names the new username and the logged-in staff member,
                        ' reusing the same command object.
                        Acom.CommandText = Queries.InsertEvent("Updated UserInformation  " + NUName, StaffUserName, Now())

                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If

                        Acom.ExecuteNonQuery()

                    Catch ex As Exception

                        ' The error is shown first and then logged to the database; if logging
                        ' fails, that failure is silently ignored.
                        Try
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")

                            Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now())

                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If

                            Acom.ExecuteNonQuery()

                        Catch x As Exception

                        Finally

                            Try
                                If Acon.State = ConnectionState.Open Then
                                    Acon.Close()
                                End If

                            Catch z As Exception

                            End Try
                        End Try
                    Finally
                        ' Runs on success, on failure and on an early exit, so the form is always
                        ' reset for the next entry.
                        OUNameTextBox.Text = ""
                        NUNameTextBox.Text = ""
                        OPWordTextBox.Text = ""
                        NewPWordTextBox.Text = ""
                        OUNameTextBox.Focus()
                    End Try
                Else
                    MsgBox("Please Input a valid Value or Number")
                End If
            End If
        Catch y As Exception

        Finally

            ' The state check makes this safe to run even when an inner block has already closed
            ' the connection.
            Try
                If Acon.State = ConnectionState.Open Then
                    Acon.Close()
                End If

            Catch z As Exception

            End Try
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        Me.Close()
    End Sub

    Private Sub ViewAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the stored settings into the shared staff variables and marks the user as not logged
    ''' in.
    ''' </summary>
    Private Sub New_Category_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Acom.Connection = Acon
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False

        Catch myerror As MySqlException

            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)

        Catch ex As Exception

        End Try

    End Sub

End Class
