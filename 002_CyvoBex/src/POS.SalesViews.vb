' Sales-view event handlers for the POS form: switching between the cart, sold-items and summary
' panels, loading and filtering sales by day or date range, exporting and printing the grids,
' reprinting a stored sale, and resetting the POS customer index. Most actions are gated by two
' checks combined: a numeric privilege level together with a code found in the staff's privilege
' string, or any level above 10 on its own. Printing handlers build two page sizes, a heading and
' a footer line, then pass them with a grid to PrintMe. Handlers that open an editing dialog call
' LoadItems or FillCustomers afterwards so the form shows what the dialog changed.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Prints the sold-items grid at a base font size of 25. The heading is the shop name, the
    ''' generic name, the phone number and a fixed invoice title, on three lines.
    ''' </summary>
    Private Sub PrntSalesButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim RxPrint As New PaperSize
            Dim PInvoice As New PaperSize
            Dim PFontSize As Integer = 25
            Dim PHead As String = My.Settings.ShopName _
                    & " " & My.Settings.GenericName _
                    & vbNewLine & My.Settings.PhoneNumber & vbNewLine & "Computer Sales Invoice"
            Dim PDescrip As String = " This Report was Printed By " & StaffName & " on " & CStr(Now)
            ' PaperSize measures in hundredths of an inch, so this is 8.2 by 11.6 inches. The
            ' inner size is 98% of it, and assigning the Double to the Integer property rounds it:
            ' 1160 * 0.98 = 1136.8 becomes 1137, and 820 * 0.98 = 803.6 becomes 804.
            RxPrint.Height = 1160
            RxPrint.Width = 820
            PInvoice.Height = RxPrint.Height * 0.98
            PInvoice.Width = RxPrint.Width * 0.98

            PrintDialog1.ShowDialog()
            Dim PTobePrinted As New PrintMe(RxPrint, PInvoice, PHead, PDescrip, StaffName, PrintDialog1.PrinterSettings.PrinterName, printFont(PFontSize, FontStyle.Regular, 5, My.Settings.WSFontName), My.Resources.teadof, SoldDataGridViewX)
            PTobePrinted.Print()
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a PrintMe from the sale details and prints it straight away. No dialog is shown, so
    ''' the caller must supply the printer name.
    ''' </summary>
    Private Sub PrintSalesInvoice(ByVal Name As String, ByVal Cashier As String, ByVal CustomerName As String, ByVal NoOfColumns As Integer, ByVal TotalCost As String, ByVal TotalPaid As String, ByVal SaleCode As String, ByVal SaleDate As String, ByVal PrinterName As String, ByVal SalesDGV As DataGridView)

        Dim Prints As New PrintMe(Name, Cashier, CustomerName, NoOfColumns, TotalCost, TotalPaid, SaleCode, SaleDate, PrinterName, SalesDGV)
        Prints.Print()
    End Sub
    ''' <summary>
    ''' Same as the sold-items print, but it prints the customer sales summary grid, and the third
    ''' heading line comes from the user through an InputBox.
    ''' </summary>
    Private Sub PntCPurButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim RxPrint As New PaperSize
            Dim PInvoice As New PaperSize
            Dim PFontSize As Integer = 25
            Dim PHead As String = My.Settings.ShopName _
                    & " " & My.Settings.GenericName _
                    & vbNewLine & InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)")

            Dim PDescrip As String = " This Report was Printed By " & StaffName & " on " & CStr(Now)

            RxPrint.Height = 1160
            RxPrint.Width = 820
            PInvoice.Height = RxPrint.Height * 0.98
            PInvoice.Width = RxPrint.Width * 0.98

            PrintDialog1.ShowDialog()
            Dim PTobePrinted As New PrintMe(RxPrint, PInvoice, PHead, PDescrip, StaffName, PrintDialog1.PrinterSettings.PrinterName, printFont(PFontSize, FontStyle.Regular, 5, My.Settings.WSFontName), My.Resources.teadof, CSalesSummaryDataGridView)
            PTobePrinted.Print()
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The label is updated only when RemoveAllFromCart reports success. It is then set to the
    ''' cart's remaining row count, converted to text.
    ''' </summary>
    Private Sub RemoveAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllToolStripMenuItem.Click
        If RemoveAllFromCart(SellingCartDataGridView, TotalPaidTextBox, TotalCostTextBox) Then CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
    End Sub

    Private Sub RestSalesButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestSalesButtonItem.Click

        SetSales()

    End Sub

    Private Sub SelectDateRangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDateRangeToolStripMenuItem.Click
        ShowPurchasesInRange(Acon, Queries, CSalesSummaryDataGridView)
    End Sub
    ''' <summary>
    ''' Shows exactly one of the three panels and hides the other two. Any string other than "Sold",
    ''' "Summary" or "POS" leaves the visibility unchanged.
    ''' </summary>
    Private Sub ShowPanel(ByRef VisiblePanel As String)
        If VisiblePanel = "Sold" Then
            ItemsSoldPanelEx.Visible = True
            SummaryPanelEx.Visible = False
            PosPanel.Visible = False
        ElseIf VisiblePanel = "Summary" Then
            SummaryPanelEx.Visible = True
            ItemsSoldPanelEx.Visible = False
            PosPanel.Visible = False
        ElseIf VisiblePanel = "POS" Then
            PosPanel.Visible = True

            ItemsSoldPanelEx.Visible = False
            SummaryPanelEx.Visible = False
        End If

    End Sub
    Private Sub CSalesRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSalesRibbonTabItem.Click
        ' VB gives And higher precedence than Or, so this reads as (level >= 3 And has P011) Or
        ' level > 10. A level of 11 passes without the code, and a level of 5 passes only if
        ' "P011" is found.
        If StaffPrivilegeInt >= 3 And StaffPrivilegeString.IndexOf("P011") >= 0 Or StaffPrivilegeInt > 10 Then
            ShowPanel("Summary")
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If

    End Sub

    Private Sub SoldRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoldRibbonTabItem.Click
        If StaffPrivilegeInt >= 5 And StaffPrivilegeString.IndexOf("P016") >= 0 Or StaffPrivilegeInt > 10 Then
            ShowPanel("Sold")
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub SingleSaleRibbonTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingleSaleRibbonTabItem.Click
        ShowPanel("POS")
    End Sub

    Private Sub NxtSalesButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NxtSalesButtonItem.Click
        SetSales()
    End Sub

    Private Sub ReprintButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReprintButtonX.Click
        ' Turns the combo text "Customer:" into "Customer " so it matches the saved sale's file
        ' name.
        Dim CstName As String = CustPurchasesComboBox.Text.Replace("Customer:", "Customer ")
        ' The folder name is the day of the year followed directly by the four-digit year, with no
        ' separator. Day 5 and day 50 therefore give names of different lengths.
        PrintSale(DDir & "\" & DateAndTime.Today.DayOfYear & Date.Today.Year & "\" & CstName & ".Sales")
    End Sub

    Private Sub SettingsButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButtonItem.Click
        If StaffPrivilegeInt >= 7 And StaffPrivilegeString.IndexOf("P022") >= 0 Or StaffPrivilegeInt > 10 Then
            ApplicationSettings.ShowDialog()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub TVASButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVASButtonItem.Click
        ' Today's purchases for the logged-in user. From and to are the same day.
        DisplayPurchases(Date.Today, Date.Today, StaffUserName, Admin, True)
    End Sub

    Private Sub TVSSButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVSSButtonItem.Click
        ' The InputBox defaults to the current user name. If the user cancels, it returns an empty
        ' string, and that is passed on as the staff name.
        DisplayPurchases(Date.Today, Date.Today, InputBox("Please Enter the Staff UserName", "Staff User Name", StaffUserName), Admin, True)
    End Sub
    Private Sub OVSSButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OVSSButtonItem.Click
        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            DisplayPurchases(DateTimePicker.DateFrom, DateTimePicker.DateTo, InputBox("Please Enter the Staff UserName", "Staff User Name", StaffUserName), Admin, True)
        End If
    End Sub

    Private Sub YViewAllButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YViewAllButtonItem.Click
        ' Yesterday is used for both ends of the range.
        DisplayPurchases(Date.Today.AddDays(-1), Date.Today.AddDays(-1), StaffUserName, Admin, True)
    End Sub
    Private Sub YViewByButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YVSSButtonItem.Click
        DisplayPurchases(Date.Today.AddDays(-1), Date.Today.AddDays(-1), InputBox("Please Enter the Staff UserName", "Staff User Name", StaffUserName), Admin, True)
    End Sub
    Private Sub OViewAllButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OViewAllButtonItem.Click
        ' Runs only when the picker dialog is confirmed with OK. Otherwise nothing is loaded.
        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            DisplayPurchases(DateTimePicker.DateFrom, DateTimePicker.DateTo, StaffUserName, Admin, True)
        End If
    End Sub

    Private Sub TVAButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVAButtonItem.Click
        ' Administrators pass Nothing as the staff argument. Other users pass their own user name,
        ' so the sales load is narrowed by staff only for non-admins.
        If Admin = True Then
            LoadSales(Date.Today, Date.Today, Nothing, Nothing)
        Else
            LoadSales(Date.Today, Date.Today, StaffUserName, Nothing)
        End If
    End Sub

    Private Sub YVSButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YVSButtonItem.Click
        If Admin = True Then
            LoadSales(Date.Today.AddDays(-1), Date.Today.AddDays(-1), Nothing, Nothing)
        Else
            LoadSales(Date.Today.AddDays(-1), Date.Today.AddDays(-1), StaffUserName, Nothing)
        End If
    End Sub
    Private Sub OVAButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OVAButtonItem.Click
        If DateTimePicker.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Admin = True Then
                LoadSales(DateTimePicker.DateFrom, DateTimePicker.DateTo, Nothing, Nothing)
            Else
                LoadSales(DateTimePicker.DateFrom, DateTimePicker.DateTo, StaffUserName, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Exports the sold-items grid to Excel, reporting progress on the tool strip progress bar.
    ''' </summary>
    Private Sub ExportButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButtonX.Click
        Dim Export As ExToExcel
        Export = New ExToExcel(SoldDataGridViewX, "Daily Sales Record Spreadsheet", ToolStripProgressBar)
        Export.Export()
    End Sub

    ''' <summary>
    ''' Prints the sold-items grid at font size 40. The inner size is 97% of the height and 90% of
    ''' the width, which gives 1125 by 738.
    ''' </summary>
    Private Sub PrintButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButtonX.Click
        Try

            Dim RxPrint As New PaperSize
            Dim PInvoice As New PaperSize
            Dim PFontSize As Integer = 40
            Dim PHead As String = My.Settings.ShopName _
                    & " " & My.Settings.GenericName _
                    & vbNewLine & InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)")

            Dim PDescrip As String = " This Report was Printed By " & StaffName & " on " & CStr(Now)

            RxPrint.Height = 1160
            RxPrint.Width = 820
            PInvoice.Height = RxPrint.Height * 0.97
            PInvoice.Width = RxPrint.Width * 0.9

            ' Cancelling the printer dialog ends the handler before anything is printed.
            If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim CustomPaper As New PaperSize("POS", 827, 1169)
            ' Summary is passed where the other print handlers pass StaffName.
            Dim PTobePrinted As New PrintMe(RxPrint, PInvoice, PHead, PDescrip, Summary, PrintDialog1.PrinterSettings.PrinterName, printFont(PFontSize, FontStyle.Regular, 5, My.Settings.WSFontName), My.Resources.teadof, SoldDataGridViewX)
            PTobePrinted.Print()
        Catch Ex As Exception
            MsgBox(Ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Uses the same workbook title as ExportButtonX, but exports the customer sales summary grid.
    ''' </summary>
    Private Sub YExportButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YExportButtonX.Click
        Dim Export As ExToExcel
        Export = New ExToExcel(CSalesSummaryDataGridView, "Daily Sales Record Spreadsheet", ToolStripProgressBar)
        Export.Export()
    End Sub

    ''' <summary>
    ''' Same sizes, font and heading prompt as PrintButtonX, applied to the customer sales summary
    ''' grid.
    ''' </summary>
    Private Sub SumryPrintButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SumryPrintButtonX.Click
        Try

            Dim RxPrint As New PaperSize
            Dim PInvoice As New PaperSize
            Dim PFontSize As Integer = 40
            Dim PHead As String = My.Settings.ShopName _
                    & " " & My.Settings.GenericName _
                    & vbNewLine & InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)")

            Dim PDescrip As String = " This Report was Printed By " & StaffName & " on " & CStr(Now)

            RxPrint.Height = 1160
            RxPrint.Width = 820
            PInvoice.Height = RxPrint.Height * 0.97
            PInvoice.Width = RxPrint.Width * 0.9

            If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim CustomPaper As New PaperSize("POS", 827, 1169)
            Dim PTobePrinted As New PrintMe(RxPrint, PInvoice, PHead, PDescrip, Summary, PrintDialog1.PrinterSettings.PrinterName, printFont(PFontSize, FontStyle.Regular, 5, My.Settings.WSFontName), My.Resources.teadof, CSalesSummaryDataGridView)
            PTobePrinted.Print()
        Catch Ex As Exception
            MsgBox(Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Yes sets the stored POS number to 0 and logs an event. No asks for a specific index, stores
    ''' it and logs an event. Cancel does nothing.
    ''' </summary>
    Public Sub ResetIndex()
        'set POS indexer an INT  to 1
        Dim Ans As MsgBoxResult
        Ans = MsgBox("Are You Sure You Want to Reset The Customer Indexer to 1 ?Click No To Set to Particular Index", MsgBoxStyle.YesNoCancel, "Reset Customer Index")
        ' The Yes branch also requires a privilege level above 3. The caller already demands level
        ' 10 with P029, or a level above 10.
        If Ans = MsgBoxResult.Yes And StaffPrivilegeInt > 3 Then
            Acom.CommandText = Queries.UpdatePOSNo(0)
            ' The shared connection is opened only if it is not already open, and it is left open
            ' afterwards. The same check comes before each command on the shared Acom.
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Acom.ExecuteNonQuery()

            Acom.CommandText = Queries.InsertEvent("POS Indexer Reset to 1", StaffUserName, Now)
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Acom.ExecuteNonQuery()
        ElseIf Ans = MsgBoxResult.No Then
            Try
                ' CInt throws on empty or non-numeric input, for example a cancelled InputBox. The
                ' Catch block then swallows the error, so neither the update nor the event insert
                ' runs.
                Acom.CommandText = Queries.UpdatePOSNo(CInt(InputBox("Please Enter the Index to Set To", "POS Index", CStr(1))))
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()

                ' The same event text is logged whatever index was entered.
                Acom.CommandText = Queries.InsertEvent("POS Indexer Reset to 1", StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch Ex As Exception

            End Try
        End If
    End Sub

    Private Sub ResetButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButtonItem.Click
        ' Resetting the index needs level 10 with P029, or a level above 10.
        If StaffPrivilegeInt >= 10 And StaffPrivilegeString.IndexOf("P029") >= 0 Or StaffPrivilegeInt > 10 Then
            ResetIndex()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub ResetStockButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStockButtonItem.Click
        ResetStockQuantity.ShowDialog()
        ' Reloads the items after the stock dialog closes, so quantities changed in it appear on
        ' the form.
        LoadItems()
    End Sub

    Private Sub Price1TextBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Price1TextBox.DoubleClick
        ' Price edits need level 5 with P014, or a level above 10.
        If StaffPrivilegeInt >= 5 And StaffPrivilegeString.IndexOf("P014") >= 0 Or StaffPrivilegeInt > 10 Then
            ResetPrice.ShowDialog()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
        ' LoadItems runs whether the price dialog was shown or access was refused.
        LoadItems()
    End Sub

    Private Sub NewCustomerButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCustomerButtonItem.Click
        If StaffPrivilegeInt >= 2 And StaffPrivilegeString.IndexOf("P011") >= 0 Or StaffPrivilegeInt > 10 Then
            NewCustomer.ShowDialog()
            ' Refreshes the customer list only after the new-customer dialog has closed.
            FillCustomers()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" & vbCr & "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If

    End Sub
End Class
