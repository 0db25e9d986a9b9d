Imports MySql.Data.MySqlClient

Public Class NewGenericDrug
    ''' <summary>
    ''' Code produced by GetNewCode for the record being added. It is regenerated by every Assign
    ''' call.
    ''' </summary>
    Dim NewGenericCode As String
    ''' <summary>
    ''' Values gathered by Assign and then bound as parameters in AddNewGButtonX_Click. They stay
    ''' stale until the next successful Assign.
    ''' </summary>
    Dim GenericName, AdultDose, ChildrenDose, GeneralUse, OtherInfo, PharmaCode As String
    Dim Queries As New Sqltexts
    ''' <summary>
    ''' The connection is only created here. Each database step opens it when it is not already
    ''' open, and the Finally blocks close it again.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' One command object is shared by code generation, the insert, event logging and error
    ''' logging. Its CommandText and parameters are overwritten by whichever step runs next.
    ''' </summary>
    Dim Acom As New MySqlCommand
    Dim ADA As MySqlDataAdapter
    Dim PharmInf As New DataTable
    ''' <summary>
    ''' Copies the stored login details from settings into the shared staff variables. It then
    ''' attaches the command to the connection before FillCombo loads the category list.
    ''' </summary>
    Private Sub NewGenericDrug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            StaffName = My.Settings.Surname + " " + My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
            Acom.Connection = Acon
        Catch myerror As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)
        Catch ex As Exception

        End Try
        ' Runs outside the Try, so a failure while loading the combo is not caught here.
        FillCombo()
    End Sub
    ''' <summary>
    ''' Reloads the pharmacological categories and binds them to the combo. Clearing the table first
    ''' stops repeated calls, such as after the add-category dialog, from duplicating rows. The
    ''' combo shows ClinicalName, and SelectedValue yields PharmaCode.
    ''' </summary>
    Private Sub FillCombo()
        ADA = New MySqlDataAdapter(Queries.GetPharmInfs, Acon)
        PharmInf.Clear()
        ADA.Fill(PharmInf)
        PharmacologicalNameComboBox.DataSource = PharmInf
        PharmacologicalNameComboBox.DisplayMember = "ClinicalName"
        PharmacologicalNameComboBox.ValueMember = "PharmaCode"
    End Sub
    ''' <summary>
    ''' Validates the form and copies it into the fields. Steps run in order, and the first failure
    ''' returns False so nothing is inserted. The code is generated first, which opens and then
    ''' closes the connection.
    ''' </summary>
    Private Function Assign() As Boolean
        NewGenericCode = GetNewCode()
        ' GetNewCode returns an empty string when the last code is DBNull or when an exception is
        ' caught.
        If NewGenericCode = "" Then
            MsgBox("Cannot AutoGenerate Generic Code", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If
        If Not GenericNameTextBox.Text = "" Then
            GenericName = GenericNameTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If
        If PharmacologicalNameComboBox.Items.Count <> 0 Then
            ' Only a non-empty item list is checked. The stored value is whatever PharmaCode the
            ' current selection maps to.
            PharmaCode = PharmacologicalNameComboBox.SelectedValue
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If
        If AdultDoseTextBox.Text <> "" Then
            AdultDose = AdultDoseTextBox.Text
        Else
            AdultDose = ""
        End If
        ' A disabled children box means the weight-dose option is chosen, so a fixed phrase is
        ' stored. Otherwise the box's text is stored, even when empty.
        If ChildrenDoseTextBox.Enabled = True Then
            If ChildrenDoseTextBox.Text <> "" Then
                ChildrenDose = ChildrenDoseTextBox.Text
            End If
            ChildrenDose = ChildrenDoseTextBox.Text
        Else
            ChildrenDose = "Dose is By Weight"
        End If
        If GenericUseTextBox.Text <> "" Then
            GeneralUse = GenericUseTextBox.Text
        Else
            ' A missing general use is not an error. After a Yes the placeholder text is stored,
            ' and a No aborts the save.
            Dim i As MsgBoxResult = MsgBox("No Generic Use is entered for this Item!" + vbCrLf + "Continue?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Input Validation!")
            If i = MsgBoxResult.Yes Then
                GeneralUse = "No Generic Use is Set"
            Else
                Return False
            End If
        End If
        If OtherInfoTextBox.Text <> "" Then
            OtherInfo = OtherInfoTextBox.Text
        Else
            OtherInfo = "No Extra Info"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Both radio handlers share the same logic, so whichever button raises the event leaves the
    ''' boxes in the same state. Choosing weight dose clears and locks the children box.
    ''' </summary>
    Private Sub WeightDoseRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeightDoseRadioButton.CheckedChanged
        If AdultDoseRadioButton.Checked = True Then
            ChildrenDoseTextBox.Enabled = True
            AdultDoseTextBox.Enabled = True
        ElseIf WeightDoseRadioButton.Checked = True Then
            ChildrenDoseTextBox.Text = ""
            ChildrenDoseTextBox.Enabled = False
            AdultDoseTextBox.Enabled = True
        End If
    End Sub

    Private Sub AdultDoseRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdultDoseRadioButton.CheckedChanged
        If AdultDoseRadioButton.Checked = True Then
            ChildrenDoseTextBox.Enabled = True
            AdultDoseTextBox.Enabled = True
        ElseIf WeightDoseRadioButton.Checked = True Then
            ChildrenDoseTextBox.Text = ""
            ChildrenDoseTextBox.Enabled = False
            AdultDoseTextBox.Enabled = True
        End If
    End Sub

    Private Sub AddNewGButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewGButtonX.Click
        ' Only OK continues. Cancel skips validation and the database entirely.
        Dim VResult As MsgBoxResult = MsgBox("Are You Sure All Fields are Carefully Entered" + vbCrLf + "If Yes Click OK", MsgBoxStyle.OkCancel, "Input Validation")
        If VResult = MsgBoxResult.Ok Then
            If Assign() = True Then
                Try
                    Acom.CommandText = Queries.InsertGenerics()
                    ' The shared command may still hold parameters from an earlier insert, so they
                    ' are cleared before the new set is added.
                    Acom.Parameters.Clear()
                    Acom.Parameters.AddWithValue("@GCode", NewGenericCode)
                    Acom.Parameters.AddWithValue("@GName", GenericName)
                    Acom.Parameters.AddWithValue("@PCode", PharmaCode)
                    Acom.Parameters.AddWithValue("@GenUse", GeneralUse)
                    Acom.Parameters.AddWithValue("@AWDose", AdultDose)
                    Acom.Parameters.AddWithValue("@CDose", ChildrenDose)
                    Acom.Parameters.AddWithValue("@OtherInfo", OtherInfo)
                    Acom.Parameters.AddWithValue("@UpBy", StaffUserName)
                    ' The timestamp comes from the client clock at save time.
                    Acom.Parameters.AddWithValue("@UpDate", Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    Dim S As String = "You have Succcesfully added A New Generic Drug" + vbCr + "Generic Code = : " + NewGenericCode + vbCr + "Category Name = : " + GenericName
                    MsgBox(S)
                    ' Reuses the command to log the addition. The generic name is escaped because
                    ' it is concatenated into the event text rather than passed as a parameter.
                    Acom.CommandText = Queries.InsertEvent("Added NewGeneric Item " + MySqlHelper.EscapeString(GenericName) + "& GenericCode " + NewGenericCode, StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    ClearAll()
                Catch ex As Exception
                    ' Shows the message, then tries to record the error through the same command.
                    ' Any failure while logging is swallowed so the original message is not lost.
                    Try
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                        Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                    Catch
                        ' unable to connect to server so no logging into log file
                    End Try
                Finally
                    Try
                        ' Closes the connection on success and on failure alike. A failed close is
                        ' ignored.
                        Acon.Close()
                    Catch
                    End Try
                End Try
            End If
        End If
    End Sub
    Private Sub ClearAll()
        GenericNameTextBox.Text = ""
        ' Resetting the combo to the first item assumes the list still has at least one entry.
        PharmacologicalNameComboBox.SelectedIndex = 0
        ' Setting this button raises its CheckedChanged handler, which re-enables the children
        ' dose box.
        AdultDoseRadioButton.Checked = True
        AdultDoseTextBox.Text = ""
        ChildrenDoseTextBox.Text = ""
        GenericUseTextBox.Text = ""
    End Sub
    Private Sub CloseButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButtonX.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Derives the next code from the last stored one by incrementing its numeric tail. For
    ''' example, "GN0045" gives FirstDigit 2, becomes "GN10045", then "10045"+1 = 10046. Dropping
    ''' the leading 1 gives "0046", so the result is "GN0046". The inserted 1 keeps the tail's
    ''' leading zeros through the numeric addition.
    ''' </summary>
    Private Function GetNewCode() As String
        Try

            Dim PrevGenericCode As String
            Dim FirstDigit As Integer
            Acom.CommandText = Queries.GetLastGenericCode
            If Acon.State <> ConnectionState.Open Then
                Acon.Open()
            End If
            If Not Acom.ExecuteScalar() Is DBNull.Value Then
                If Acom.ExecuteScalar() IsNot DBNull.Value Then
                    PrevGenericCode = Acom.ExecuteScalar()
                    ' Scans for the index of the first digit. If none is found, FirstDigit ends at
                    ' the string length.
                    Do While FirstDigit <> PrevGenericCode.Length
                        If IsNumeric(PrevGenericCode.Substring(FirstDigit, 1)) Then
                            Exit Do
                        End If
                        FirstDigit += 1
                    Loop
                    PrevGenericCode = PrevGenericCode.Substring(0, FirstDigit) & 1 & PrevGenericCode.Substring(FirstDigit)
                    ' With Option Strict off, VB converts the digit string to a number before
                    ' adding 1, and the sum is then converted back to a string.
                    Dim NextCode As String = PrevGenericCode.Substring(FirstDigit) + 1
                    NextCode = NextCode.Substring(1)
                    NextCode = PrevGenericCode.Substring(0, FirstDigit) + NextCode
                    Return NextCode
                End If
            End If
        Catch ex As Exception
            Try
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
            Catch
                ' unable to connect to server so no logging into log file
            End Try
            ' The caller only sees an empty string and reports its own error, so this extra box
            ' tells the user that generation itself failed.
            MsgBox(" Cannot AutoGenerate Restart Application", MsgBoxStyle.OkOnly, ex.ToString)
        Finally
            Try
                Acon.Close()
            Catch
            End Try
        End Try
        ' Reached after an exception, or when the query returns DBNull.
        Return ""
    End Function
    Private Sub AddPharmaNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddPharmaNameButton.Click
        ' The dialog is modal, so the combo is refreshed only after it closes, picking up any
        ' category added there.
        NewClinicalDrug.ShowDialog()
        FillCombo()
    End Sub
End Class
