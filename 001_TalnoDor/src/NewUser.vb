Imports MySql.Data.MySqlClient
''' <summary>
''' Form that shows existing staff records one at a time, lets the user edit and update them, and
''' also inserts new staff accounts, logging each action through the Queries text builder.
''' </summary>
Public Class NewUser
    ''' <summary>
    ''' Builds every SQL command text used here; all commands run through the single Acom command on
    ''' the Acon connection.
    ''' </summary>
    Dim Queries As New Sqltexts
    ''' <summary>
    ''' Opened on demand before each command and closed again in Finally blocks, so no connection
    ''' stays open between button clicks.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySqlCommand
    ''' <summary>
    ''' Created in NewUser_Load; its CurrentStaff is the record shown on the form and is moved by
    ''' the navigation buttons.
    ''' </summary>
    Dim Staffs As StaffDatabase
    ''' <summary>
    ''' One object reused for every Add click; each validation pass overwrites its fields before the
    ''' insert.
    ''' </summary>
    Dim NewStaff As New Staff
    ''' <summary>
    ''' Comma-prefixed privilege tokens such as ",P001,P002", rebuilt by the check-list events and
    ''' copied into the staff object on save.
    ''' </summary>
    Dim PrivilegeString As String
    ''' <summary>
    ''' Fills the form from Staffs.CurrentStaff; a Sex value other than Male or Female leaves both
    ''' radio buttons as they were.
    ''' </summary>
    Private Function AssignObjectToControl()
        With Staffs.CurrentStaff
            SNameTextBox.Text = .Surname
            FNameTextBox.Text = .Firstname
            If .Sex = "Male" Then
                MaleRadioButton.Checked = True
            ElseIf .Sex = "Female" Then
                FemaleRadioButton.Checked = True
            End If
            ReligionTextBox.Text = .Religion
            QuaComboBox.Text = .Qualification
            QuaTextBoxX.Text = .Qualification
            UNTextBox.Text = .Username
            SLevelComboBox.Text = .Level
            ' The stored privilege number is shown as "Level n" in the combo box text.
            PrivComboBox.Text = "Level " & .PrivilegeInt
            HAddressTextBox.Text = .HomeAddress
            PNumberTextBoxX.Text = .PhoneNumber
            PNum2TextBox.Text = .PhoneNumber2
            EmpDateTimePicker.Value = .Empdate
            DOBDateTimePicker.Value = .DateOfBirth
            ' Runs last so the check marks come from the record's stored privilege string rather
            ' than from any level defaults.
            PrivilegeHandler()
        End With

    End Function
    ''' <summary>
    ''' Copies the form into TheStaff field by field and stops at the first invalid field with a
    ''' message, returning False; fields copied before the failure stay changed on TheStaff.
    ''' </summary>
    Private Function AssignControlToObject(ByVal TheStaff As Staff) As Boolean
        With TheStaff
            If SNameTextBox.Text <> "" Then
                .Surname = SNameTextBox.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            ' A non-empty string compares greater than "", so this acts as the same empty check as
            ' the other fields.
            If FNameTextBox.Text > "" Then
                .Firstname = FNameTextBox.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            If MaleRadioButton.Checked Then
                .Sex = "Male"
            Else
                .Sex = "Female"
            End If
            If ReligionTextBox.Text <> "" Then
                .Religion = ReligionTextBox.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            If QuaTextBoxX.Text <> "" Then
                .Qualification = QuaTextBoxX.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            If UNTextBox.Text <> "" Then
                .Username = UNTextBox.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            ' No empty check here; with no selected item the level becomes Nothing.
            .Level = SLevelComboBox.SelectedItem
            ' Both boxes are trimmed before comparing and the trimmed value is stored, so two
            ' empty boxes also pass.
            If Trim(PWTextBox.Text) = Trim(PW2TextBox.Text) Then
                .Password = Trim(PWTextBox.Text)
            Else
                MsgBox("Password Not Identical Please reenter password", MsgBoxStyle.Critical, "PASSWORD ERROR")
                Return False
            End If
            If PrivComboBox.SelectedIndex >= 0 Then
                ' The privilege number is the combo box position, for example the third item gives
                ' 2.
                .PrivilegeInt = PrivComboBox.SelectedIndex
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If

            ' TextLength counts spaces too, so an address of nine characters is rejected and one
            ' of ten is accepted.
            If HAddressTextBox.TextLength < 10 Then
                MsgBox("Address too Short", MsgBoxStyle.Exclamation, "Input Error")
                Return False
            Else
                .HomeAddress = HAddressTextBox.Text
            End If

            If PNumberTextBoxX.Text <> "" Then
                .PhoneNumber = PNumberTextBoxX.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            If PNum2TextBox.Text <> "" Then
                .PhoneNumber2 = PNum2TextBox.Text
            Else
                MsgBox("Check all Feilds Please", MsgBoxStyle.Critical, "Empty feild")
                Return False
            End If
            .Empdate = EmpDateTimePicker.Value
            .DateOfBirth = DOBDateTimePicker.Value
            ' Takes the form-level token string, so it must be in step with the check list before
            ' saving.
            .PrivilegeString = PrivilegeString
        End With

        Return True
    End Function
    ''' <summary>
    ''' Choosing the item at position 8 unlocks the free-text box for a typed qualification; any
    ''' other choice makes it read-only and copies the chosen item into it.
    ''' </summary>
    Private Sub QuaComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaComboBox.SelectedIndexChanged
        If QuaComboBox.SelectedIndex = 8 Then
            QuaTextBoxX.Visible = True
            QuaTextBoxX.ReadOnly = False
        Else
            QuaTextBoxX.ReadOnly = True
            QuaTextBoxX.Text = QuaComboBox.SelectedItem
        End If
    End Sub
    ''' <summary>
    ''' Validates into NewStaff, inserts the user, then writes an event row with the same command;
    ''' if either statement fails, the error is shown and logged to the error table.
    ''' </summary>
    Private Sub AddStaffButton_Click(sender As Object, e As EventArgs) Handles AddStaffButton.Click
        With NewStaff
            Try
                If AssignControlToObject(NewStaff) = True Then
                    Try
                        ' Records the acting user from NewUser_Load and the current time alongside
                        ' the new staff values.
                        Acom.CommandText = Queries.InsertUser(.Surname, .Firstname, .Username, .Password, .Sex, .Level, .Qualification, .HomeAddress, .Religion, .Empdate, .DateOfBirth, .PhoneNumber, .PhoneNumber2, .PrivilegeInt, .PrivilegeString, StaffUserName, Now)
                        If (Acon.State <> ConnectionState.Open) Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        Acom.CommandText = Queries.InsertEvent("Added NewUser of Username " & .Username & "Fullname " & .Surname & " " & .Firstname, StaffUserName, Now)
                        If (Acon.State <> ConnectionState.Open) Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        MsgBox("User : " & .Surname & " " & .Firstname & " created with username : " & .Username)
                    Catch exp As Exception
                        ' Logging the failure may itself fail; that second error is swallowed, so
                        ' the message box is the only feedback.
                        Try
                            MsgBox(exp.Message, MsgBoxStyle.OkOnly, "User Error")
                            Acom.CommandText = Queries.InsertError(StaffUserName, exp.Message, exp.StackTrace, Now)
                            If (Acon.State <> ConnectionState.Open) Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()
                        Catch ex2 As Exception
                        End Try
                    Finally
                        Try
                            If (Acon.State = ConnectionState.Open) Then
                                Acon.Close()
                            End If
                        Catch ex2 As Exception
                        End Try
                    End Try
                End If

            Catch ex As Exception

                MsgBox(ex.Message & "Error Adding Staff", , "DB Error")
                Try
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If (Acon.State <> ConnectionState.Open) Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception
                End Try
            Finally
                Try
                    Acon.Close()
                Catch ex As Exception

                End Try

            End Try
        End With
    End Sub
    ''' <summary>
    ''' Links the command to the connection before any query runs, then loads the staff list and
    ''' copies the saved login into the Staff variables passed as the acting user in later queries.
    ''' </summary>
    Private Sub NewUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Acom.Connection = Acon
            Staffs = New StaffDatabase
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
            ' Any failure here, including loading the staff list, is only reported in a message
            ' box and the form stays open.
            AssignObjectToControl()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a default privilege set for the chosen level: all items are cleared, then items 0 to
    ''' N are checked. Each SetItemChecked raises ItemCheck, which rebuilds PrivilegeString from
    ''' scratch.
    ''' </summary>
    Private Sub PrivComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PrivComboBox.SelectedIndexChanged
        PrivilegeString = ""
        If PrivComboBox.SelectedIndex = 0 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            ' Level 0 checks only the first item, giving ",P001".
            For i As Integer = 0 To 0
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 1 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 2
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 2 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            ' Level 2 checks items 0 to 7, giving ",P001" through ",P008".
            For i As Integer = 0 To 7
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 3 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 10
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 4 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 12
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 5 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 15
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 6 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 18
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 7 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 21
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 8 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 23
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 9 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            For i As Integer = 0 To 25
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        ElseIf PrivComboBox.SelectedIndex = 10 Then
            For i As Integer = 0 To PrivCheckedListBox.Items.Count - 1
                PrivCheckedListBox.SetItemChecked(i, False)
            Next
            ' The highest level reaches item 27, so the list needs at least 28 items or
            ' SetItemChecked throws.
            For i As Integer = 0 To 27
                PrivCheckedListBox.SetItemChecked(i, True)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Adds the token for one list index unless the current staff's stored string holds its code
    ''' after the first character; IndexOf returns -1 when absent and 0 at the start, both of which
    ''' allow the append.
    ''' </summary>
    Private Sub WorkPriviledge(ByVal Index As Integer)
        ' For Index 4 this gives ",P1005", and removing the character at position 2 leaves
        ' ",P005"; the 1000 offset keeps three digits up to index 998.
        Dim test As String = ",P" & 1000 + Index + 1
        test = test.Remove(2, 1)
        If (Staffs.CurrentStaff.PrivilegeString.IndexOf(test.Remove(0, 1)) <= 0) Then
            PrivilegeString &= test
        End If

    End Sub
    ''' <summary>
    ''' Keeps PrivilegeString in step with the check marks as each item's state changes, before the
    ''' new state is applied.
    ''' </summary>
    Private Sub PrivCheckedListBox_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles PrivCheckedListBox.ItemCheck
        Dim test As String = ",P" & 1000 + e.Index + 1
        test = test.Remove(2, 1)
        If (e.NewValue = CheckState.Checked) Then
            ' Searches for "P005" without the comma, so an already present code is never appended
            ' twice.
            Dim val As Integer = PrivilegeString.IndexOf(test.Remove(0, 1))
            If val < 0 Then
                PrivilegeString &= test
            Else
                If (Staffs.CurrentStaff.PrivilegeString.IndexOf(test.Remove(0, 1)) > 0) Then
                    PrivilegeString = PrivilegeString
                End If

            End If
        ElseIf (e.NewValue = CheckState.Unchecked) Then
            ' Replace drops every copy of the comma-prefixed token, for example ",P001,P005"
            ' becomes ",P001" when item 4 is cleared.
            If (PrivilegeString.IndexOf(test) >= 0) Then
                PrivilegeString = PrivilegeString.Replace(test, "")
            Else
                PrivilegeString = PrivilegeString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks each list item whose code appears in the current staff's stored string; each change
    ''' goes through ItemCheck, which rebuilds PrivilegeString from the stored codes.
    ''' </summary>
    Private Sub PrivilegeHandler()
        Dim tester As String
        Dim test As String = Staffs.CurrentStaff.PrivilegeString
        ' Any exception ends the loop quietly, leaving the remaining items as they were.
        Try
            For i = 0 To PrivCheckedListBox.Items.Count - 1
                ' For i = 2 this gives "P1003", and removing position 1 leaves "P003", the same
                ' code format used by the check events.
                tester = "P" & 1000 + i + 1
                tester = tester.Remove(1, 1)

                If (Staffs.CurrentStaff.PrivilegeString.IndexOf(tester) >= 0) Then
                    PrivCheckedListBox.SetItemChecked(i, True)
                Else
                    PrivCheckedListBox.SetItemChecked(i, False)
                End If

            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PreviousButtonX_Click(sender As Object, e As EventArgs) Handles PreviousButtonX.Click
        ' Clearing first lets the check events in AssignObjectToControl rebuild the string only
        ' from the newly shown record; the other navigation buttons follow the same order.
        PrivilegeString = ""
        Staffs.PreviousObject()

        AssignObjectToControl()

    End Sub
    Private Sub CurrentButtonX_Click(sender As Object, e As EventArgs) Handles CurrentButtonX.Click
        PrivilegeString = ""
        Staffs.ReCurrentObject()

        AssignObjectToControl()
    End Sub
    Private Sub NxtButtonX_Click(sender As Object, e As EventArgs) Handles NxtButtonX.Click
        PrivilegeString = ""
        Staffs.NextObject()

        AssignObjectToControl()
    End Sub
    ''' <summary>
    ''' Writes the form into the current record, pushes it through the dataset update, then logs an
    ''' event; when validation fails nothing is saved or logged.
    ''' </summary>
    Private Sub UpdatButtonX_Click(sender As Object, e As EventArgs) Handles UpdatButtonX.Click
        If AssignControlToObject(Staffs.CurrentStaff) = True Then
            ' The record must be copied into the dataset rows before UpdateDataSet, or the edit
            ' would not reach the database.
            Staffs.CreateRowsFromObject(Staffs.CurrentStaff)
            Staffs.UpdateDataSet()
            With Staffs.CurrentStaff
                If Not Staffs.CurrentStaff Is Nothing Then
                    Try
                        Acom.CommandText = Queries.InsertEvent("UpdatedExistingUserInformation for User of Username " & .Username & "Fullname " & .Surname & " " & .Firstname, StaffUserName, Now)
                        If (Acon.State <> ConnectionState.Open) Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        MsgBox("Staff Information has been Updated Succesfully", MsgBoxStyle.Information, Me.Text)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        Try
                            ' Always closes the connection after the event insert, whether it
                            ' succeeded or not.
                            Acon.Close()
                        Catch ex2 As Exception
                        End Try
                    End Try
                End If
            End With
        End If
    End Sub

    Private Sub PrivCheckedListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PrivCheckedListBox.SelectedIndexChanged

    End Sub
End Class
