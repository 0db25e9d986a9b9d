Imports MySql.Data.MySqlClient
''' <summary>
''' Collects a new customer's details, checks them and saves them to a MySQL database through one
''' shared connection and command. On load the command is bound to the connection and the staff
''' identity is copied from application settings into shared staff variables; the staff username is
''' later stamped on every record written. Clicking Add asks for confirmation, then Assign validates
''' the inputs into private fields before the insert runs. A successful insert is followed by an
''' event record and a reset of the inputs, while any failure is shown and written as an error
''' record. Afterwards the connection is closed if it is still open.
''' </summary>
Public Class NewCustomer

    Public CustomerName As String
    ''' <summary>
    ''' Set only by Assign, and only after each value passes its check; the insert reads these
    ''' fields.
    ''' </summary>
    Private AgeRange, Sex, SMSNumber, PhoneNumber2, ContactAddress, OfficeAddress As String
    Private Queries As New Sqltexts
    ''' <summary>
    ''' One connection serves every statement: it is opened on demand and closed in the Finally
    ''' block of AddButton_Click.
    ''' </summary>
    Private Acon As New MySqlConnection(My.Settings.OriginalConString), Acom As New MySqlCommand, ADA As New MySqlDataAdapter
    Private Items As New DataTable, Vendors As New DataTable

    'button to exit from form
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Dim result As MsgBoxResult
        result = MsgBox("Are You Sure You Want To Close this Wiindow?", vbYesNo, "Close Window")
        If result = vbYes Then
            Me.Close()
        End If
    End Sub

    'load form
    Private Sub NewCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Acom.Connection = Acon
            ' These staff variables are not declared in this class; StaffUserName is passed to the
            ' customer, event and error inserts.
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
        Catch ex As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs in screen order and stops at the first empty one with a message and False,
    ''' so fields before it already hold new values while later fields keep their old ones.
    ''' </summary>
    Private Function Assign() As Boolean
        If SNameTextBox.Text <> "" And FNameTextBox.Text <> "" Then
            CustomerName = SNameTextBox.Text & " " & FNameTextBox.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        If AgeRangeComboBox.Text <> "" Then
            AgeRange = AgeRangeComboBox.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        ' If neither button is checked, Sex keeps whatever value it had before.
        If MaleRadioButton.Checked = True Then
            Sex = "Male"
        End If
        If FemaleRadioButton.Checked = True Then
            Sex = "Female"
        End If
        If PNo1TextBoxX.Text <> "" Then
            SMSNumber = PNo1TextBoxX.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        If PNo2TextBox.Text <> "" Then
            PhoneNumber2 = PNo2TextBox.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        If CAddressTextBox.Text <> "" Then
            ContactAddress = CAddressTextBox.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        If OAddressTextBox.Text <> "" Then
            OfficeAddress = OAddressTextBox.Text
        Else
            MsgBox("Check all Feilds Please", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Empty feild")
            Return False
        End If
        Return True
    End Function

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Dim result As MsgBoxResult
        ' Only OK continues; Cancel leaves the form untouched.
        result = MsgBox("Are You Sure All Fields are Carefully Entered" & vbCrLf & "If Yes Click OK", vbOKCancel, "Input Validation")
        If result = vbOK Then
            If Assign() Then
                Dim Display As String
                Try
                    Acom.CommandText = Queries.InsertCustomer(CustomerName, AgeRange, Sex, SMSNumber, PhoneNumber2, ContactAddress, OfficeAddress, StaffUserName, Now)
                    ' The connection is opened only when needed because all three inserts share
                    ' it.
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    Display = "You have Succcesfully added A New Customer to your Shop Categories" & vbCr & "Customer Code = : " & CustomerName & vbCr & "Customer Name = : " & CustomerName

                    MsgBox(Display)

                    ' Reached only if the customer insert did not throw, so an event is recorded
                    ' only for a stored customer.
                    Acom.CommandText = Queries.InsertEvent("Added NewCustomer of Name " & CustomerName, StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()


                    ' Inputs are cleared only after full success, so a failed attempt leaves them
                    ' in place for another try.
                    clearAll()


                Catch ex As Exception
                    ' Writing the error record uses the same connection and may fail too; this
                    ' inner Try stops that second failure from escaping the handler.
                    Try
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                        Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                    Catch ex2 As Exception

                    End Try
                Finally
                    Try
                        If Acon.State = ConnectionState.Open Then
                            Acon.Close()
                        End If
                    Catch ex3 As Exception

                    End Try
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The office address is reset to a non-empty default so it passes Assign's empty check; the
    ''' age range and sex selections are not reset.
    ''' </summary>
    Private Sub clearAll()
        SNameTextBox.Text = ""
        FNameTextBox.Text = ""
        CAddressTextBox.Text = ""
        OAddressTextBox.Text = "No Office address"
        PNo1TextBoxX.Text = ""
        PNo2TextBox.Text = ""

    End Sub
End Class
