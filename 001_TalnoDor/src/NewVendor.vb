Imports MySql.Data.MySqlClient

Public Class NewVendor

    Dim VendorCode As String, VendorName As String, VendorPhone As String, VendorAddress As String
    Private Queries As New Sqltexts
    ''' <summary>
    ''' One connection and one command are shared by every handler here; the command is only bound
    ''' to the connection in the Load handler, so the other methods rely on Load having run first.
    ''' </summary>
    Private Acon As New MySqlConnection(My.Settings.OriginalConString)
    Private Acom As New MySqlCommand

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        ' Nothing is written unless the user confirms with OK; Cancel leaves the form unchanged.
        Dim Ans As MsgBoxResult = MsgBox("Are You Sure All Fields are Carefully Entered" & vbNewLine & _
                                         "If Yes Click OK", MsgBoxStyle.OkCancel, "Input Validation")
        If Ans = MsgBoxResult.Ok Then
            Try

                ' All three fields must be filled and Val must read the phone number as more than
                ' 100000000; Val stops at the first non-digit, so "123456789x" passes as
                ' 123456789.
                If NameTextBox.Text <> "" And LocationTextBox.Text <> "" And PhoneNoTextBox.Text <> "" And (Val(PhoneNoTextBox.Text) > 100000000) Then
                    Try
                        ' GetNewCode closes the connection in its Finally, which is why the insert
                        ' below opens it again. An empty result means code generation failed and
                        ' was already reported; Exit Sub still runs the Finally blocks, clearing
                        ' the fields and closing the connection.
                        VendorCode = GetNewCode()
                        If VendorCode = "" Then Exit Sub
                        VendorName = NameTextBox.Text
                        VendorPhone = PhoneNoTextBox.Text
                        If LocationTextBox.Text <> "" Then
                            VendorAddress = LocationTextBox.Text
                        Else : VendorAddress = "No Location Set"
                        End If

                        Acom.CommandText = Queries.InsertVendor(VendorCode, VendorName, VendorAddress, VendorPhone, _
                                                                StaffUserName, Now)
                        If Acon.State <> ConnectionState.Open Then : Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        Dim Res As String = "You have Succcesfully added A New Vendor to your Shop Vendors" & vbCr & _
                                            "Vendor Code = : " & VendorCode & vbCr & _
                                            "Vendor Name = : " & VendorName

                        MsgBox(Res)

                        ' The event log entry is written only after the vendor insert and its
                        ' message succeeded; a failure here lands in the same catch as an insert
                        ' failure.
                        Acom.CommandText = Queries.InsertEvent("Added New Vendor of Code " & VendorCode, StaffUserName, Now)
                        If Acon.State <> ConnectionState.Open Then : Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()

                    Catch ex As Exception
                        Try
                            MsgBox(ex.Message, , "User Error")
                            ' Errors are shown and then stored through InsertError; if storing
                            ' fails too, that failure is silently dropped.
                            Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                            If Acon.State <> ConnectionState.Open Then : Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()
                        Catch ex1 As Exception
                        Finally
                            Try
                                If Acon.State = ConnectionState.Open Then : Acon.Close()
                                End If
                            Catch ex2 As Exception
                            End Try
                        End Try
                    Finally
                        ' Runs on success and failure alike, so the fields are cleared for the
                        ' next entry either way.
                        Me.NameTextBox.Text = "" : LocationTextBox.Text = "" : Me.PhoneNoTextBox.Text = ""
                        NameTextBox.Focus()
                    End Try
                Else : MsgBox("Please Input a valid Value or Number")
                End If
            Catch ex As Exception
            Finally
                Try
                    If Acon.State = ConnectionState.Open Then : Acon.Close()
                    End If
                Catch ex As Exception
                End Try
            End Try
        End If

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ViewAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAllButton.Click
    End Sub
    Private Sub NewManufacturer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Binds the shared command to the shared connection and copies the saved login
            ' settings into the staff globals that the insert queries use.
            Acom.Connection = Acon
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
        Catch ex As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds the next vendor code by incrementing the numeric tail of the last stored code while
    ''' keeping its prefix and zero padding.
    ''' </summary>
    Private Function GetNewCode() As String
        ' Return A New Code
        Dim y As Integer
        Dim d As String
        Dim c As Object
        Dim CodeFound As Boolean = False
        Dim Q As Integer
        Try
            Acom.CommandText = Queries.GetLastVendorCode
            If Acon.State <> ConnectionState.Open Then : Acon.Open()
            End If
            ' A missing or empty last code makes the later length or integer conversion throw,
            ' sending control to the catch, which returns an empty string.
            d = Acom.ExecuteScalar
            Q = 0
            ' Scans from the left for the first position whose remaining text is numeric and
            ' starts with a nonzero digit; for "VEN0099" that is position 5, the "99".
            While Not (Q = d.Length Or CodeFound = True)

                If IsNumeric(d.Substring(Q)) = True Then
                    If d.Substring(Q, 1) > 0 Then
                        y = Q : CodeFound = True
                    End If
                End If
                Q = Q + 1
            End While
            c = d.Substring(y)
            c = CInt(c) + 1
            ' When the increment gains a digit it absorbs one leading zero: "99" becomes 100, y
            ' moves to 4, and "VEN0" plus "100" gives "VEN0100" rather than "VEN00100". Without a
            ' spare zero before the digits the code simply grows longer.
            If CStr(c).Length > d.Length - y AndAlso y > 0 AndAlso d.Substring(y - 1, 1) = "0" Then y -= 1
            d = d.Remove(y)
            Dim Ad As String = d.Insert(y, c)
            Return Ad

        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then : Acon.Open()
                End If
                Acom.ExecuteNonQuery()
            Catch ex1 As Exception
            End Try
            MsgBox(" Cannot AutoGenerate Restart Application", , ex.ToString)
            Return ""
        Finally
            Try
                ' Closed in every case, so callers must reopen the connection before running
                ' further commands.
                Acon.Close()
            Catch ex As Exception
            End Try
        End Try
    End Function

End Class
