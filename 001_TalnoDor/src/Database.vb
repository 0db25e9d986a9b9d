Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Globalization

Public Module [Database]
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString) 'Here is the connection made to the db, It is placed at the bottom
    Dim Acom As New MySqlCommand 'One SQL Command to hold all instuction is recorded here
    Dim Queries As New Sqltexts

    Public Sub Wait()
        PleaseWait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Renumbers every item, category by category, and moves each new code into the related tables,
    ''' matching their rows by the old code.
    ''' </summary>
    Public Sub Optimize()
        Acom.Connection = Acon

        Dim dtC As New DataTable ' This table is from the Categories

        Dim dAC As New MySqlDataAdapter(Queries.SelectAllCategories, Acon)
        dAC.Fill(dtC)

        Dim CCode As String
        Dim CIndex As String
        Dim dtitem As New DataTable
        Dim da As New MySqlDataAdapter
        Dim Code As String
        For Each dr As DataRow In dtC.Rows
            ' Numbering restarts at 1 in each category.
            Dim i As Integer = 1
            CCode = dr("CategoryCode")
            ' CIndex sets the code width: CategoryIndex "3" gives "30000".
            CIndex = dr("CategoryIndex") & "0000"
            ' Ordering by the current code keeps the items in their existing order under the new
            ' numbers.
            Dim sQLItem As String = "Select * From Items Where CategoryCode = @CategoryCode ORDER BY ItemCode ASC"
            da = New MySqlDataAdapter(sQLItem, Acon)
            da.SelectCommand.Parameters.AddWithValue("@CategoryCode", CCode)

            ' The builder supplies the UPDATE for da.Update, and it needs the key columns that
            ' FillSchema loads.
            Dim cmd As New MySqlCommandBuilder(da)
            da.FillSchema(dtitem, SchemaType.Source)
            da.Fill(dtitem)

            Dim NewCode As String
            For Each drowi As DataRow In dtitem.Rows
                ' The old code is kept to find this item's rows in the related tables.
                Code = drowi("ItemCode")

                ' The end of CIndex is replaced by i: with "30000" and i = 12, Remove(3) leaves
                ' "300" and the code is "30012".
                Dim StringLeng As Integer = CIndex.Length - CStr(i).Length
                Dim NewWord As String = CIndex.Remove(StringLeng)
                NewCode = NewWord & CStr(i)
                i = i + 1

                drowi("itemCode") = NewCode

                ' Only the modified row is sent, so the item's own code changes before its related
                ' rows.
                da.Update(dtitem)

                ' Acom is shared across the module, so the previous item's parameters must be
                ' cleared first.
                Acom.Parameters.Clear()
                Acom.Parameters.AddWithValue("@NewCode", NewCode)
                Acom.Parameters.AddWithValue("@Code", Code)

                'Need to update the Codes of Prices table
                Acom.CommandText = "UPDATE Prices SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                'Need to update the Codes of Industry table
                Acom.CommandText = "UPDATE IndustryInf SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                'Need to update the Codes of CurrentStock table
                Acom.CommandText = "UPDATE CurrentStock SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                'Need to update the Codes of DailySales table
                Acom.CommandText = "UPDATE DailySales SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                'Need to update the Codes of Incoming table
                Acom.CommandText = "UPDATE Incoming SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                'Need to update the Codes of Outgoing table
                Acom.CommandText = "UPDATE Outgoing SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()


                'Need to update the Codes of Images table
                Acom.CommandText = "UPDATE Images SET ItemCode = @NewCode Where ItemCode = @Code"
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

            Next
            If dtitem.HasErrors Then
                MsgBox("Error")
            End If
            ' dtitem is reused for every category; clearing its rows keeps the next Fill from
            ' mixing categories.
            dtitem.Clear()

        Next

        MsgBox("Database Optimized")
    End Sub

    ''' <summary>
    ''' Writes a SQL script that drops, recreates and refills every table of gdbase into BackupPath.
    ''' </summary>
    Public Sub Backup(ByVal BackupPath As String)

        Dim Path As String = BackupPath
        Dim DateText As String = Now.ToShortDateString()
        ' Slashes are not allowed in file names; the short date follows the system culture, so
        ' other separators stay as they are.
        Dim FileName As String = DateText.Replace("/", "-") & ".TalnoDorBackup"
        FileName = "TalnoDorBackup" & FileName
        Dim FullPath As String = Path & "\" & FileName

        Dim port As String = "3306"

        Dim db As String = My.Settings.DatabaseName
        Dim user As String = "talnodor"
        Dim password As String = ""
        Dim ConString As String = My.Settings.OriginalConString

        Dim Cn As MySqlConnection = New MySqlConnection(ConString)
        Dim Mycms As MySqlCommand = Cn.CreateCommand()
        Dim TableCom As MySqlCommand = Cn.CreateCommand()
        Mycms.CommandText = "SHOW TABLES FROM " & db

        Try
        Cn.Open()
        Dim Rd As MySqlDataReader = Mycms.ExecuteReader()
        Dim output As String = ""
        ' Table names are collected first because the connection allows only one open reader at a
        ' time.
        Dim tables As New ArrayList
        ' start by outlining the structures of the tables
        While Rd.Read
            tables.Add(Rd.GetValue(0).ToString())
        End While
        Rd.Close()
        For i As Integer = 0 To tables.Count - 1
            ' Dropping first lets the script replace existing tables when it is run.
            output += "DROP TABLE IF EXISTS `" & tables(i) & "`;" & vbNewLine
            output += vbNewLine & "CREATE TABLE `" & tables(i) & "` (" & vbNewLine
            TableCom.CommandText = "DESCRIBE " & tables(i)
            Rd = TableCom.ExecuteReader
            Dim PKey As String = ""
            While Rd.Read
                output += "`" & Rd.GetString("Field") & "` " & Rd.GetString("Type")
                If Rd.GetString("Null") <> "YES" Then output += " NOT NULL"
                If Not IsDBNull(Rd("Default")) Then output += " DEFAULT '" & MySqlHelper.EscapeString(Rd.GetString("Default")) & "'"
                If Rd.GetString("Extra") <> Nothing Then output += " " + Rd.GetString("Extra").ToUpper
                If Rd.GetString("Key") = "PRI" Then PKey &= If(PKey = "", "", ", ") & "`" & Rd.GetString("Field") & "`"
                output += "," & vbNewLine
            End While
            If PKey = "" Then output = output.Remove(output.LastIndexOf(","), 1)
            If PKey <> "" Then output += "primary key(" & PKey & ")"
            output += vbNewLine & ");" + vbNewLine + vbNewLine
            Rd.Close()
            ' now we write all the data out in the form of insert statements
            TableCom.CommandText = "SELECT * FROM " & tables(i)
            Rd = TableCom.ExecuteReader
            Dim linecount As Integer
            Dim fields As Integer

            ' loop through each record in the table
            While Rd.Read
                linecount += 1
                output += "INSERT INTO `" & tables(i) & "` ("

                ' get the list of all fields for this record
                fields = Rd.FieldCount - 1


                ' The arrays are sized to this record's column count, indexed from 0 to fields.
                Dim fieldnames(fields), fieldvalues(fields) As String
                Dim isbinary(fields) As Boolean

                ' for each field, we also get its value
                For f As Integer = 0 To fields
                    fieldnames(f) = Rd.GetName(f)

                    Try
                        ' if the record is not an IS NULL object, convert it to
                        ' a string for displaying
                        If (Rd(f) IsNot System.DBNull.Value) Then
                            Try
                                ' Dates, numbers, true/false and binary data are written in a form MySQL
                                ' reads back; other values are converted to a String.
                                If TypeOf Rd(f) Is DateTime Then
                                    fieldvalues(f) = CDate(Rd(f)).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                                ElseIf TypeOf Rd(f) Is Byte() Then
                                    fieldvalues(f) = BitConverter.ToString(DirectCast(Rd(f), Byte())).Replace("-", "")
                                    isbinary(f) = True
                                ElseIf TypeOf Rd(f) Is Boolean Then
                                    fieldvalues(f) = If(CBool(Rd(f)), "1", "0")
                                Else
                                    fieldvalues(f) = Convert.ToString(Rd(f), CultureInfo.InvariantCulture)
                                End If
                                If TypeOf Rd(f) Is MySqlDateTime Then fieldvalues(f) = Rd(f).Year & "-" & Rd(f).Month & "-" & Rd(f).Day & " " & Rd(f).Hour & ":" & Rd(f).Minute & ":" & Rd(f).Second
                            Catch e As InvalidCastException
                                Dim type As String = Rd.GetDataTypeName(f)
                                If type = "VARCHAR" Then
                                    fieldvalues(f) = ""
                                ElseIf type = "DATETIME" Then
                                    ' handle zero-dates by replacing them with
                                    ' the MySQL equivalent
                                    fieldvalues(f) = DateConverter.ConvertToMySqlDate(Now)

                                End If
                            End Try
                        Else
                            Dim type As String = Rd.GetDataTypeName(f)
                            If type = "VARCHAR" Then
                                fieldvalues(f) = ""
                            ElseIf type = "DATETIME" Then
                                ' handle zero-dates by replacing them with
                                ' the MySQL equivalent

                                fieldvalues(f) = DateConverter.ConvertToMySqlDate(Now)

                            End If
                            ' if the record is null, we can't convert the name to
                            ' a string like we did above or an exception will be
                            ' thrown         
                            fieldvalues(f) = Nothing


                        End If
                    Catch e As MySqlConversionException
                        ' Reached when a date cannot be read as a DateTime, such as a zero date;
                        ' the MySqlDateTime is stored as text.
                        fieldvalues(f) = Rd.GetMySqlDateTime(f)
                    End Try
                Next

                For f As Integer = 0 To fields
                    ' Each value becomes a SQL literal: Nothing as NULL, binary data as a hex
                    ' literal, and the rest escaped inside single quotes.
                    If fieldvalues(f) Is Nothing Then
                        fieldvalues(f) = "NULL"
                    ElseIf isbinary(f) Then
                        fieldvalues(f) = "X'" & fieldvalues(f) & "'"
                    Else
                        fieldvalues(f) = "'" & MySqlHelper.EscapeString(fieldvalues(f)) & "'"
                    End If
                Next

                ' then we write out the field names and values
                output += Join(fieldnames, ", ") + ")" & vbNewLine & "VALUES (" & Join(fieldvalues, ", ") & ");" + vbNewLine
            End While
            Rd.Close()
            output += vbNewLine + vbNewLine
        Next
        Cn.Close()
        Cn.Dispose()
        ' if the file already exists, we overwrite it
        If My.Computer.FileSystem.FileExists(FullPath) Then
            My.Computer.FileSystem.DeleteFile(FullPath)
        End If
        ' The whole script is held in output and written in one call.
        Dim outfile As New StreamWriter(FullPath)
        outfile.Write(output)
        outfile.Close()
        MsgBox("Backup Succesfull & Please Check " & FullPath)
        Finally
            Cn.Dispose()
        End Try
    End Sub

    Public Sub Restore()
        Dim myreader As String = My.Computer.FileSystem.ReadAllText(InputBox("Please Enter the Full Path of the Backup File to Restore", "Restore Database", "D:\myfile.TalnoDorBackup"))


        Acom.CommandText = myreader
        Acom.Connection = Acon
        If Acon.State <> ConnectionState.Open Then
            Acon.Open()
        End If
        Acom.ExecuteNonQuery()
        Acon.Close()

    End Sub

End Module


Module DateConverter
    ''' <summary>
    ''' Copies the date down to the second; milliseconds are dropped.
    ''' </summary>
    Public Function ConvertToMySqlDate(ByVal RealDate As DateTime) As MySqlDateTime
        Dim mySqlDate As MySqlDateTime

        ' Set the values of the MySqlDateTime object based on the input DateTime.
        mySqlDate.Year = RealDate.Year
        mySqlDate.Month = RealDate.Month
        mySqlDate.Day = RealDate.Day
        mySqlDate.Hour = RealDate.Hour
        mySqlDate.Minute = RealDate.Minute
        mySqlDate.Second = RealDate.Second

        Return mySqlDate
    End Function

    ''' <summary>
    ''' MySqlDate is late bound, so an object without GetDateTime fails only at run time.
    ''' </summary>
    Public Function ConvertToRealDate(ByVal MySqlDate As Object) As DateTime
        Dim RealDate As Date

        ' Convert the MySqlDateTime value the way we want.
        RealDate = MySqlDate.GetDateTime

        Return RealDate
    End Function
End Module
