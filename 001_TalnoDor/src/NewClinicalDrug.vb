' Adds a new clinical drug record to a MySQL database from a form. When the add button is clicked
' and the user confirms, Assign fetches the next code and copies each required text box into
' fields. The drug insert and an event-log insert then run on one shared command and connection.
' The command is bound to the connection in the Load handler, so that handler must run before any
' query. Each query opens the connection if needed and closes it in a Finally block, and failures
' are shown and written to an error log.
Imports MySql.Data.MySqlClient
Public Class NewClinicalDrug

    ''' <summary>
    ''' Assign fills these fields and the click handler's insert reads them, so they hold values
    ''' from the latest Assign call.
    ''' </summary>
    Dim NewPharmInfCode As String
    Dim PharmaCologicalName, ChemicalConstituents, Indications, Contraindications, Pharmacology, PharmaDose As String
    Dim Queries As New Sqltexts
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySqlCommand

    Private Function Assign() As Boolean
        ' The code is generated before any field is checked, so a database query runs even when
        ' the form is empty; an empty return means generation failed and stops the add.
        NewPharmInfCode = GetNewPharmaCode()
        If NewPharmInfCode = "" Then Return False
        MsgBox(NewPharmInfCode)
        ' Fields are checked in order and the first empty one ends validation with False; only an
        ' exactly empty box is rejected, so whitespace passes.
        If PharmaNameTextBox.Text <> "" Then
            PharmaCologicalName = PharmaNameTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If

        If ChemConstituentTextBox.Text <> "" Then
            ChemicalConstituents = ChemConstituentTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If

        If IndicationsTextBox.Text <> "" Then
            Indications = IndicationsTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If

        If ContradictionsTextBox.Text <> "" Then
            Contraindications = ContradictionsTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If

        If PhCologyTextBox.Text <> "" Then
            Pharmacology = PhCologyTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If

        If PharmaDoseTextBox.Text <> "" Then
            PharmaDose = PharmaDoseTextBox.Text
        Else
            MsgBox("Please check All Fields Again!", MsgBoxStyle.Critical, "Input error!")
            Return False
        End If
        Return True
    End Function

    Private Sub AddNewButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewButtonX.Click
        Dim ComfirmMsgBox, NewMessageBox As MsgBoxResult

        ComfirmMsgBox = MsgBox("Are You Sure All Fields are Carefully Entered" + vbCrLf + "If Yes Click OK", MsgBoxStyle.YesNo, "Input Validation")
        If ComfirmMsgBox = MsgBoxResult.Yes Then
            If Assign() = True Then
                Try
                    Dim NewMsg As String
                    ' Brand and generic names go in unchecked and three columns get empty strings;
                    ' this runs only after Assign returned True.
                    Acom.CommandText = Queries.InsertPharmaInf(NewPharmInfCode, PharmaCologicalName, CBNameTextBox.Text, CGNameTextBox.Text, "", ChemicalConstituents, Pharmacology, Indications, Contraindications, "", "", PharmaDose, StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery()

                    NewMsg = "You have Succcesfully added A New Clinical Item" + vbCr + "Clinical Code Code = : " + NewPharmInfCode + vbCr + "Clinical Name = : " + PharmaCologicalName
                    MsgBox(NewMsg)
                    ' The event entry is written only after the drug insert succeeded; if it
                    ' fails, the catch logs an error but the drug row stays inserted.
                    Acom.CommandText = Queries.InsertEvent("Added NewClinical Name " + PharmaCologicalName, StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery()
                    ClearAll()
                    Me.Close()

                Catch ex As Exception
                    ' Logging has its own Try so a failure while recording the error is swallowed
                    ' rather than escaping the handler.
                    Try
                        NewMessageBox = MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                        Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery()
                    Catch ex2 As Exception
                    End Try

                Finally
                    Try
                        Acon.Close()
                    Catch ex2 As Exception

                    End Try
                End Try
            End If
        End If
        ' The form closes only after a successful add; a No answer or failed validation keeps it open.
    End Sub

    Private Sub NewClinicalDrug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Copies the saved login from application settings into shared staff variables that
            ' the logging calls read.
            StaffName = My.Settings.Surname + " " + My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
            ' Binds the shared command to the shared connection; every query in this form depends
            ' on this assignment.
            Acom.Connection = Acon
        Catch ex As MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)
        Catch ex As Exception

        End Try
    End Sub

    Private Function GetNewPharmaCode() As String

        Dim LastCode As String

        Try
            Acom.CommandText = Queries.GetLastPharmInfCode
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            ' If the query yields no code, the string handling below throws and the catch returns
            ' an empty string.
            LastCode = Acom.ExecuteScalar

            Dim p As Integer
            Dim i = 0
            Dim result = False
            ' Finds the first position where the rest is numeric and starts with a non-zero digit.
            ' For "PHI0041", p = 5, "41" + 1 = 42, giving "PHI0042"; "PHI0099" gives "PHI0100".
            While i <> LastCode.Length And result = False
                If IsNumeric(LastCode.Substring(i)) AndAlso LastCode.Substring(i, 1) > 0 Then
                    p = i
                    result = True
                End If
                i += 1
            End While

            Dim Number = LastCode.Substring(p)
            Number = CInt(Number) + 1
            ' When the incremented number gains a digit and a zero precedes it, that zero is
            ' absorbed so the width stays the same; for "PHI999" the preceding "I" is kept, giving
            ' "PHI1000".
            If Number.Length > LastCode.Substring(p).Length AndAlso p > 0 AndAlso LastCode.Substring(p - 1, 1) = "0" Then p -= 1
            ' Everything from p on is cut and the new number put in its place, so the prefix
            ' before p is preserved unchanged.
            LastCode = LastCode.Remove(p)
            Dim NextCode = LastCode.Insert(p, Number)
            Return NextCode

        Catch er As Exception
            Try
                MsgBox(er.Message, MsgBoxStyle.OkOnly, "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, er.Message, er.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' Assign treats this empty return as failure and aborts the add.
            MsgBox(" Cannot AutoGenerate Restart Application", MsgBoxStyle.OkOnly, er.ToString)
            Return ""
        Finally
            Try
                ' The connection is closed even on success, so the click handler reopens it before
                ' its insert.
                Acon.Close()
            Catch ex As Exception

            End Try

        End Try

    End Function
    Private Sub ClearAll()
    End Sub
End Class
