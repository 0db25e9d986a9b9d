Imports MySql.Data.MySqlClient
Imports Microsoft.Reporting.WinForms


Partial Public Class Views
    Inherits BgForm2

    ''' <summary>
    ''' Fills the main grid with stock for a date range and the given category and item codes; the
    ''' handlers here always pass "ALL" for both codes. A second thread runs Wait while the query
    ''' runs on this thread, and it is stopped once the grid is bound.
    ''' </summary>
    Public Sub ViewAllStock(ByVal LDate As Date, ByVal HDate As Date, ByVal CategoryCode As String, ByVal ItemCode As String)
        Dim T1 As New Threading.Thread(AddressOf Wait)
        T1.Start()
        ' Clearing the shared data set first keeps rows from an earlier view out of the refilled
        ' Items table, because Fill adds to a table that already holds rows.
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetStock(LDate, HDate, CategoryCode, ItemCode), Acon)
        ' Both codes are also bound as named parameters, so any @ItemCode or @CategoryCode
        ' placeholder in the query text gets its value here.
        ADA.SelectCommand.Parameters.AddWithValue("@ItemCode", ItemCode)
        ADA.SelectCommand.Parameters.AddWithValue("@CategoryCode", CategoryCode)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ' Cells whose value is DBNull show 0 in the grid instead of staying blank. The underlying
        ' value stays DBNull.
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        T1.Abort()
    End Sub


    Private Sub TSInflowButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSInflowButtonItem.Click
        Try
            ' Both ends of the range come from the range picker, and FinaliseCombo runs only after
            ' the view has been refilled.
            If DateTimePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ViewInflow(DateTimePicker.DateFrom, DateTimePicker.DateTo, "ALL", "ALL")
                FinaliseCombo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub InByDateButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InByDateButtonItem.Click
        MonthPicker.ChoosingDay = True
        If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The day picker gives year, month and day separately. The same date is passed as
            ' start and end, so the view covers that single day.
            Dim NDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
            ViewInflow(NDate, NDate, "ALL", "ALL")
            FinaliseCombo()
        End If
    End Sub

    Private Sub InflowCatComboBoxItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InflowCatComboBoxItem.SelectedIndexChanged
        MonthPicker.ChoosingDay = True
        If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim NDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
            ' The combo's selected index picks a row of Category, and column 0 of that row is
            ' passed as the category code. The combo's item order must therefore match Category's
            ' row order, and an index of -1 falls outside the array.
            ViewInflow(NDate, NDate, Category(InflowCatComboBoxItem.SelectedIndex, 0), "ALL")
            FinaliseCombo()
        End If
    End Sub

    Private Sub IPIButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InPerItemButtonItem.Click
        Try
            If DateTimePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim FromDate As Date = DateTimePicker.DateFrom
                Dim ToDate As Date = DateTimePicker.DateTo
                ' The code is typed free-form with "0000" as the suggested text. Cancel returns
                ' "", and that is passed on as the item code.
                Dim ItemCode As String = InputBox("Please Enter the ItemCode of the Inventory Item ", "ItemCode", "0000")
                ViewInflow(FromDate, ToDate, "ALL", ItemCode)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub OutbyDateButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutbyDateButtonItem.Click
        Try
            MonthPicker.ChoosingDay = True
            If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim NDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                ViewOutFlow(NDate, NDate, "ALL", "ALL")
                FinaliseCombo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try

    End Sub

    Private Sub TSOutflowButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSOutflowButtonItem.Click
        Try
            If DateTimePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ViewOutFlow(DateTimePicker.DateFrom, DateTimePicker.DateTo, "ALL", "ALL")
                FinaliseCombo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub OutflowComboBoxItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutflowCatComboBoxItem.SelectedIndexChanged
        MonthPicker.ChoosingDay = True
        If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim NDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
            Dim tempo As String = OutflowCatComboBoxItem.ComboBoxEx.SelectedValue
            ViewOutFlow(NDate, NDate, Category(OutflowCatComboBoxItem.SelectedIndex, 0), "ALL")
            FinaliseCombo()
        End If
    End Sub
    Private Sub OutPerItemButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutPerItemButtonItem.Click
        If DateTimePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim FromDate As Date = DateTimePicker.DateFrom
            Dim ToDate As Date = DateTimePicker.DateTo
            ' This prompt has no suggested text, so an empty or cancelled entry passes "" as the
            ' item code.
            Dim ItemCode As String = InputBox("Please Enter the ItemCode of the Inventory Item ", "", "")
            ViewOutFlow(FromDate, ToDate, "ALL", ItemCode)
        End If
    End Sub

    Private Sub AllStockButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllStockButtonItem.Click
        Try
            MonthPicker.ChoosingDay = True
            If DateTimePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ViewAllStock(DateTimePicker.DateFrom, DateTimePicker.DateTo, "ALL", "ALL")
                FinaliseCombo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try


    End Sub

    ''' <summary>
    ''' Builds the outflow report. The query result fills ODT, ODT feeds StockBindingSource, and
    ''' that binding source is handed to the local report under the dataset name it reads. The
    ''' layout is then loaded from the embedded Outflow.rdlc before the viewer refreshes.
    ''' </summary>
    Private Sub ViewOutflowReport(ByVal FirstDate As Date, ByVal LastDate As Date, ByVal CategoryCode As String, ByVal ItemCode As String)
        Dim Query As String = Queries.GetOutflow(FirstDate, LastDate, CategoryCode, ItemCode)
        ' Cleared first because Fill adds to the rows already in the table.
        ODT.Clear()
        TA = New MySqlDataAdapter(Query, Acon)
        TA.Fill(ODT)
        StockBindingSource.DataSource = ODT

        ' This name must match the dataset name declared inside the .rdlc, or the viewer cannot
        ' find its data.
        ReportDataSource2.Name = "Outflows_Outflow"
        ReportDataSource2.Value = StockBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource2)

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Outflow.rdlc"
        ViewsReportViewer.RefreshReport()
    End Sub

    ''' <summary>
    ''' Takes the same steps as ViewOutflowReport, but fills IDT from the inflow query. It reuses
    ''' the outflow layout and dataset name, so the inflow result must carry the columns that layout
    ''' reads.
    ''' </summary>
    Private Sub ViewInflowReport(ByVal FirstDate As Date, ByVal LastDate As Date, ByVal CategoryCode As String, ByVal ItemCode As String)
        Dim Query As String = Queries.GetInflow(FirstDate, LastDate, CategoryCode, ItemCode)
        IDT.Clear()
        TA = New MySqlDataAdapter(Query, Acon)
        TA.Fill(IDT)
        StockBindingSource.DataSource = IDT
        ReportDataSource2.Name = "Outflows_Outflow"
        ReportDataSource2.Value = StockBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource2)

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Outflow.rdlc"
        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub YOutButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YOutButtonItem.Click
        Try
            MonthPicker.ChoosingYear = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                ' A chosen year becomes the whole year, from the first of January to the
                ' thirty-first of December.
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, 1, 1)
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, 12, 31)
                ViewOutflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub MOutButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MOutButtonItem.Click
        Try
            MonthPicker.ChoosingMonth = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, 1)
                ' DaysInMonth gives the month's last day. February of a leap year therefore runs
                ' from day 1 to day 29, and April from day 1 to day 30.
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, DateTime.DaysInMonth(MonthPicker.YearChosen, MonthPicker.MonthChosen))
                ViewOutflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub DOutButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOutButtonItem.Click
        Try
            MonthPicker.ChoosingDay = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                ' Start and end are the same day, so the report covers only that date.
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                ViewOutflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub YInButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YInButtonItem.Click
        Try
            MonthPicker.ChoosingYear = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, 1, 1)
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, 12, 31)
                ViewInflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub MInButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MInButtonItem.Click
        Try
            MonthPicker.ChoosingMonth = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, 1)
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, DateTime.DaysInMonth(MonthPicker.YearChosen, MonthPicker.MonthChosen))
                ViewInflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub DInButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DInButtonItem.Click
        Try
            MonthPicker.ChoosingDay = True
            If (MonthPicker.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim FirstDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                Dim SecondDate As Date = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, MonthPicker.DayChosen)
                ViewInflowReport(FirstDate, SecondDate, "ALL", "ALL")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        Try
            ' Removing a row from a data-bound grid also removes it from the bound table; nothing
            ' here writes the change to the database. When no row is current, CurrentRow is
            ' Nothing and the resulting error is shown.
            ViewAllDataGridView.Rows.RemoveAt(ViewAllDataGridView.CurrentRow.Index)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteColumnToolStripMenuItem.Click

        Try

            ' The column under the current cell is removed from the grid only, and the bound table
            ' keeps it. Any exception, such as having no current cell, is caught with no message.
            Dim columns4 As DataGridViewColumn = ViewAllDataGridView.Columns(ViewAllDataGridView.CurrentCell.ColumnIndex)
            ViewAllDataGridView.Columns.Remove(columns4)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        ' And binds tighter than Or, so this reads as (level at least 8 and the privilege string
        ' contains P024) or level above 10. A level of 11 passes without P024, while a level of 9
        ' needs it; IndexOf finds P024 anywhere in the string.
        If StaffPrivilegeInt >= 8 And StaffPrivilegeString.IndexOf("P024") >= 0 Or StaffPrivilegeInt > 10 Then
            Dim Exceller As New ExToExcel(ViewAllDataGridView, "", ToolStripProgressBar)
            Exceller.Export()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & Chr(13) & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub PrintRptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintRptButton.Click
        ' Applies the same test with level 6 and code P019. The empty Then branch lets permitted
        ' staff fall through to the printing below, while everyone else gets the message and
        ' leaves.
        If StaffPrivilegeInt >= 6 And StaffPrivilegeString.IndexOf("P019") >= 0 Or StaffPrivilegeInt > 10 Then
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & Chr(13) & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TalnoDor Task Restrictions")
            Exit Sub
        End If
        Try
            Dim PkgSize, PkgMse As New Drawing.Printing.PaperSize

            Dim PSize As Integer = My.Settings.WSFontSize
            Dim Wstr2, Wstr3 As String
            ' The typed report name becomes the second title line. Cancel leaves it empty, so only
            ' the shop line appears.
            Wstr2 = My.Settings.ShopName & " " & My.Settings.GenericName & vbCrLf & InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)")
            Wstr3 = " This Report was Printed By " & StaffName & " on " & Now
            ' PaperSize values are in hundredths of an inch, so 820 by 1160 is close to an A4
            ' sheet. The inner size is 97% of the height and 90% of the width; the implicit
            ' conversion to Integer gives 1125 by 738.
            PkgSize.Height = 1160
            PkgSize.Width = 820
            PkgMse.Height = PkgSize.Height * 0.97
            PkgMse.Width = PkgSize.Width * 0.9
            ' Cancelling the printer dialog ends here, before anything is sent to print.
            If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Dim Pkg As New Drawing.Printing.PaperSize("POS", 827, 1169)
            ' Passes ViewAllDataGridView as the content, with the two text lines built above and
            ' the printer chosen in the dialog.
            Dim prt As New PrintMe(PkgSize, PkgMse, Wstr2, Wstr3, StaffName, PrintDialog1.PrinterSettings.PrinterName, printFont(PSize, FontStyle.Regular, 5), My.Resources.RX_logo, ViewAllDataGridView, Nothing)
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report font at the given size and style, with the family always taken from the
    ''' WSFontName setting. The size is measured in pixels rather than points, and the character set
    ''' is 255.
    ''' </summary>
    Public Function printFont(ByVal size As Double, ByVal Fstyle As FontStyle, ByVal fFamily As Integer) As System.Drawing.Font

        Dim Fontz As System.Drawing.Text.InstalledFontCollection = New System.Drawing.Text.InstalledFontCollection
        Return New Font(My.Settings.WSFontName, size, Fstyle, GraphicsUnit.Pixel, 255)

    End Function

    ''' <summary>
    ''' Both dates arrive as strings and are read with CDate in the current culture, then passed to
    ''' GetStock with "ALL" for both codes. The result feeds StockReport.rdlc under the dataset name
    ''' Stocks_Stock, with the Wait thread running meanwhile.
    ''' </summary>
    Private Sub ViewStockReport(ByVal LDate As String, ByVal HDate As String)
        Dim T1 As New Threading.Thread(AddressOf Wait)
        T1.Start()
        TA = New MySqlDataAdapter(Queries.GetStock(CDate(LDate), CDate(HDate), "ALL", "ALL"), Acon)
        TA.Fill(StockDT)
        StockBindingSource.DataSource = StockDT
        ReportDataSource2.Name = "Stocks_Stock"
        ReportDataSource2.Value = StockBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource2)

        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.StockReport.rdlc"
        ViewsReportViewer.RefreshReport()
        T1.Abort()
    End Sub

    ''' <summary>
    ''' Fills the main grid with inflow for the category chosen in InflowCatComboBoxItem. It uses
    ''' the same Category row lookup as the combo handler and the same clear, fill and bind steps as
    ''' ViewAllStock.
    ''' </summary>
    Private Sub ViewinflowByCategory()
        Dim T1 As New Threading.Thread(AddressOf Wait)
        T1.Start()
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetInflowByCat(Category(InflowCatComboBoxItem.SelectedIndex, 0)), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        T1.Abort()
    End Sub

    ''' <summary>
    ''' Finds the grid column whose header text equals the item chosen in ViewSearchComboBox. The
    ''' loop starts at i, which is 0. When no header matches, RetValue's default of 0 is returned,
    ''' the same result as a match on the first column.
    ''' </summary>
    Private Function SelectedColumIndex() As Integer
        Dim i, c, RetValue As Integer, colname, selected As String
        For c = i To ViewAllDataGridView.ColumnCount - 1
            colname = ViewAllDataGridView.Columns(c).HeaderText
            selected = ViewSearchComboBox.SelectedItem
            If colname = selected Then
                Return c
            End If
        Next
        Return RetValue
    End Function
End Class
