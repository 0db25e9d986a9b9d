Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Partial Public Class Views
    Inherits BgForm2

    ''' <summary>
    ''' Finds last year's sales and loads the Finance report with them.
    ''' </summary>
    Private Sub SaleLYButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleLYButtonItem.Click

        'Get Last year Sales Report
        'So there would be something on reportviewer
        ViewsReportViewer.BackColor = Color.Yellow
        Dim StartDate As Date
        Dim EndDate As Date
        Try

            ' Both bounds are built in the current year and then moved back one year. Example: in
            ' 2024 StartDate is 1/1/2023 and EndDate is 12/31/2023, and the query receives
            ' 1/1/2023 to 1/1/2024, because the day after EndDate is passed, as in the other
            ' finance reports.
            StartDate = New Date(Today.Year, 1, 1).AddYears(-1)
            EndDate = New Date(Today.Year, 12, 31).AddYears(-1)
            ' Clear runs inside the Try, so if the fill fails the message box appears with the
            ' viewer already emptied.
            Clear()
            TA = New MySqlDataAdapter(Queries.FillFinanceBySalesDate(StartDate.Date, EndDate.Date.AddDays(1)), Acon)
            TA.Fill(DTFinance)
            ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub

        End Try

        '
        ' FinanceBindingSource
        '
        FinanceBindingSource.DataMember = "DailySales"
        FinanceBindingSource.DataSource = DTFinance
        '
        ' ReportDataSource3
        '
        ReportDataSource3.Name = "FinancialRecord_DailySales"
        ReportDataSource3.Value = FinanceBindingSource
        ' Clear emptied DataSources before this Add, so rerunning the report does not leave
        ' ReportDataSource3 in the collection twice.
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)
        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub SaleCYButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleCYButtonItem.Click

        'get current years sales report
        'so there would be something on the reportviewer
        ViewsReportViewer.BackColor = Color.Yellow
        ' ChoosingYear is set before the dialog is shown so the picker asks for a year.
        MonthPicker.ChoosingYear = True
        MonthPicker.ShowInTaskbar = False
        If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim PrevYear As Date
            Dim NxtYear As Date
            ' Both dates come from the chosen year, not the current one. Example: choosing 2022
            ' queries 1/1/2022 to 1/1/2023. Cancelling the dialog returns before Clear, so the
            ' report already shown stays.
            PrevYear = New Date(MonthPicker.YearChosen, 1, 1)
            NxtYear = New Date(MonthPicker.YearChosen, 12, 31)
            Clear()

            ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.Finance.rdlc"
            TA = New MySqlDataAdapter(Queries.FillFinanceBySalesDate(PrevYear, NxtYear.AddDays(1)), Acon)
            TA.Fill(DTFinance)

            '
            ' FinanceBindingSource
            '
            FinanceBindingSource.DataMember = "DailySales"
            FinanceBindingSource.DataSource = DTFinance
            '
            ' ReportDataSource3
            '
            ReportDataSource3.Name = "FinancialRecord_DailySales"
            ReportDataSource3.Value = FinanceBindingSource
            ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource3)
            ViewsReportViewer.RefreshReport()
        Else
            Exit Sub
        End If


    End Sub

    Private Sub AllItemsButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllItemsButtonItem.Click

        'Foe All Items Summary
        'so there would be something on the reportviewer
        ViewsReportViewer.BackColor = Color.Purple
        Clear()
        ViewsReportViewer.LocalReport.ReportEmbeddedResource = "TalnoDor.AllItems.rdlc"
        ' Clear empties StockDT and DTFinance but not DTAllItems. It is emptied here so that rows
        ' from an earlier run are not kept alongside the new fill.
        DTAllItems.Clear()
        TA = New MySqlDataAdapter(Queries.FillItems, Acon)
        TA.Fill(DTAllItems)
        ' A failure setting DataMember is retried once and then ignored, so binding still goes
        ' ahead.
        Try
            ItemsBindingSource.DataMember = "Items"
        Catch ex As Exception
            Try
                ItemsBindingSource.DataMember = "Items"
            Catch ex1 As Exception

            End Try

        End Try
        ItemsBindingSource.DataSource = DTAllItems
        ' This report takes two data sources, the item rows and DSVariables. Each name set below
        ' must match a dataset inside AllItems.rdlc.
        VariablesBindingSource.DataSource = DSVariables
        '
        ' ReportDataSource1
        '
        ReportDataSource1.Name = "DSAllItemsSummary_Items"
        ReportDataSource1.Value = ItemsBindingSource
        '
        ' ReportDataSource2
        '
        ReportDataSource2.Name = "DSAllItemsSummary_Variables"
        ReportDataSource2.Value = VariablesBindingSource
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource1)
        ViewsReportViewer.LocalReport.DataSources.Add(ReportDataSource2)
        ViewsReportViewer.RefreshReport()
    End Sub

    Private Sub StockTMButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockTMButtonItem.Click
        'For Stock For this Month
        Dim StartDate As Date
        Dim EndDate As Date
        Try
            Clear()

            ' The month's first and last day are passed to ViewStockReport as they are, without
            ' adding a day. Example: in April 2024 they are 4/1/2024 and 4/30/2024.
            StartDate = New Date(Now.Year, Now.Month, 1)
            EndDate = New Date(Now.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))
            ViewStockReport(StartDate, EndDate)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub StockLMButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockLMButtonItem.Click
        'For Stock For Last Month
        Dim StartDate As Date
        Dim EndDate As Date
        Try
            Clear()

            ' AddMonths always returns a valid date and crosses into the previous year when
            ' needed. Example: on 3/31/2024 LastMonth is 2/29/2024, which gives 2/1/2024 to
            ' 2/29/2024. In January the range falls in December of the previous year.
            Dim LastMonth As Date = Now.AddMonths(-1)
            StartDate = New Date(LastMonth.Year, LastMonth.Month, 1)
            EndDate = New Date(LastMonth.Year, LastMonth.Month, Date.DaysInMonth(LastMonth.Year, LastMonth.Month))
            ViewStockReport(StartDate, EndDate)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub PrintButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButtonItem.Click
        ' Only the viewer's background colour changes here.
        ViewsReportViewer.BackColor = Color.White
    End Sub

    Private Sub ClearButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButtonItem.Click
        Clear()
    End Sub
    ''' <summary>
    ''' The report handlers call this before they set a resource and add data sources. Each report
    ''' therefore starts with an empty DataSources collection and empty StockDT and DTFinance
    ''' tables. A throw inside the Try skips the remaining steps and is ignored.
    ''' </summary>
    Private Sub Clear()
        Try
            ViewsReportViewer.LocalReport.ReportEmbeddedResource = Nothing
            ViewsReportViewer.Reset()
            ViewsReportViewer.LocalReport.DataSources.Clear()
            ViewsReportViewer.RefreshReport()
            StockDT.Clear()
            DTFinance.Clear()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ColorPickerDropDown1_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerDropDown1.SelectedColorChanged
        ViewsReportViewer.BackColor = ColorPickerDropDown1.SelectedColor
    End Sub

    Private Sub ReportsRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsRibbonTabItem.Click

        ' And binds tighter than Or, so this reads as (level at least 6 and "P018" present) or
        ' level above 10. Example: level 8 without P018 is refused, and level 11 is admitted
        ' whatever the string holds.
        If StaffPrivilegeInt >= 6 And StaffPrivilegeString.IndexOf("P018") >= 0 Or StaffPrivilegeInt > 10 Then
            ReportsRibbonPanel.Enabled = True
            ViewingsPanel.Visible = False
            ReportsPanelEx.Visible = True
            ViewingsBar.Hide()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr _
            & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
            ' On refusal only the ribbon panel is disabled. Which panel is visible does not
            ' change.
            ReportsRibbonPanel.Enabled = False
        End If

    End Sub

    Private Sub RibbonTabItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonTabItem1.Click

        ' Same shape as the Reports check: (level at least 5 and "P015" present) or level above
        ' 10.
        If StaffPrivilegeInt >= 5 And StaffPrivilegeString.IndexOf("P015") >= 0 Or StaffPrivilegeInt > 10 Then
            InventoryRibbonPanel.Enabled = True
            ViewingsPanel.Visible = True
            ReportsPanelEx.Visible = False
            ViewingsBar.Show()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr _
            & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
            InventoryRibbonPanel.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This tab switches to the grid views without any privilege check.
    ''' </summary>
    Private Sub CustomersRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomersRibbonTabItem.Click
        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
        ViewingsBar.Show()
    End Sub

    Private Sub InOutFlowRibbonTabItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InOutFlowRibbonTabItem3.Click

        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
        ViewingsBar.Show()
    End Sub

    Private Sub StockRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ViewingsPanel.Visible = True
        ReportsPanelEx.Visible = False
        ViewingsBar.Show()
    End Sub


    Private Sub OOSComboBoxItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OOSComboBoxItem.SelectedIndexChanged

        Try
            ViewOutOfStockByCategory()
            ' FinaliseCombo runs only after the view succeeds, so the search column list always
            ' matches the grid just bound.
            FinaliseCombo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try

    End Sub
    Sub ViewBoughtByCust()
        Dim th As New Threading.Thread(AddressOf Wait)
        th.Start()
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetNumberRemaining, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        th.Abort()
    End Sub
    Private Sub ViewCustsales()
        Dim th As New Threading.Thread(AddressOf Wait)
        th.Start()
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetAllBoughtByCustomers, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        th.Abort()
    End Sub
    ''' <summary>
    ''' Value goes to the adapter unchanged and passes through the same fill-and-bind steps as the
    ''' fixed views. Callers pass either the SQL text box contents or a saved statement, and they
    ''' catch any failure.
    ''' </summary>
    Private Sub GeneralSQL(ByVal Value As String)
        Dim th As New Threading.Thread(AddressOf Wait)
        th.Start()
        ds.Clear()
        ADA = New MySqlDataAdapter(Value, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        th.Abort()
    End Sub

    Private Sub ExSavButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExSavButtonItem.Click

        Try
            ' Acom was tied to Acon in Views_Load, and ExecuteScalar and ExecuteNonQuery need the
            ' connection open. The Finally closes it whether or not this succeeds.
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Acom.CommandText = Queries.GetMaxVCode
            ' NxtCode turns the largest stored code into the next one.
            VCode = NxtCode(Acom.ExecuteScalar)
            ' Every saved name ends with this marker, and GetStmtsButtonItem_Click finds saved
            ' statements by searching for it with a LIKE pattern.
            VName = InputBox("Please Input The name You Would Like to Save the Statement with") & _
             "                 TalnoDorSeequel"

            VValue = SqlTextBoxItem.Text

            Acom.CommandText = Queries.InsertVariable(VCode, VName, VValue, StaffUserName)
            ' Success is reported only when exactly one row is affected. The statement is then run
            ' and shown in the grid while the connection is still open.
            If Acom.ExecuteNonQuery = 1 Then
                MsgBox("Saving Statement is Succesfull", MsgBoxStyle.Information, "TalnoDorSeeqel Says!")

                GeneralSQL(SqlTextBoxItem.Text)
            Else
                MsgBox("Saving Statement is not Succesfull", MsgBoxStyle.Information, "TalnoDorSeeqel Says!")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TalnoDorSeeqel Says")
        Finally
            Try
                Acon.Close()
            Catch ex As Exception

            End Try

        End Try
    End Sub
    ''' <summary>
    ''' Splits the code at its first digit and adds one to the numeric tail while keeping the tail's
    ''' width.
    ''' </summary>
    Private Function NxtCode(ByVal Max As String) As String
        Dim Cursor As Integer
        ' Max comes from running Acom again, which still holds the GetMaxVCode text that the
        ' caller set.
        Max = Acom.ExecuteScalar
        While Cursor <> Max.Length
            If IsNumeric(Max.Substring(Cursor, 1)) Then Exit While
            Cursor += 1
        End While
        Max = Max.Substring(0, Cursor) & 1 & Max.Substring(Cursor)
        Dim temp As String = CInt(Max.Substring(Cursor)) + 1
        temp = temp.Substring(1)
        temp = Max.Substring(0, Cursor) & temp

        Return temp
    End Function

    Private Sub SavOnlyButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavOnlyButtonItem.Click

        ' Same save steps as ExSavButtonItem_Click, except that the statement is not run.
        Try
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Acom.CommandText = Queries.GetMaxVCode
            VCode = NxtCode(Acom.ExecuteScalar)
            VName = InputBox("Please Input The name You Would Like to Save the Statement with") & _
             "                 TalnoDorSeequel"

            VValue = SqlTextBoxItem.Text

            Acom.CommandText = Queries.InsertVariable(VCode, VName, VValue, StaffUserName)
            If Acom.ExecuteNonQuery = 1 Then
                MsgBox("Saving Statement is Succesfull", MsgBoxStyle.Information, "TalnoDorSeeqel Says!")

            Else
                MsgBox("Saving Statement is not Succesfull", MsgBoxStyle.Information, "TalnoDorSeeqel Says!")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TalnoDorSeeqel Says")

        Finally
            Try
                Acon.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private Sub ExOnlyButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExOnlyButtonItem.Click
        Try

            GeneralSQL(SqlTextBoxItem.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TalnoDorSeeqel Says")
        End Try
    End Sub

    Private Sub GetStmtsButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetStmtsButtonItem.Click

        Dim LikeHolder As String
        Try
            ' Only rows whose name contains the marker appended on save are loaded.
            LikeHolder = "%TalnoDorSeequel%"
            VDA = New MySqlDataAdapter(Queries.GetVariables(LikeHolder), Acon)
            ' Clearing Vdt first stops repeated clicks from adding the same rows again.
            Vdt.Clear()
            VDA.Fill(Vdt)
            With ComboBoxItem1.ComboBoxEx
                ' With ValueMember set to ConstantValue, SelectedValue in ExcStmtButtonItem_Click
                ' returns that column, while the list shows ConstantName.
                .DataSource = Vdt
                .ValueMember = "ConstantValue"
                .DisplayMember = "ConstantName"
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExcStmtButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcStmtButtonItem.Click

        Dim VWhat As String
        ' An index of -1 means nothing is chosen, and then nothing runs.
        If ComboBoxItem1.ComboBoxEx.SelectedIndex >= 0 Then
            Try
                VWhat = ComboBoxItem1.ComboBoxEx.SelectedValue
                GeneralSQL(VWhat)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TalnoDorSeeqel Says")
            End Try
        End If
    End Sub

    Private Sub StockCMButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockCMButtonItem.Click
        Dim StartDate As Date
        Dim EndDate As Date
        Try
            ViewsReportViewer.BackColor = Color.Yellow
            MonthPicker.ChoosingMonth = True
            MonthPicker.ShowInTaskbar = False
            If MonthPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Example: month 2 of 2024 passes 2/1/2024 and 2/29/2024. Cancelling the dialog
                ' leaves the viewer as it was.
                StartDate = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, 1)
                EndDate = New Date(MonthPicker.YearChosen, MonthPicker.MonthChosen, Date.DaysInMonth(MonthPicker.YearChosen, _
            MonthPicker.MonthChosen))
                ViewStockReport(StartDate, EndDate)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub StockTSButtonItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StockTSButtonItem.Click
        Try
            If My.Forms.DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
                Clear()
                ' DateFrom and DateTo go to ViewStockReport as chosen, without adding a day. Clear
                ' runs only after OK.
                ViewStockReport(My.Forms.DateTimePicker.DateFrom, My.Forms.DateTimePicker.DateTo)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the grid in place, keeping only rows whose cell in the chosen search column contains
    ''' the typed text.
    ''' </summary>
    Private Sub TXTButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTButtonItem.Click

        Dim RowCount As Integer
        Dim ITem As String
        Dim SearchCriteria As String
        Dim GoSearch As Boolean = True
        Dim checkpoint As Integer

        ' The search combo must list more than one column header, as filled by FinaliseCombo. With
        ' exactly one header the message below is shown instead.
        If ViewSearchComboBox.Items.Count > 1 Then
            If ViewAllDataGridView.ColumnCount >= 1 Then
                If ViewSearchTextBox.Text <> "" Then
                    SearchCriteria = Trim(ViewSearchTextBox.Text)
                    RowCount = ViewAllDataGridView.RowCount
                    checkpoint = 0
                    ' When a row is removed, the next row moves into the same index, so checkpoint
                    ' advances only when a row is kept, and RowCount is read again on each pass.
                    ' UCase makes the match ignore case, and Contains accepts any substring.
                    ' Example: the cells "Rice", "Beans" and "rice cake" searched with "RICE" keep
                    ' rows 0 and 2.
                    While checkpoint < RowCount
                        ITem = Convert.ToString(ViewAllDataGridView.Item(SelectedColumIndex(), checkpoint).Value)
                        If UCase(ITem).Contains(UCase(SearchCriteria)) Then
                            checkpoint += 1
                        Else
                            ViewAllDataGridView.Rows.RemoveAt(checkpoint)
                        End If
                        RowCount = ViewAllDataGridView.RowCount

                    End While
                    ' An empty grid after filtering means no cell in that column matched.
                    If ViewAllDataGridView.RowCount < 1 Then
                        MsgBox("Oops! Search Criteria not found!" & vbCrLf & _
                        "Please make sure you entered one " & _
                        " of the items in the specified Column")
                    End If
                Else
                    MsgBox("Input Search String")
                End If
            End If
        Else
            MsgBox("Sorry more than one column needed for search!")
        End If
    End Sub

End Class
