' Builds the next item code for a category from the last code stored for it, using one
' module-level connection and command. A category with no code yet can take a default built from
' its category code if the user agrees. Otherwise the numeric tail of the last code is raised by
' one, keeping its zero padding. Errors are shown to the user, logged through Queries.InsertError,
' and give an empty string.
Imports MySql.Data.MySqlClient

Module CodeGen
    Dim Queries As New Sqltexts
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString) 'Here is the connection made to the db, It is placed at the bottom
    Dim Acom As New MySqlCommand 'One SQL Command to hold all instuctions is recorded here
    Dim StaffUserName As String = My.Settings.Username
    Dim ADA As MySqlDataAdapter
    Public Function GetNewCode(ByVal CategoryCode As String) As String

        Acom.Connection = Acon
        Try
            Acom.CommandText = Queries.GetlastitemCode(CategoryCode)
            If Acon.State <> ConnectionState.Open Then
                Acon.Open()
            End If
            ' Each ExecuteScalar call runs the query again; DBNull means the category has no items
            ' yet.
            If Acom.ExecuteScalar Is DBNull.Value Then
                Dim ms As MsgBoxResult = MsgBox("This seems to be a new Category" & vbNewLine & "Do you want to Enter a Starting code or Autogenerate" & vbNewLine & "If to Autogenerate Click Yes; Please View Documentaion on how to form a  unique Code", MsgBoxStyle.YesNo, "Input Validation")
                If ms = MsgBoxResult.Yes Then
                    ' Takes the first and third characters, so CategoryCode needs at least three
                    ' characters or Chars throws into the Catch; choosing No falls through to
                    ' Return "".
                    Dim NewItemCode As String = CategoryCode.Chars(0) & CategoryCode.Chars(2) & "00001"
                    Return NewItemCode
                End If
            ElseIf Acom.ExecuteScalar IsNot DBNull.Value Then
                Dim LastCode As String = Acom.ExecuteScalar
                Dim i As Integer
                ' i stops at the first digit, or equals the length when the code has none.
                For i = 0 To LastCode.Length - 1
                    If IsNumeric(LastCode.Substring(i, 1)) = True Then
                        Exit For
                    End If
                Next
                ' A 1 is put before the digits so CInt keeps the leading zeros: AB00041 becomes
                ' AB100041, then 100041+1=100042, Substring(1) gives 00042, and the result is
                ' AB00042.
                LastCode = LastCode.Substring(0, i) & 1 & LastCode.Substring(i)
                Dim AutoGen As String = CInt(LastCode.Substring(i)) + 1
                AutoGen = AutoGen.Substring(1)
                AutoGen = LastCode.Substring(0, i) & AutoGen
                Return AutoGen
            End If
        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                ' The empty Catch ignores any failure while logging, so the restart message below
                ' is still shown.
                Acom.ExecuteNonQuery()
            Catch
            End Try

            MsgBox(" Cannot AutoGenerate Restart Application", , ex.ToString)
        Finally
            Try
                Acon.Close()

            Catch ex As Exception

            End Try
        End Try
        ' Reached when the user declines autogeneration or after an error.
        Return ""
    End Function


  
End Module
