#Region " Imports "



Imports MySql.Data.MySqlClient
Imports System
Imports System.Data
Imports System.Threading
Imports System.Text.StringBuilder
#End Region

Partial Public Class Views
    Inherits BgForm2

#Region "Declarations"

#End Region
#Region "Search"



    ''' <summary>
    ''' Lets a user narrow the rows shown in ViewAllDataGridView and load new result sets into it
    ''' from MySQL. Six filter handlers share one pattern: they read the search box as a number or a
    ''' date and walk the grid by row index. They drop rows whose value in the column at
    ''' SelectedColumIndex is DBNull or fails the comparison, and move the index forward only past
    ''' kept rows, so each filter works on whatever an earlier filter left. The loading handlers
    ''' clear the shared DataSet ds, fill its "Items" table through a new MySqlDataAdapter on Acon
    ''' with SQL from Queries, and bind that table, kept in Viewing, as the grid's data source.
    ''' Ribbon tab handlers gate panels on StaffPrivilegeInt and StaffPrivilegeString, and one
    ''' button passes the text of a SQL box to GeneralSQL.
    ''' </summary>
    Private Sub NoEqButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoEqButtonItem.Click
        ' Keeps only rows whose selected-column value equals the typed number. Three guards run in
        ' order: the combo must hold more than one entry (otherwise the column message appears),
        ' the grid must have more than one column (otherwise nothing happens), and the search text
        ' must not be empty (otherwise the user is asked for a string).
        Dim Number As Double
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Try
                        ' Implicit string-to-Double conversion; text that is not numeric throws,
                        ' is reported, and leaves the grid untouched because no row has been
                        ' removed yet.
                        Number = ViewSearchTextBox.Text
                    Catch ex As Exception
                        MsgBox("Number Input Error", MsgBoxStyle.Critical, "Input Error")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    Dim itemValue
                    ' ColumCount is the current row index, not a column count, and Rows is re-read
                    ' after every pass because removals shrink the grid. Example with values 5,
                    ' null, 3, 5 and search 5: index 0 keeps 5 and moves to 1, the null row is
                    ' dropped, 3 slides to index 1 and is dropped, the last 5 slides to index 1
                    ' and is kept, then index 2 equals the row count and the loop ends with two
                    ' rows.
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            ' Removes consecutive DBNull rows at the same index; after each
                            ' removal the loop goes on only while the index still points at a row,
                            ' so trailing nulls do not cause a read past the end.
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        ' Every row from this index on was null and has been removed, so nothing
                        ' is left to compare.
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        ' A value CDbl cannot convert becomes NaN, and NaN is never equal to,
                        ' greater than or less than any number, so such a row is removed.
                        Try
                            itemValue = CDbl(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        Catch ex As Exception
                            itemValue = Double.NaN
                        End Try

                        ' Only a kept row advances the index; after RemoveAt the next row slides
                        ' into the same index and is checked on the next pass.
                        If itemValue = Number Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    ' WantedNotfound is still True only when no row passed the comparison.
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

    ''' <summary>
    ''' Same walk as the equality search but keeps rows strictly greater than the typed number;
    ''' searching 10 over 9, 10, 11 leaves only 11.
    ''' </summary>
    Private Sub NoGrtrButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoGrtrButtonItem.Click
        Dim Number As Double
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Try
                        Number = ViewSearchTextBox.Text
                    Catch ex As Exception
                        MsgBox("Error in Converting to Number", MsgBoxStyle.Critical, "Convertion error")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    Dim itemValue
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        Try
                            itemValue = CDbl(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        Catch ex As Exception
                            itemValue = Double.NaN
                        End Try

                        If itemValue > Number Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the greater-than search that keeps rows strictly below the number; searching 10
    ''' over 9, 10, 11 leaves only 9, and cells turned into NaN are removed as well.
    ''' </summary>
    Private Sub NoLessButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoLessButtonItem.Click
        Dim Number As Double
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Try
                        Number = ViewSearchTextBox.Text
                    Catch ex As Exception
                        MsgBox("Error in Converting to Number", MsgBoxStyle.Critical, "Convertion error")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    Dim itemValue
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        Try
                            itemValue = CDbl(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        Catch ex As Exception
                            itemValue = Double.NaN
                        End Try

                        If itemValue < Number Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

    ''' <summary>
    ''' Equality filter on dates, using the same guards and row walk as the numeric filters.
    ''' </summary>
    Private Sub DTEqButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTEqButtonItem.Click
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Dim Number As Date
                    Try
                        ' The text is converted to Date implicitly; a value that cannot be read as
                        ' a date shows the message and ends the handler before any row is removed.
                        Number = ViewSearchTextBox.Text
                    Catch ex As Exception
                        MsgBox("Entered Value not a date")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        ' Cells are converted with CDate outside any Try, so, unlike the numeric
                        ' filters, a non-null cell that cannot be read as a date raises an
                        ' exception out of the handler, and rows removed before it stay removed.
                        Dim itemValue As Object = CDate(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        ' The comparison uses full Date values, so the time of day must match too;
                        ' a cell holding 3 PM on the typed day does not equal a typed date with no
                        ' time, which reads as midnight.
                        If itemValue = Number Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

    ''' <summary>
    ''' Keeps rows whose date is strictly later than the typed date.
    ''' </summary>
    Private Sub DTGtrButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTGtrButtonItem.Click
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Dim Number As Date
                    Try
                        Number = CDate(ViewSearchTextBox.Text)
                    Catch ex As Exception
                        MsgBox("Entered Value not a date")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        Dim itemValue As Date
                        itemValue = CDate(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        ' Date.Compare is positive only when the cell is later, so the typed
                        ' moment itself is excluded; typing a bare day keeps later times on that
                        ' same day because the day reads as midnight.
                        If Date.Compare(itemValue, Number) > 0 Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

    ''' <summary>
    ''' Keeps rows whose date is strictly earlier than the typed date.
    ''' </summary>
    Private Sub DTLessButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTLessButtonItem.Click
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount > 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    Dim WantedNotfound As Boolean = True
                    Dim Number As Date
                    Try
                        Number = CDate(ViewSearchTextBox.Text)
                    Catch ex As Exception
                        MsgBox("Entered Value not a date")
                        Exit Sub
                    End Try
                    Dim Rows As Integer
                    Dim ColumCount As Integer
                    Rows = ViewAllDataGridView.RowCount
                    ColumCount = 0
                    While ColumCount < Rows
                        Dim KeepGoing As Boolean = True
                        While KeepGoing = True
                            If ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value Is DBNull.Value Then
                                ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                                KeepGoing = ColumCount < ViewAllDataGridView.RowCount
                            Else
                                KeepGoing = False
                            End If
                        End While
                        If ColumCount >= ViewAllDataGridView.RowCount Then Exit While
                        Dim itemvaluetype As Type
                        itemvaluetype = ViewAllDataGridView.Columns(0).ValueType
                        Dim itemValue As Object = CDate(ViewAllDataGridView.Item(SelectedColumIndex, ColumCount).Value)
                        ' itemValue is an Object, so the < is resolved at run time between two
                        ' Dates; a cell at exactly the typed moment is removed, and with a bare
                        ' typed day any entry on that day is removed because the day reads as
                        ' midnight.
                        If itemValue < Number Then
                            WantedNotfound = False
                            ColumCount = ColumCount + 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(ColumCount)
                        End If
                        Rows = ViewAllDataGridView.RowCount
                    End While
                    If WantedNotfound = True Then
                        MsgBox("Oops! Search Criteria not found!" & vbNewLine & "Please make sure you entered one  of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub


#End Region

#Region "Styles"


    Private Sub OptionsButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsButtonItem.Click
        ' Visible is Boolean, so the two branches flip the bar on every click.
        If ViewingsBar.Visible = True Then
            ViewingsBar.Visible = False
        ElseIf ViewingsBar.Visible = False Then
            ViewingsBar.Visible = True
        End If
    End Sub

#End Region

#Region "Items"

    ''' <summary>
    ''' Asks for a date range through the DateTimePicker dialog, then for a username, and loads the
    ''' matching events; cancelling the range dialog leaves the grid as it was.
    ''' </summary>
    Private Sub AllEventsButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllEventsButtonItem.Click
        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Clears the rows of every table in ds so the refill does not add to the previous
            ' result.
            ds.Clear()
            ' The username prompt appears only after the range dialog returns OK, while the
            ' adapter's SQL is being built.
            ADA = New MySqlDataAdapter(Queries.SelectAllEvents(DateTimePicker.DateFrom, DateTimePicker.DateTo, InputBox("The Username Please ?")), Acon)
            ' Fill opens Acon itself when it is closed and reuses the existing "Items" table, so
            ' columns from an earlier query stay in its schema unless removed first, as the
            ' customer-sales handler does.
            ADA.Fill(ds, "Items")
            Viewing = ds.Tables("Items")
            ViewAllDataGridView.DataSource = Viewing
            ' NullValue only changes how null cells are displayed; the underlying values stay
            ' DBNull, which is what the search filters test for and remove.
            ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        End If

    End Sub

#End Region

#Region "UserAccess"




    ''' <summary>
    ''' Runs the same range dialog, username prompt, event query and binding as the items handler.
    ''' </summary>
    Private Sub AllUAButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllUAButtonItem10.Click
        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            ds.Clear()
            ADA = New MySqlDataAdapter(Queries.SelectAllEvents(DateTimePicker.DateFrom, DateTimePicker.DateTo, InputBox("The Username Please ?")), Acon)
            ADA.Fill(ds, "Items")
            Viewing = ds.Tables("Items")
            ViewAllDataGridView.DataSource = Viewing
            ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        End If

    End Sub

#End Region

#Region "Finance"

    ''' <summary>
    ''' Shows the viewings panel and hides the reports panel, so only the grid area is visible.
    ''' </summary>
    Private Sub AdvRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvRibbonTabItem.Click
        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
    End Sub


    Private Sub InflowCatComboBoxItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InflowCatComboBoxItem.Click

    End Sub

    Private Sub OutflowComboBoxItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutflowCatComboBoxItem.Click

    End Sub


    Private Sub FinanceRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinanceRibbonTabItem.Click
        ' VB's And binds tighter than Or, so access is granted when the level is at least 6 and
        ' the privilege string contains P017, or when the level is above 10 whatever the string
        ' holds. Level 7 with P017 passes, 7 without it fails, 11 without it passes, 5 with it
        ' fails. And and Or do not short-circuit, so IndexOf runs on every click.
        If StaffPrivilegeInt >= 6 And StaffPrivilegeString.IndexOf("P017") >= 0 Or StaffPrivilegeInt > 10 Then
            FinanceRibbonPanel.Enabled = True
            ViewingsPanel.Visible = True
            ReportsPanelEx.Visible = False
            ViewingsBar.Show()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
            ' A refused click disables the panel, so its buttons stay unusable until an allowed
            ' click enables it again.
            FinanceRibbonPanel.Enabled = False
        End If
    End Sub

    Private Sub UsersRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersRibbonTabItem.Click
        ' Same rule with level 9 and code P030: levels 9 and 10 need the code, levels above 10 do
        ' not.
        If StaffPrivilegeInt >= 9 And StaffPrivilegeString.IndexOf("P030") >= 0 Or StaffPrivilegeInt > 10 Then
            UsersRibbonPanel.Enabled = True
            ViewingsPanel.Visible = True
            ReportsPanelEx.Visible = False
            ViewingsBar.Show()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
            UsersRibbonPanel.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Loads the activity of one item code into the grid and then shows this form modally; being
    ''' Public, it can be called from outside this form.
    ''' </summary>
    Public Sub GetItemActivity(ByVal ItemCode As String)
        ' Database.Wait runs on its own thread for the length of the load and is aborted in
        ' Finally whether the load succeeds or throws.
        Dim WaitThread As New Thread(AddressOf Database.Wait)
        WaitThread.Start()
        Try
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetItemActivity(ItemCode), Acon)
        ADA.Fill(ds, "Items")
        ' The drop runs after Fill, so the rows are already held in ds; Acom is pointed at Acon
        ' and the connection is opened here if needed, because Fill closes a connection it opened
        ' itself.
        Acom.CommandText = "Drop table temp"
        Acom.Connection = Acon
        If Acon.State <> ConnectionState.Open Then Acon.Open()
        Acom.ExecuteNonQuery()
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        UsersRibbonPanel.Enabled = True
        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
        ViewingsBar.Show()
        Catch ex As Exception
            ' On any failure the connection is closed and the exception rethrown, so the caller
            ' handles it and ShowDialog below is skipped.
            If Acon.State = ConnectionState.Open Then Acon.Close()
            Throw
        Finally
            WaitThread.Abort()
        End Try
        ' Reached only on success; the call blocks until the user closes the form.
        Me.ShowDialog()
    End Sub

#Region "Customers"
    ''' <summary>
    ''' Loads customer purchases into the grid after stripping the previous result's columns.
    ''' </summary>
    Private Sub VCSalesButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VCSalesButtonItem.Click
        If ViewAllDataGridView.Columns.Count > 1 Then
            ' Removes one column of Viewing for each grid column, always at index 0, so the table
            ' loses its old schema and the refill into "Items" holds only this query's columns.
            For kk As Integer = 0 To ViewAllDataGridView.Columns.Count - 1
                Viewing.Columns.RemoveAt(0)
            Next
            ViewAllDataGridView.Refresh()
        End If
        ' Clearing after the column removal also empties the rows, leaving the table ready to be
        ' refilled.
        ds.Clear()
        Dim WaitThread As New Thread(AddressOf Database.Wait)
        WaitThread.Start()
        ' There is no Catch here, so a query failure propagates to the caller once the wait thread
        ' has been aborted.
        Try
        ADA = New MySqlDataAdapter(Queries.GetCustPurcahses(Nothing), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        UsersRibbonPanel.Enabled = True
        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
        ViewingsBar.Show()
        Finally
            WaitThread.Abort()
        End Try
    End Sub
#End Region

#Region "GeneralSql"
    ''' <summary>
    ''' Hands the text of the SQL box to GeneralSQL; any exception it raises is shown as a message
    ''' box instead of ending the click.
    ''' </summary>
    Private Sub SqlButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqlButtonItem.Click
        Try
            GeneralSQL(SqlTextBoxItem.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TalnoDorSeeqel Says")
        End Try
    End Sub
#End Region

End Class

''' <summary>
''' Declares a single private path string field and no methods.
''' </summary>
Public Class FormatTextToPrint
    Dim TxtPath As String

End Class
