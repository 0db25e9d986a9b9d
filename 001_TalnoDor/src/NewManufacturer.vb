Imports MySql.Data.MySqlClient

Public Class NewManufacturer
    Dim ManufacturerCode, ManufacturerName, ManufacturerLocation As String

    Dim Queries As New Sqltexts
    ''' <summary>
    ''' One connection and one command serve every handler and GetNewCode, so the connection is
    ''' opened and closed repeatedly rather than held for the form's lifetime.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySqlCommand

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Try
            ' Nothing is written unless the user confirms with OK; Cancel leaves the form
            ' untouched.
            Dim Ans As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Are You Sure All Fields are Carefully Entered" & vbCrLf & "If Yes Click OK", MsgBoxStyle.OkCancel, "Input Validation")
            If Ans = MsgBoxResult.Ok Then

                If NameTextBox.Text <> "" And LocationTextBox.Text <> "" Then
                    Try
                        'generate code
                        ManufacturerCode = GetNewCode()
                        ' An empty code means GetNewCode has already reported its failure, so
                        ' nothing is inserted; the Finally below still clears the text boxes.
                        If ManufacturerCode = "" Then Exit Sub
                        ManufacturerName = NameTextBox.Text
                        If LocationTextBox.Text <> "" Then
                            ManufacturerLocation = LocationTextBox.Text
                        Else
                            ManufacturerLocation = "No Location Set"
                        End If

                        Acom.CommandText = Queries.InsertManufacturer(ManufacturerCode, ManufacturerName, ManufacturerLocation, StaffUserName, Now)
                        ' GetNewCode closes the connection in its Finally, so it must be reopened
                        ' before the insert.
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery()

                        Dim Message As String = "You have Succcesfully added A New Manufacturer to your Shop Item Manufactueres List" & vbCr & _
                        "Manufacturer Code = : " & ManufacturerCode & vbCr & "Manufacturer Name = : " & ManufacturerName
                        ' The message box result is stored in the form's DialogResult; if the form
                        ' was shown modally, a non-None value closes it.
                        DialogResult = MsgBox(Message)

                        'insert event
                        Acom.CommandText = Queries.InsertEvent("Added New Manufacturer of Code " & ManufacturerCode, StaffUserName, Now)
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery()
                    Catch ex As Exception
                        Try
                            MsgBox(ex.Message, , "User Error")
                            ' Failures are logged with the stack trace; any error while logging is
                            ' swallowed so the user only sees the first message.
                            Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery()
                        Catch exc As Exception

                        Finally
                            Try
                                If Acon.State = ConnectionState.Open Then Acon.Close()
                            Catch exc As Exception

                            End Try
                        End Try
                    Finally
                        ' Runs on success, failure and the early exit alike, so the inputs are
                        ' always cleared for the next entry.
                        NameTextBox.Text = ""
                        LocationTextBox.Text = ""
                        NameTextBox.Focus()
                    End Try

                Else
                    MsgBox("Please Input a valid Value or Number")

                End If
            End If
        Catch exc As Exception
        Finally
            Try
                If Acon.State = ConnectionState.Open Then Acon.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ViewAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub NewManufacturer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Must run before any click, since every command below executes against this
            ' connection.
            Acom.Connection = Acon

            'load staff info
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            ' These shared staff values come from saved settings; StaffUserName is what gets
            ' recorded on inserts, events and errors.
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
        Catch exc As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)
        Catch ex As Exception

        End Try

    End Sub

    Private Function GetNewCode() As String
        'generate the code
        Try
            ' If the query returns no row, CStr gives an empty string, Substring and CInt then
            ' fail, and the error path returns "".
            Acom.CommandText = Queries.GetLastManufacturerCode
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Dim LastManufacturerCode As String = CStr(Acom.ExecuteScalar)

            Dim I, Index As Integer
            Dim find As Boolean
            ' Finds the first position where the rest of the code is numeric and starts with a
            ' nonzero digit, e.g. "MAN0099" stops at index 5 ("99").
            While Not (I = LastManufacturerCode.Length Or find)
                If IsNumeric(LastManufacturerCode.Substring(I)) AndAlso LastManufacturerCode.Substring(I, 1) > 0 Then
                    Index = I
                    find = True
                End If
                I += 1
            End While
            Dim NewItemManufacturerCode As Object = LastManufacturerCode.Substring(Index)
            NewItemManufacturerCode = CInt(NewItemManufacturerCode) + 1
            ' When the incremented number gains a digit and a zero pad precedes it, one pad is
            ' consumed: "MAN0099" gives 100, Index moves to 4, result "MAN0100"; "M9" gives "M10"
            ' since "M" is not a zero.
            If CStr(NewItemManufacturerCode).Length > LastManufacturerCode.Length - Index AndAlso Index > 0 AndAlso LastManufacturerCode.Substring(Index - 1, 1) = "0" Then Index -= 1
            LastManufacturerCode = LastManufacturerCode.Remove(Index)
            Dim ItemCode As String = LastManufacturerCode.Insert(Index, CStr(NewItemManufacturerCode))
            Return ItemCode
        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch exc As Exception
            End Try
            ' The caption carries the full exception text; returning "" tells AddButton_Click to
            ' stop.
            MsgBox(" Cannot AutoGenerate Restart Application", , ex.ToString)
            Return ""
        Finally
            Try
                ' Always closes the connection, even on success, which is why callers reopen
                ' before executing.
                Acon.Close()
            Catch ex As Exception
            End Try
        End Try
    End Function
End Class
