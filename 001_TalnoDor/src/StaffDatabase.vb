' Loads the Users table through a MySQL data adapter into a DataSet and shows one row at a time as
' the Staff object CurrentStaff. GRows(0) is the row shared by all steps: SelectOtherRows takes it
' from Tables(0) at CurrentRowIndex, and CreateObjectFromRows copies it into CurrentStaff. The
' constructor fills the DataSet and loads row 0. NextObject and PreviousObject move through the
' rows. To add a record, call CreateNew, set the fields of CurrentStaff, then call AcceptNew,
' which writes the object back to the row and saves it through UpdateDataSet. Delete runs its own
' command by username.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Public Class StaffDatabase

    Public CurrentStaff As Staff

    ''' <summary>
    ''' Working rows, indexed by table number. Only slot 0 is assigned here, and it is the row
    ''' CurrentStaff is read from and written to.
    ''' </summary>
    Private GRows(1) As DataRow
    Private Connection As New MySqlConnection(My.Settings.OriginalConString)
    Private DataAdapter(1) As MySqlDataAdapter
    Private ComBuider(1) As MySqlCommandBuilder
    Private Relation(1) As DataRelation
    ''' <summary>
    ''' Position of GRows(0) within Tables(0).Rows. Navigation changes it before SelectOtherRows
    ''' reads it.
    ''' </summary>
    Private CurrentRowIndex As Integer
    Private DataSet As New DataSet
    Private Queries As New Sqltexts


    Public Sub FindRow(ByVal KeyToFind As String)

        Me.CreateObjectFromRows(GRows)

    End Sub

    Public Sub CreateNew()

        ' The new row stays detached until AcceptNew adds it. RemoveNulls replaces its DBNull
        ' defaults so that CreateObjectFromRows can cast each column.
        GRows(0) = Me.DataSet.Tables(0).NewRow
        GRows(0).BeginEdit()
        RemoveNulls(GRows(0))
        CreateObjectFromRows(GRows)

    End Sub

    ''' <summary>
    ''' Works on GRows(c) for each table index c. Each DBNull becomes an empty string. A column that
    ''' rejects a string with ArgumentException gets today's date instead, or a MySqlDateTime of
    ''' that date if the Date is also refused.
    ''' </summary>
    Public Sub RemoveNulls(ByRef Row As DataRow)

        Dim c As Integer

        While c <> DataSet.Tables.Count

            With DataSet

            End With

            For i = 0 To GRows(c).ItemArray.Length - 1
                If GRows(c)(i) Is DBNull.Value Then
                    Try
                        GRows(c)(i) = ""
                    Catch ex As ArgumentException
                        ' Built from Today, so its hour, minute and second are always zero.
                        Dim t As New MySqlDateTime(Today.Year, Today.Month, Today.Day, Today.Hour, Today.Minute, Today.Second, 0)
                        Try
                            GRows(c)(i) = Today
                        Catch e As Exception
                            GRows(c)(i) = t
                        End Try
                    End Try
                End If
            Next

            c += 1

        End While

    End Sub

    ''' <summary>
    ''' GRows(0) must be a detached row from CreateNew. Adding a row that already belongs to a table
    ''' throws.
    ''' </summary>
    Public Sub AcceptNew()

        'When adding to database

        CreateRowsFromObject(CurrentStaff)

        Dim c As Integer

        While c <> DataSet.Tables.Count

            DataSet.Tables(c).Rows.Add(GRows(c))
            GRows(c).EndEdit()

            c += 1

        End While
        With DataSet
            Dim encd As Boolean = .HasChanges
        End With
        UpdateDataSet()


    End Sub

    ''' <summary>
    ''' Because of TryCast, a value that is not a Staff gives Nothing, and the first field read then
    ''' throws. Username, Password, EmployedAs and EmployedB4 are not written.
    ''' </summary>
    Public Sub CreateRowsFromObject(ByRef value As Object)

        Dim objectToRow As Staff = TryCast(value, Staff)

        With objectToRow

            GRows(0).Item("Surname") = .Surname
            GRows(0).Item("Firstname") = .Firstname
            GRows(0).Item("HomeAddress") = .HomeAddress
            GRows(0).Item("PhoneNumber1") = .PhoneNumber
            GRows(0).Item("PhoneNumber2") = .PhoneNumber2
            GRows(0).Item("Sex") = .Sex
            GRows(0).Item("Religion") = .Religion
            GRows(0).Item("PrivilegeInt") = .PrivilegeInt
            GRows(0).Item("PrivilegeString") = .PrivilegeString
            GRows(0).Item("Level") = .Level
            GRows(0).Item("Updated") = ConvertToMySqlDate(.Updated)
            GRows(0).Item("UpdatedBy") = .UpdatedBy
            GRows(0).Item("DateOfBirth") = ConvertToMySqlDate(.DateOfBirth)
            GRows(0).Item("Qualification") = .Qualification
            GRows(0).Item("EmployementDate") = ConvertToMySqlDate(.Empdate)

        End With

    End Sub

    ''' <summary>
    ''' Reads only Rows(0) into the existing CurrentStaff. Date columns are cast to MySqlDateTime
    ''' and converted with GetDateTime, so the cast throws if they hold another type.
    ''' </summary>
    Public Sub CreateObjectFromRows(ByVal Rows() As DataRow)

        Dim ds As DataRow
        ds = Rows(0)

        Dim r As MySqlDateTime

        With ds

            CurrentStaff.Username = .Item("Username")
            CurrentStaff.Password = .Item("Password")
            CurrentStaff.Surname = .Item("Surname")
            CurrentStaff.Firstname = .Item("Firstname")
            CurrentStaff.HomeAddress = .Item("HomeAddress")
            r = .Item("DateOfBirth")
            CurrentStaff.DateOfBirth = r.GetDateTime
            CurrentStaff.Sex = .Item("Sex")
            CurrentStaff.PhoneNumber = .Item("PhoneNumber1")
            CurrentStaff.PhoneNumber2 = .Item("PhoneNumber2")
            CurrentStaff.Level = .Item("Level")
            CurrentStaff.PrivilegeString = .Item("PrivilegeString")
            CurrentStaff.PrivilegeInt = .Item("PrivilegeInt")
            CurrentStaff.Religion = .Item("Religion")
            ' Updated is a String field, so the Date is converted to text here.
            CurrentStaff.Updated = CType(.Item("Updated"), MySqlDateTime).GetDateTime
            CurrentStaff.Qualification = .Item("Qualification")
            r = .Item("EmployementDate")
            CurrentStaff.Empdate = r.GetDateTime

        End With

    End Sub

    Public Function GetCurrentObject() As Object

        Return Me.CurrentStaff

    End Function

    ''' <summary>
    ''' An index outside Rows throws IndexOutOfRangeException, which NextObject and PreviousObject
    ''' catch. If the row was Unchanged before RemoveNulls edited it, AcceptChanges resets it, so
    ''' UpdateDataSet does not send the null fill as a modification.
    ''' </summary>
    Private Sub SelectOtherRows(Optional ByVal ParentObjectRow As DataRow = Nothing)

        GRows(0) = Me.DataSet.Tables(0).Rows(CurrentRowIndex)
        Dim wasUnchanged As Boolean = GRows(0).RowState = DataRowState.Unchanged
        Me.RemoveNulls(GRows(0))
        If wasUnchanged Then GRows(0).AcceptChanges()

    End Sub

    Public Sub New()

        Me.CurrentStaff = New Staff
        ' The fill must come first, because SelectOtherRows reads row CurrentRowIndex, which is
        ' still 0. An empty table throws here, uncaught.
        Me.FillDataSet()
        SelectOtherRows()
        Me.RemoveNulls(Me.GRows(0))
        Me.CurrentRowIndex = 0
        CreateObjectFromRows(GRows)

    End Sub

    ''' <summary>
    ''' Example at index 0: moving to -1 throws, the catch restores 0 and reloads row 0, so
    ''' navigation stops at the first row. NextObject stops at the last row the same way.
    ''' </summary>
    Public Sub PreviousObject()

        Try
            Me.CurrentRowIndex -= 1
            Me.SelectOtherRows()
            Me.CreateObjectFromRows(Me.GRows)
        Catch ex As IndexOutOfRangeException
            Me.CurrentRowIndex += 1
            Me.SelectOtherRows()
            Me.CreateObjectFromRows(Me.GRows)
        End Try

    End Sub

    ''' <summary>
    ''' Re-copies GRows(0) into CurrentStaff, dropping any edits made to the object that were not
    ''' saved.
    ''' </summary>
    Public Sub ReCurrentObject()

        Me.CreateObjectFromRows(Me.GRows)

    End Sub

    Public Sub NextObject()

        Try
            Me.CurrentRowIndex += 1
            Me.SelectOtherRows()
            Me.CreateObjectFromRows(Me.GRows)
        Catch ex As IndexOutOfRangeException
            Me.CurrentRowIndex -= 1
            Me.SelectOtherRows()
            Me.CreateObjectFromRows(Me.GRows)
        End Try

    End Sub

    ''' <summary>
    ''' FillSchema loads the primary key that Rows.Find needs. The command builder creates the
    ''' commands that UpdateDataSet uses, and OverwriteChanges makes them match rows by key columns
    ''' only.
    ''' </summary>
    Public Sub FillDataSet()

        DataSet.Clear()
        DataAdapter(0) = New MySqlDataAdapter(Queries.GetAllStaff, Connection)
        DataAdapter(0).FillSchema(DataSet, SchemaType.Source, "Users")

        DataAdapter(0).Fill(DataSet, "Users")
        ComBuider(0) = New MySqlCommandBuilder(DataAdapter(0))
        ComBuider(0).ConflictOption = ConflictOption.OverwriteChanges

    End Sub

    Public Sub UpdateDataSet()
        ' Sends the Added, Modified and Deleted rows of Tables(0) to the database.
        Me.DataAdapter(0).Update(DataSet.Tables(0))

    End Sub

    Public Sub FindKey(ByVal KeyToFind As String)

        ' With no match Find gives Nothing and the position is kept.
        Dim r As DataRow = DataSet.Tables(0).Rows.Find(KeyToFind)
        ' Only the index moves. GRows(0) and CurrentStaff change only when navigation reloads
        ' them.
        If r IsNot Nothing Then CurrentRowIndex = DataSet.Tables(0).Rows.IndexOf(r)

    End Sub

    ''' <summary>
    ''' Opens the shared connection if needed and always closes it. Returns True only when exactly
    ''' one row is affected; another count or an exception returns False. The DataSet keeps the row
    ''' until FillDataSet runs again.
    ''' </summary>
    Public Function Delete() As Boolean

        Dim cmd As New MySqlCommand
        cmd.Connection = Connection
        cmd.CommandText = Queries.DeleteStaff(Me.CurrentStaff.Username)


        Try
            If Connection.State <> ConnectionState.Open Then
                Connection.Open()
            End If

            If cmd.ExecuteNonQuery = 1 Then

                MsgBox("Patient Succesfully Deleted")

                Return True

            End If

        Catch ex As Exception
            If cmd.Transaction IsNot Nothing Then
                cmd.Transaction.Rollback()
            End If

        Finally
            If Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If

        End Try

        Return False

    End Function

End Class
