' Fills the shared grid ViewAllDataGridView with item, stock, customer and sales query results,
' and feeds ViewsReportViewer with finance rows for a chosen span of days. The grid views share
' ds, ADA and Viewing: each clears ds, fills its "Items" table through a MySqlDataAdapter on Acon,
' and binds that table to the grid. FinaliseCombo then lists the grid's column headers in
' ViewSearchComboBox and swaps in a new DataSet. LoadCategories fills the Category array and six
' category combos in the same loop, so a combo's SelectedIndex is also a row of Category. The
' report handlers call Clear, fill DTFinance through TA, and bind it to the embedded Finance
' report through FinanceBindingSource and ReportDataSource3.
Imports TalnoDor.My.Resources
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class Views
    Inherits TalnoDor.BgForm2

    ''' <summary>
    ''' Rebuilds the Category array and every category combo from one query, so row i of Category
    ''' always matches item i of each combo.
    ''' </summary>
    Private Sub LoadCategories()
        ' All six combos are emptied first, so a reload replaces their items and does not append
        ' duplicates.
        ChooseCategryComboBoxItem.Items.Clear()
        ChooseCategryComboBoxItem2.Items.Clear()
        ChooseCategryComboBoxItem3.Items.Clear()
        InflowCatComboBoxItem.Items.Clear()
        OutflowCatComboBoxItem.Items.Clear()
        OOSComboBoxItem.Items.Clear()

        Dim Tbl As New DataTable

        Try
            Dim Adp As New MySqlDataAdapter(Queries.GetCategories, Acon)
            If Acon.State = ConnectionState.Closed Then Acon.Open()
            Adp.Fill(Tbl)
        Catch ex As Exception
            ' A failure is written back to the database through Queries.InsertError with the staff
            ' user name and stack trace; any error while logging is dropped so the load still
            ' finishes.
            Try
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try
        Finally
            ' Runs on success and on failure, so the shared connection is closed whichever way the
            ' fill ends.
            Acon.Close()
        End Try

        ' If the fill fails, Tbl stays empty and the combos are left with no items.
        ReDim Category(Tbl.Rows.Count, 2)
        ' ReDim bounds are upper indexes, so with 4 rows Category is 5 by 3; this loop fills only
        ' rows 0 to 3 and columns 0 and 1.
        For i As Integer = 0 To Tbl.Rows.Count - 1
            For a As Integer = 0 To 1
                ' Column 0 holds the value later passed to queries, such as the out-of-stock
                ' filter, and column 1 holds the text shown in the combos.
                Category(i, a) = Tbl.Rows(i).Item(a)
            Next

            ChooseCategryComboBoxItem.Items.Add(Category(i, 1))
            ChooseCategryComboBoxItem2.Items.Add(Category(i, 1))
            ChooseCategryComboBoxItem3.Items.Add(Category(i, 1))
            InflowCatComboBoxItem.Items.Add(Category(i, 1))
            OutflowCatComboBoxItem.Items.Add(Category(i, 1))
            OOSComboBoxItem.Items.Add(Category(i, 1))
        Next
    End Sub

    Private Function LoadItems() As Boolean
    End Function

    Private Sub ViewAllCustomers()
        viewcustomers()
    End Sub

    ''' <summary>
    ''' Shows the Wait routine on its own thread while the customer query runs on the UI thread,
    ''' then aborts that thread once the grid is bound.
    ''' </summary>
    Sub viewcustomers()
        Dim TrdWtt As New Thread(AddressOf Wait)
        TrdWtt.Start()
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetAllCustomers, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ' Null cells in the customer grid are shown as "0".
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        TrdWtt.Abort()
    End Sub

    ''' <summary>
    ''' Must run after the grid is bound, because the search combo is built from the header text of
    ''' whatever columns the grid now shows.
    ''' </summary>
    Private Sub FinaliseCombo()
        ' A new DataSet means the next view's ds.Clear() empties a fresh set and not the table the
        ' grid is still showing.
        ds = New DataSet
        ViewSearchComboBox.Items.Clear()
        For i As Integer = 0 To ViewAllDataGridView.ColumnCount - 1
            ViewSearchComboBox.Items.Add(ViewAllDataGridView.Columns(i).HeaderText)
        Next
        ' Selects the first header; with no columns the combo is empty and setting index 0 throws,
        ' which the calling handler shows in its message box.
        ViewSearchComboBox.SelectedIndex = 0
    End Sub

    Private Sub ViewOutOfStockByCategory()
        Dim TrdWtt As New Thread(AddressOf Wait)
        TrdWtt.Start()

        ds.Clear()
        ' The combo index picks the Category row, and column 0 of that row is the filter. With no
        ' selection the index is -1, and the array access throws.
        ADA = New MySqlDataAdapter(Queries.GetOutOfStockCategory(Category(OOSComboBoxItem.SelectedIndex, 0)), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"

        TrdWtt.Abort()
    End Sub

    ''' <summary>
    ''' Each grid button and category combo below follows the same pattern: load a view, rebuild the
    ''' search combo, and show any exception in a "Sorry" message box.
    ''' </summary>
    Private Sub VAItemsButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VAItemsButtonItem.Click
        Try
            ViewAllItems()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub ChooseCategryComboBoxItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseCategryComboBoxItem.SelectedIndexChanged
        Try
            ViewAllItemsByCategory()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub AllCurentStockButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AllCurentStockButtonItem.Click
        Try
            ViewAllCurrentStock()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub ChooseCategryComboBoxItem2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseCategryComboBoxItem2.SelectedIndexChanged
        Try
            ViewCurrentStockByCategory()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub OOSButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OOSButtonItem.Click
        Try
            ViewNonAvailable()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub AllCustomersButtonX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AllCustomersButtonX.Click
        Try
            ViewAllCustomers()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    ''' <summary>
    ''' Shows all sales without calling FinaliseCombo, so ds is not replaced and the search combo
    ''' keeps its old headers.
    ''' </summary>
    Private Sub AllSales()
        ' Removing every column from Viewing drops the old schema. When Viewing is still ds's
        ' "Items" table, the next Fill builds the sales columns instead of adding them beside the
        ' previous view's columns.
        If ViewAllDataGridView.Columns.Count > 1 Then
            ' The loop runs once per grid column and always removes index 0. With 5 columns, five
            ' removals leave the table with none; a grid of 0 or 1 columns skips this block.
            For i As Integer = 0 To ViewAllDataGridView.Columns.Count - 1
                Viewing.Columns.RemoveAt(0)
            Next
            ViewAllDataGridView.Refresh()
        End If

        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetSales, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ' Sales nulls are shown as "NULL", while the other grid views show "0" or "---".
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "NULL"
    End Sub

    Private Sub SalesButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SalesButtonItem.Click
        Try
            AllSales()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub CheckSalesButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckSalesButtonItem.Click
        ' Sets the picker to day mode before it opens; cancelling returns before the grid or ds is
        ' touched.
        MonthPicker.ChoosingDay = True
        If MonthPicker.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If ViewAllDataGridView.Columns.Count > 1 Then
            For i As Integer = 0 To ViewAllDataGridView.Columns.Count - 1
                Viewing.Columns.RemoveAt(0)
            Next
            ViewAllDataGridView.Refresh()
        End If

        ds.Clear()
        Dim dateString As Date
        ' A day that does not exist in the chosen month, such as day 31 in a 30-day month, makes
        ' the Date constructor throw; there is no Try here, so the error leaves the handler.
        dateString = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
        ADA = New MySqlDataAdapter(Queries.GetDateSales(dateString), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
    End Sub

    Private Sub YDaySalesButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YDaySalesButtonItem.Click
        Try
            YSales()
            FinaliseCombo()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Sub YSales()
        Dim TrdWtt As New Thread(AddressOf Wait)
        TrdWtt.Start()
        ds.Clear()
        ' Uses the same query builder as the chosen-day view, with the string "null" passed where
        ' a date would go.
        ADA = New MySqlDataAdapter(Queries.GetDateSales("null"), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        TrdWtt.Abort()
    End Sub

    Private Sub InOutButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim TrdWtt As New Thread(AddressOf Wait)
        TrdWtt.Start()

        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetInOutItems, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "---"

        TrdWtt.Abort()
    End Sub

    Private Sub ChkInoutButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        If ViewAllDataGridView.Columns.Count > 1 Then
            For i As Integer = 0 To ViewAllDataGridView.Columns.Count - 1
                Viewing.Columns.RemoveAt(0)
            Next
            ViewAllDataGridView.Refresh()
        End If

        ds.Clear()
        ' Refills with ADA exactly as last assigned, so this repeats whichever query the previous
        ' grid view used.
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "---"
    End Sub

    Private Sub ViewStockButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewStockButtonItem.Click
        ' Does nothing until Comboloaded is True. On success the search combo is not rebuilt.
        If Comboloaded = True Then
            Try
                ViewCurrentStockByCategory()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clear runs before the range dialog, so cancelling leaves the viewer cleared and no report
    ''' loaded.
    ''' </summary>
    Private Sub AllSaleButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AllSaleButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        Clear()

        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
            ' The report covers DateFrom through DateTo exactly as the dialog returns them.
            TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(DateTimePicker.DateFrom, DateTimePicker.DateTo), Acon)
            TA.Fill(DTFinance)
            FinanceBindingSource.DataMember = "DailySales"
            FinanceBindingSource.DataSource = DTFinance
            ReportDataSource3.Name = "FinancialRecord_DailySales"
            ReportDataSource3.Value = FinanceBindingSource
            ' Every report handler binds the same ReportDataSource3 object under the name
            ' "FinancialRecord_DailySales", reusing the shared FinanceBindingSource.
            ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

            ViewsReportViewer.RefreshReport()
        End If
    End Sub

    Private Sub SaleTDButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleTDButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        Clear()

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        ' The range is today's midnight to tomorrow's midnight, covering the current day.
        TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Today, Today.AddDays(1)), Acon)
        TA.Fill(DTFinance)
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub SaleYDButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleYDButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        Clear()

        ' Yesterday is passed as the start, with the next midnight as the end, giving one whole
        ' day.
        Dim Date1 As Date = Today.AddDays(-1)

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1, Date1.AddDays(1)), Acon)
        TA.Fill(DTFinance)
        ' An exception from setting DataMember is ignored, and binding carries on with DTFinance.
        Try
            FinanceBindingSource.DataMember = "DailySales"
        Catch ex As Exception

        End Try
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub

    ''' <summary>
    ''' Clear runs before the day picker opens, so cancelling leaves the viewer empty.
    ''' </summary>
    Private Sub SalelCDButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SalelCDButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        MonthPicker.ChoosingDay = True

        Clear()
        If MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Date1 As Date
            Try
                ' An impossible day from the picker, such as day 31 in a 30-day month, throws
                ' here. It is caught and the handler leaves before anything is bound.
                Date1 = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
                TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1, Date1.AddDays(1)), Acon)
                TA.Fill(DTFinance)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
                Exit Sub
            End Try

            FinanceBindingSource.DataMember = "DailySales"
            FinanceBindingSource.DataSource = DTFinance
            ReportDataSource3.Name = "FinancialRecord_DailySales"
            ReportDataSource3.Value = FinanceBindingSource
            ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

            ViewsReportViewer.RefreshReport()
        End If
    End Sub

    Private Sub SaleTMButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleTMButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        ' In a 30-day month, Date2 is day 30, and Date2.AddDays(1) passes day 1 of the next month
        ' as the end.
        Dim Date1 As Date = New Date(Now.Year, Now.Month, 1)
        Dim Date2 As Date = New Date(Now.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))

        Clear()

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1, Date2.AddDays(1)), Acon)
        TA.Fill(DTFinance)
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub SaleLMButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleLMButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        ' Date0 is the first of this month, Date1 is one month earlier, and Date3 is the day
        ' before Date0. Date3.AddDays(1) therefore gives back Date0. In month 1, AddMonths(-1)
        ' reaches month 12 of the previous year.
        Dim Date0 As Date = New Date(Today.Year, Now.Month, 1)
        Dim Date1 As Date = Date0.AddMonths(-1)
        Dim Date3 As Date = Date0.AddDays(-1)

        Clear()

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1, Date3.AddDays(1)), Acon)
        TA.Fill(DTFinance)
        Try

        Catch ex As Exception

        End Try
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub SaleCMButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleCMButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        ' The picker opens in month mode; cancelling exits before Clear, so the current report
        ' stays on screen.
        MonthPicker.ChoosingMonth = True
        MonthPicker.ShowInTaskbar = False
        If MonthPicker.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim Date1 As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, 1)
        ' DaysInMonth takes the picked year into account, so month 2 ends on day 29 in a leap year
        ' and on day 28 otherwise.
        Dim Date2 As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, Date.DaysInMonth(MonthPicker.YearChosen, MonthPicker.MonthChosen))

        Clear()

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        ' Both dates are built at midnight, so .Date leaves them unchanged; the end is the first
        ' day after the picked month.
        TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1.Date, Date2.Date.AddDays(1)), Acon)
        TA.Fill(DTFinance)
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub SaleTYButtonItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaleTYButtonItem.Click
        ViewsReportViewer.BackColor = Color.Yellow
        ' The range runs from day 1 of month 1 to the last day of the current month, so it
        ' includes days later this month.
        Try : Dim Date1 As Date = New Date(Today.Year, 1, 1)
            Dim Date2 As Date = New Date(Today.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))

            Clear()

            TA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.FillFinanceBySalesDate(Date1, Date2.AddDays(1)), Acon)
            TA.Fill(DTFinance)
            ' Here the report resource is set after the fill and inside the Try, so a failed fill
            ' leaves it as it was.
            ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        Catch ex As Exception
            ' A parse or fill failure is shown in a message box and returns with the viewer already cleared.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
            Exit Sub
        End Try
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)

        ViewsReportViewer.RefreshReport()
    End Sub
End Class
