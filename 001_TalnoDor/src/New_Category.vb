Imports MySql.Data
Imports MySql.Data.MySqlClient

''' <summary>
''' Dialog form that adds one shop category to the MySQL database through a shared connection and
''' command, then records an event row for the addition or an error row on failure.
''' </summary>
Public Class New_Category
    ''' <summary>
    ''' Public, so a caller can read it after the form closes; it is set from the code box before
    ''' the insert runs, so it holds the last attempted code even when the insert fails.
    ''' </summary>
    Public CategoryCode As String
    Dim CategoryName As String
    Dim categoryLocation As String
    Private dateEntered As Date
    Private Queries As New Sqltexts
    ''' <summary>
    ''' One connection is shared by every handler and opened only when needed, using the connection
    ''' string from the application settings.
    ''' </summary>
    Private Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySql.Data.MySqlClient.MySqlCommand

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Try
            ' Nothing is validated or cleared unless the user clicks OK, so Cancel leaves the
            ' typed values in place.
            Dim msgResult As MsgBoxResult = MsgBox("Are You Sure All Fields are Carefully Entered" & vbNewLine & "If Yes Click OK", vbOKCancel, "Input Validation")
            If msgResult = MsgBoxResult.Ok Then
                ' Code and name are both required, while location is optional.
                If Not CodeTextBox.Text = "" And Not NameTextBox.Text = "" Then
                    Try


                        CategoryCode = CodeTextBox.Text
                        CategoryName = NameTextBox.Text
                        If LocationTextBox.Text <> "" Then
                            categoryLocation = LocationTextBox.Text
                        Else

                            ' A blank location is stored as this placeholder text, so entering
                            ' "C1", "Tools" and an empty location saves "No Location Set".
                            categoryLocation = "No Location Set"
                        End If


                        dateEntered = Today
                        ' Code, name and location are escaped before Queries builds the SQL text;
                        ' the staff user name and the timestamp are passed as they are.
                        Acom.CommandText = Queries.InsertNewCategory(MySqlHelper.EscapeString(CategoryCode), MySqlHelper.EscapeString(CategoryName), MySqlHelper.EscapeString(categoryLocation), StaffUserName, Now)
                        ' The connection is checked before opening because it is a shared field
                        ' and may already be open.
                        If Not Acon.State = ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        Dim ConfirmNewCategory As String = "You have Succcesfully added A NewCategory to your Shop Categories" & vbCr & "Category Code is : " & CategoryCode & vbCr & "Category Name is : " & CategoryName

                        Me.DialogResult = MsgBox(ConfirmNewCategory)

                        ' Reuses the same command object by swapping its text; the event is logged
                        ' only after the category insert succeeded.
                        Acom.CommandText = Queries.InsertEvent("Added New Category of Name " + MySqlHelper.EscapeString(CategoryName) + " & CategoryCode " + MySqlHelper.EscapeString(CategoryCode), StaffUserName, Now)
                        If Not Acon.State = ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()


                    Catch myExcept As Exception
                        ' Shows the error, then tries to log it; a failure while logging is
                        ' swallowed, so the user never sees a second message.
                        Try


                            MsgBox(myExcept.Message, , "User Error")

                            Acom.CommandText = Queries.InsertError(StaffUserName, myExcept.Message, myExcept.StackTrace, Now)
                            If Not Acon.State = ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()


                        Catch ex2 As Exception
                        Finally
                            Try
                                If Acon.State = ConnectionState.Open Then
                                    Acon.Close()
                                End If
                            Catch End_Ex2 As Exception
                            End Try
                        End Try

                    Finally
                        ' Runs on success or failure, clearing every input and returning focus to
                        ' the code box for the next entry.
                        CodeTextBox.Text = ""
                        NameTextBox.Text = ""
                        LocationTextBox.Text = ""
                        CodeTextBox.Focus()

                    End Try
                Else
                    MsgBox("Please Input a valid Value or Number")


                End If
            End If
        Catch ex As Exception
        Finally
            ' Closes the connection on the success path too, where it was left open after the
            ' event insert.
            Try
                If Acon.State = ConnectionState.Open Then
                    Acon.Close()
                End If
            Catch End_Ex As Exception
            End Try
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ViewAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAllButton.Click
    End Sub

    Private Sub New_Category_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Binds the command to the connection once; AddButton_Click depends on this having run
            ' during Load.
            Acom.Connection = Acon


            ' Fills the staff variables from the saved settings; StaffUserName is written into
            ' every category, event and error row.
            StaffName = My.Settings.Surname + " " + My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False


        Catch Myex As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)
        Catch ex As Exception

        End Try
    End Sub
End Class
