Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
#Region "Commit Sales"
    ''' <summary>
    ''' Records the cart as one sale and returns a string that SellPrintButton_Click treats as a
    ''' receipt file name. It returns "" when verification is refused, the confirmation is not Yes,
    ''' or the totals are missing or rejected. It returns "False" as soon as Post refuses a row. On
    ''' a completed sale it returns WriteSalesText's result.
    ''' </summary>
    Private Function SellNow() As String
        'If Money Entered is Less than Buying Cost, inform User to enter a Customer Name And Verify Customer Identity
        If My.Settings.POSMultiSale = True Then
            ' When POSMultiSale is on, each sale needs VerifyUser to return OK. LoadStaffInf then
            ' re-reads the staff fields from My.Settings, so the inserts below use the current
            ' user name. Any other result leaves without touching the cart or the database.
            If VerifyUser.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadStaffInf()
            Else
                Return ""
            End If
        End If
        Dim CustName As String
        Dim Category(), SearchCode(), SellingCost(), CalTotalCost(), ItemName(), QuantitySold(), CalQuantitySold() As Double
        Dim CostPrice() As String
        Dim Ccode() As String
        Dim num, NoRows As Integer
        Dim Type, Type2 As String
        Dim Proft, Loss As Double
        Dim Ss As MsgBoxResult
        Dim AmountPaid, Debt As Double
        Dim TotalCost() As Double
        Dim Code(), StPurchases() As String
        Dim Values() As Object
        Dim Names() As String
        Dim Status As Boolean
        CustName = "Normal Sales"
        Type = "Just Buying"
        ' NoRows is taken before posting so it can be compared with RowCount afterwards. Each
        ' array gets NoRows + 1 slots: a 3-row cart gives indices 0 to 3, and the copy loops fill
        ' only 0 to 2.
        NoRows = Me.SellingCartDataGridView.RowCount
        ReDim Code(0 To NoRows)
        ReDim Ccode(0 To NoRows)
        ReDim CostPrice(0 To NoRows)
        ReDim SellingCost(0 To NoRows)
        ReDim CalQuantitySold(0 To NoRows)
        ReDim CalTotalCost(0 To NoRows)
        ReDim TotalCost(0 To NoRows)
        ReDim StPurchases(0 To NoRows)
        ReDim Values(0 To NoRows)
        ReDim Names(0 To NoRows)
        num = 0
        ' Both boxes must hold text, normally put there by Calculate. Otherwise the user is told
        ' to calculate first.
        If Me.TotalPaidTextBox.Text <> "" And Me.TotalCostTextBox.Text <> "" Then
            ' And binds tighter than Or, so this reads (paid >= 0 and cost >= 0) or level exactly
            ' 6. Both CDbl calls still run for level 6, so non-numeric text throws out of SellNow.
            If CDbl(Me.TotalPaidTextBox.Text) >= 0 And CDbl(Me.TotalCostTextBox.Text) >= 0 Or StaffPrivilegeInt = 6 Then
                ' Only Yes leads to a sale, and the branch is chosen by comparing paid with cost.
                ' No or Cancel falls through to the close at the end and returns "".
                Dim Res As MsgBoxResult = MsgBox("Are you sure you Collected- " & Me.TotalPaidTextBox.Text & " Naira" & Chr(13) & "For a Total Amount of- " & Me.TotalCostTextBox.Text, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Cornfirm Money Collected")
                If Res = MsgBoxResult.Yes And CDbl(Me.TotalPaidTextBox.Text) = CDbl(Me.TotalCostTextBox.Text) Then
                    'Money you Collected matches with intended Cost
                    Debt = 0
                    ' In this branch paid equals cost, so Debt and AmountPaid are both stored as
                    ' 0.
                    AmountPaid = 0
                    ' Copies every cart row into the arrays by column name. The loop re-reads
                    ' RowCount on each pass, and CDbl throws on an empty or non-numeric cell.
                    Do Until num = Me.SellingCartDataGridView.RowCount 'Copy Dat from DataGridView into Arrays
                        Names(num) = Me.SellingCartDataGridView.Item("ItemName", num).Value
                        Code(num) = Me.SellingCartDataGridView.Item("ItemCode", num).Value
                        Ccode(num) = Me.SellingCartDataGridView.Item("CategoryCodd", num).Value
                        CostPrice(num) = CDbl(Me.SellingCartDataGridView.Item("CostPrice", num).Value)
                        SellingCost(num) = CDbl(Me.SellingCartDataGridView.Item("Price", num).Value)
                        CalTotalCost(num) = CDbl(Me.SellingCartDataGridView.Item("TotalCostt", num).Value)
                        CalQuantitySold(num) = CDbl(Me.SellingCartDataGridView.Item("QuantitySold", num).Value)

                        num += 1
                    Loop
                    num = 0
                    ' Each row is posted to stock first and is written to the sales and outflow
                    ' tables only if Post returns True. The first refused row returns "False" at
                    ' once. Earlier rows keep their stock updates and inserts, and no purchase row
                    ' is written.
                    Do Until num = Me.SellingCartDataGridView.RowCount 'Call the out stock subroutine
                        Status = Post(Me.SellingCartDataGridView.Rows(num), Code(num), Names(num), CalQuantitySold(num))
                        If Status = True Then
                            'Record Items Sold
                            Acom.CommandText = Queries.InsertSales(CInt(Now.DayOfYear & CStr(Now.Year)), SCode, Code(num), CDbl(CostPrice(num)), SellingCost(num), CalQuantitySold(num), StaffUserName, Now)
                            ' Post closes Acon in its Finally on every path that updates stock.
                            ' That is why the connection is reopened here before each statement.
                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()


                            'OutFlow
                            Acom.CommandText = Queries.InsertOutflow(Code(num), "Point Of Sale", CalQuantitySold(num), Now, StaffUserName, Now)
                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()
                            num += 1
                        Else : Return CStr(False)
                        End If
                    Loop
                    ' Calculate overwrites both the cost box and the paid box with the cart total.
                    ' If the row count changed, the purchase row below then records paid equal to
                    ' cost.
                    If NoRows <> Me.SellingCartDataGridView.RowCount Then
                        Call Calculate()
                    End If
                    num = 0
                    ' Stores the customer text, the row count as a string, SCode, both totals with
                    ' "$" removed, and the selling mode without its prefix. It also stores Debt,
                    ' AmountPaid and the fixed Type and CustName values.
                    Acom.CommandText = Queries.InsertCustomerPurchase(Me.CustomerTextBox.Text, CStr(NoRows), SCode, CDbl(Me.TotalCostTextBox.Text.Replace("$", "")), CDbl(Me.TotalPaidTextBox.Text.Replace("$", "")), Me.SaleType.Replace("Current Selling Mode :", ""), Now, Debt, AmountPaid, Type, CustName)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    ' Refreshes today's views. Admins reload everyone's sales, while other staff
                    ' reload only rows for their own user name.
                    DisplayPurchases(Today, Today, StaffUserName, Admin, True)
                    If Admin = True Then
                        LoadSales(Today, Today)
                    Else
                        LoadSales(Today, Today, StaffUserName)
                    End If
                    ' Turning both sell buttons off stops the same cart from being recorded twice.
                    ' Only the reset button stays usable.
                    Me.ResetButin.Enabled = True
                    Me.SellOnlyButton.Enabled = False
                    Me.SellPrintButton.Enabled = False
                    'Writing Back to sales History
                    '------------------------------update sales no section-------------------
                    Acom.CommandText = Queries.UpdateNxtPOSNo((SaleNo + 1))
                    If Not Acon.State = ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    'Calling Of the WriteSales Text For Printing The Sales of Everything in SalesCart

                    Return WriteSalesText()


                ElseIf Res = MsgBoxResult.Yes And CDbl(Me.TotalPaidTextBox.Text) > CDbl(Me.TotalCostTextBox.Text) Then
                    'Money Paid Greater than buying cost, meaning that change is to be returned
                    AmountPaid = 0
                    ' Here Debt holds the change to return to the customer. For a cost of 1000 and
                    ' a payment of 1200, Debt is 200 and AmountPaid is 0.
                    Debt = CDbl(Me.TotalPaidTextBox.Text) - CDbl(Me.TotalCostTextBox.Text)
                    Do Until num = Me.SellingCartDataGridView.RowCount 'Copy Dat from DataGridView into Arrays
                        Names(num) = Me.SellingCartDataGridView.Item("ItemName", num).Value
                        Code(num) = Me.SellingCartDataGridView.Item("ItemCode", num).Value
                        Ccode(num) = Me.SellingCartDataGridView.Item("CategoryCodd", num).Value
                        CostPrice(num) = CDbl(Me.SellingCartDataGridView.Item("CostPrice", num).Value)
                        SellingCost(num) = CDbl(Me.SellingCartDataGridView.Item("Price", num).Value)
                        CalTotalCost(num) = CDbl(Me.SellingCartDataGridView.Item("TotalCostt", num).Value)
                        CalQuantitySold(num) = CDbl(Me.SellingCartDataGridView.Item("QuantitySold", num).Value)
                        num += 1
                    Loop
                    num = 0
                    ' Posting follows the same rule as in the equal-payment branch. Processing
                    ' stops at the first row Post refuses, and rows before it stay recorded.
                    Do Until num = Me.SellingCartDataGridView.RowCount 'Call the out stock subroutine
                        Status = Post(Me.SellingCartDataGridView.Rows(num), Code(num), Names(num), CalQuantitySold(num))
                        If Status = True Then
                            'Record Items Sold

                            Acom.CommandText = Queries.InsertSales(CInt(Now.DayOfYear & CStr(Now.Year)), SCode, Code(num), CDbl(CostPrice(num)), SellingCost(num), CalQuantitySold(num), StaffUserName, Now)
                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()


                            'OutFlow
                            Acom.CommandText = Queries.InsertOutflow(Code(num), "Point Of Sale", CalQuantitySold(num), Now, StaffUserName, Now)
                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()
                            num += 1
                        Else : Return CStr(False)
                        End If
                    Loop
                    If NoRows <> Me.SellingCartDataGridView.RowCount Then
                        Call Calculate()
                    End If
                    num = 0
                    Acom.CommandText = Queries.InsertCustomerPurchase(Me.CustomerTextBox.Text, CStr(NoRows), SCode, CDbl(Me.TotalCostTextBox.Text.Replace("$", "")), CDbl(Me.TotalPaidTextBox.Text.Replace("$", "")), Me.SaleType.Replace("Current Selling Mode :", ""), Now, Debt, AmountPaid, Type, CustName)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    DisplayPurchases(Today, Today, StaffUserName, Admin, True)
                    'Loading Staff Sales 
                    If Admin = True Then
                        LoadSales(Today, Today)
                    Else
                        LoadSales(Today, Today, StaffUserName)
                    End If
                    Me.ResetButin.Enabled = True
                    Me.SellOnlyButton.Enabled = False
                    Me.SellPrintButton.Enabled = False

                    'Writing Back to sales

                    Acom.CommandText = Queries.UpdateNxtPOSNo((SaleNo + 1))
                    If Not Acon.State = ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    'Calling Of the WriteSales Text For Printing The Sales of Everything in SalesCart
                    Return WriteSalesText()

                ElseIf Res = MsgBoxResult.Yes And CDbl(Me.TotalPaidTextBox.Text) < CDbl(Me.TotalCostTextBox.Text) Then
                    'MoneyPaid Less Than Expected
                    Ss = MsgBox("Money Paid is Less than Total Cost" & Chr(13) & _
                                "Click OK to Enter Customer Information" & Chr(13) & _
                                " and Credit Information, Click No to Continue! ", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Information)

                    ' Yes opens NewCustomer. On OK the customer list is refilled and the new name
                    ' goes into both the combo and CustomerTextBox, so InsertCustomerPurchase
                    ' records it. Any other dialog result turns Ss into Cancel, which ends with no
                    ' sale.
                    If Ss = MsgBoxResult.Yes Then
                        If NewCustomer.ShowDialog = Windows.Forms.DialogResult.OK Then
                            FillCustomers()
                            Me.CustomersComboBoxItem.Text = NewCustomer.CustomerName
                            Me.CustomerTextBox.Text = NewCustomer.CustomerName
                        Else
                            Ss = MsgBoxResult.Cancel
                        End If
                    End If
                    ' No goes on without customer details, while Cancel from either prompt skips
                    ' the sale and returns "".
                    If Ss = MsgBoxResult.Yes Or Ss = MsgBoxResult.No Then
                        Debt = 0
                        ' Here AmountPaid holds the shortfall. For a cost of 1000 and a payment of
                        ' 700, AmountPaid is 300 and Debt is 0.
                        AmountPaid = CDbl(Me.TotalCostTextBox.Text) - CDbl(Me.TotalPaidTextBox.Text)

                        Do Until num = Me.SellingCartDataGridView.RowCount
                            Names(num) = Me.SellingCartDataGridView.Item("ItemName", num).Value
                            Code(num) = Me.SellingCartDataGridView.Item("ItemCode", num).Value
                            Ccode(num) = Me.SellingCartDataGridView.Item("CategoryCodd", num).Value
                            CostPrice(num) = CDbl(Me.SellingCartDataGridView.Item("CostPrice", num).Value)
                            SellingCost(num) = CDbl(Me.SellingCartDataGridView.Item("Price", num).Value)
                            CalTotalCost(num) = CDbl(Me.SellingCartDataGridView.Item("TotalCostt", num).Value)
                            CalQuantitySold(num) = CDbl(Me.SellingCartDataGridView.Item("QuantitySold", num).Value)
                            num += 1


                        Loop
                        num = 0
                        Do Until num = Me.SellingCartDataGridView.RowCount 'Call the out stock subroutine
                            Status = Post(Me.SellingCartDataGridView.Rows(num), Code(num), Names(num), CalQuantitySold(num))
                            If Status = True Then
                                'Record Items Sold
                                Acom.CommandText = Queries.InsertSales(CInt(Now.DayOfYear & CStr(Now.Year)), SCode, Code(num), CDbl(CostPrice(num)), SellingCost(num), CalQuantitySold(num), StaffUserName, Now)
                                If Acon.State <> ConnectionState.Open Then
                                    Acon.Open()
                                End If


                                Acom.ExecuteNonQuery()

                                'OutFlow
                                Acom.CommandText = Queries.InsertOutflow(Code(num), "Point Of Sale", CalQuantitySold(num), Now, StaffUserName, Now)
                                If Acon.State <> ConnectionState.Open Then
                                    Acon.Open()
                                End If
                                Acom.ExecuteNonQuery()
                                num += 1
                            Else : Return CStr(False)
                            End If
                        Loop
                        If NoRows <> Me.SellingCartDataGridView.RowCount Then
                            Call Calculate()
                        End If
                        num = 0
                        Acom.CommandText = Queries.InsertCustomerPurchase(Me.CustomerTextBox.Text, CStr(NoRows), SCode, CDbl(Me.TotalCostTextBox.Text.Replace("$", "")), CDbl(Me.TotalPaidTextBox.Text.Replace("$", "")), Me.SaleType.Replace("Current Selling Mode :", ""), Now, Debt, AmountPaid, Type, CustName)
                        If Not Acon.State = ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        DisplayPurchases(Today, Today, StaffUserName, Admin, True)
                        'Displaying Situations of Sales in Form
                        If Admin = True Then
                            LoadSales(Today, Today)
                        Else
                            LoadSales(Today, Today, StaffUserName)
                        End If


                        Me.ResetButin.Enabled = True
                        Me.SellOnlyButton.Enabled = False
                        Me.SellPrintButton.Enabled = False
                        Acom.CommandText = Queries.UpdateNxtPOSNo((SaleNo + 1))
                        If Not Acon.State = ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        'Calling Of the WriteSales Text For Printing The Sales of Everything in SalesCart
                        Return WriteSalesText()
                    End If
                End If
            Else
                ' Reached when a total is negative and the staff level is not 6.
                MsgBox("Enter a valid Value for Total")
                Me.StatusLabel.Text = "Too Small Cost or Payment"
            End If
        Else
            MsgBox("Calculate your Sales ")
            Me.StatusLabel.Text = "Total Paid or Total Cost Empty"
        End If
        ' Only the paths that record no sale reach this close, and any error from Close is
        ' ignored. Completed sales return earlier and leave the connection in whatever state the
        ' last statement left it.
        Try
            Acon.Close()
        Catch ex As Exception
        End Try
        Return ""
    End Function
    'Load Sales on to The Summary and the Datagrid Section
    Private Sub LoadSales(ByVal LowDate As Date, ByVal HighDate As Date, Optional ByVal StaffName As String = Nothing, Optional ByVal SaleCode As String = Nothing)
        Dim TopItemName As String
        Dim TotalSales, CostPriceTotal, NetProfit, HighestPurchase, Percentage As Double
        Dim SaleRow As DataRow
        ' Summary is cleared first, so a failed query leaves it empty. PrintButtonX_Click and
        ' SumryPrintButtonX_Click pass Summary to PrintMe.
        Summary = ""
        TotalSales = 0
        CostPriceTotal = 0
        NetProfit = 0
        HighestPurchase = 0
        TopItemName = ""
        Percentage = 0
        Try
            ADA = New MySqlDataAdapter(Queries.GetSalesbyDateBySUN(LowDate, HighDate, StaffName, SaleCode), Acon)
            ' Sold is the shared table bound to SoldDataGridViewX. Clearing it before Fill stops
            ' rows piling up across calls.
            Sold.Clear()
            ADA.Fill(Sold)
            ' The totals come from the TotalCost and CostPrice columns. The strict > keeps the
            ' first row when two rows tie for the highest TotalCost.
            For Each SaleRow In Sold.Rows
                TotalSales += SaleRow("TotalCost")
                CostPriceTotal += SaleRow("CostPrice")
                If SaleRow("TotalCost") > HighestPurchase Then
                    HighestPurchase = SaleRow("TotalCost")
                    TopItemName = SaleRow("ItemName")
                End If
            Next
            ' For sales of 5000 and costs of 3200, NetProfit is 1800 and the percentage below is
            ' 36.
            NetProfit = (TotalSales - CostPriceTotal)
            ' CostPrice is removed only after the loop has summed it, so the grid hides it. By
            ' default, Fill adds the column back on the next call.
            Sold.Columns.Remove("CostPrice")
            Me.SoldDataGridViewX.DataSource = Sold
            Me.TotalSalesLabelX.Text = FormatCurrency(TotalSales)
            Me.TotalProfitLabelX.Text = FormatCurrency(NetProfit)
            ' This guard avoids a division by zero when the range has no sales, and the percentage
            ' then stays 0.
            If TotalSales <> 0 Then
                Percentage = (NetProfit / TotalSales) * 100
            End If
            Me.HighestPurLabelX.Text = TopItemName & Chr(13) & Chr(10) & FormatCurrency(HighestPurchase)
            Me.TotalPurCountLabelX.Text = CStr(Me.SoldDataGridViewX.Rows.Count) & " Items"
            ' The sales figure is parsed back from its currency text, and the VAT share from
            ' My.Settings is taken off. For sales of 5000 and a VAT setting of 0.05, this shows
            ' 4750.
            Me.NetProfitLabelX.Text = FormatCurrency(CDbl(Me.TotalSalesLabelX.Text) - (CDbl(Me.TotalSalesLabelX.Text) * My.Settings.VAT)) & Chr(13) & Chr(10) & FormatNumber(Percentage) & "%"
            Summary = "Total Sales :" & Chr(9) & Me.TotalSalesLabelX.Text & Chr(13) & Chr(10) & "Total Profit :- " & Me.TotalProfitLabelX.Text & Chr(13) & Chr(10) & "Most Expensive Item Bought" & Chr(9) & Me.HighestPurLabelX.Text


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'Record The Amount that is being Sold
    Private Function Post(ByRef GridRow As DataGridViewRow, ByRef Code As String, ByVal Name As String, ByRef NumOut As Double) As Boolean
        Dim Res As Double
        Dim NumInC, AmountSold As Double
        Dim Num As String
        Dim Comment As String
        Num = Code
        AmountSold = NumOut
        ' Example: for a stock of 10 and a sale of 3, Res is 7. A sale larger than the stock still
        ' updates, leaving a negative count. Only a result of exactly 0 shows the out-of-stock
        ' message.
        NumInC = NumberInCurrently(Num)
        Comment = "PointOfSale " & CStr(Now)
        If NumInC > 0 Then
            Res = NumInC - AmountSold
            If Res = 0 Then
                MsgBox(Name & " is Finished In Stock", MsgBoxStyle.Critical, "Out Of Stock")
            End If
            Try
                Acom.CommandText = Queries.UpdateNumInCurently(Num, Res, Comment, StaffUserName, CStr(Now))
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
                'Inserting Events into Daily Event table
                Acom.CommandText = Queries.InsertEvent("Updated the Amount in Stock for " & Num & "by Point Of Sale to " & CStr(Res), StaffUserName, Now)
                If Not Acon.State = ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
                Post = True
            Catch ec As Exception
                ' A failed update is written to the error log and Post stays False. A failure
                ' while logging is ignored.
                Try
                    'Insert into error Log
                    Acom.CommandText = Queries.InsertError(StaffUserName, ec.Message, ec.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch exx As Exception
                End Try
            Finally
                ' Acon is closed here whether the update succeeded or not, so callers must reopen
                ' it.
                Try
                    Acon.Close()
                Catch ex As Exception
                End Try
            End Try
        ElseIf NumInC <= 0 Then
            ' With no stock on hand, nothing is updated and Post returns False, which stops
            ' SellNow's posting loop.
            MsgBox(" Item is Finished in Stock, Please Remove", MsgBoxStyle.Exclamation)
        End If
    End Function
#End Region
#Region "Cart"
    ''' <summary>
    ''' The connection string and command binding must be set before Scalar, LoadItems and
    ''' FillCustomers, because all of them use Acon.
    ''' </summary>
    Private Sub POS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Acon.ConnectionString = My.Settings.OriginalConString
        Acom.Connection = Acon
        LoadStaffInf()
        ' SaleNo is the stored next-sale number. SellNow later writes SaleNo + 1 back.
        SaleNo = CInt(Scalar(Acon, Queries.GetNxtPOSNo))
        LoadItems()
        FillCustomers()
    End Sub

    ''' <summary>Copies the logged-in staff member's details from My.Settings, as ResetPrice does.</summary>
    Private Sub LoadStaffInf()
        StaffName = My.Settings.Surname & " " & My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
    End Sub

    ''' <summary>
    ''' Opens the sale area for the next customer: the sale number from Variables 'NxtPOSNo', its
    ''' sale code, the customer text and the selling mode.
    ''' </summary>
    Private Sub SetSales()
        FrmName = NextSale(Acon, Queries.GetNxtPOSNo, SaleNo, SCode)
        Me.Text = FrmName
        CustomerTextBox.Text = "Customer:" & SaleNo
        ' The prefix added here is stripped again by SellNow before the mode is saved with the
        ' purchase.
        SaleType = "Current Selling Mode :" & StatusLabel.Text
        SelectPanel.Enabled = True
        ' SetSalesButton stays disabled once a sale is open, so the next number is not fetched
        ' twice.
        SetSalesButton.Enabled = False
    End Sub

    Private Sub LoadItems()
        Items = LoadSaleItems(Acon, ItemName1ComboBox)
    End Sub

    Private Sub FillCustomers()
        Customers = LoadCustomers(Acon, CustomersComboBoxItem)
    End Sub

    Private Function NumberInCurrently(ByVal Code As String) As Double
        Return StockQuantity(Acon, Code)
    End Function

    ''' <summary>Puts the cart's total into the cost box and, as the amount to collect, the paid box.</summary>
    Private Sub Calculate()
        TotalCostTextBox.Text = CStr(CartTotal(SellingCartDataGridView))
        ' The paid box defaults to the cart total. Confirming without editing it takes SellNow's
        ' equal-payment branch.
        TotalPaidTextBox.Text = TotalCostTextBox.Text
        CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
    End Sub

    Private Sub ItemName1ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemName1ComboBox.SelectedIndexChanged
        ' The line total is computed only after ShowItem has filled the price and quantity boxes.
        ShowItem(ChosenItem(ItemName1ComboBox), WSCheckBox.Checked, ItemCode1TextBox, Price1TextBox, WSPriceTextBox, CostPrice1TextBox, Quantity1TextBox)
        Total1Label.Text = LineTotal(Price1TextBox, Quantity1TextBox)
    End Sub

    Private Sub Quantity1TextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Quantity1TextBox.DoubleClick
        Total1Label.Text = LineTotal(Price1TextBox, Quantity1TextBox)
    End Sub

    Private Sub Item1CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item1CheckBox.CheckedChanged
        ' Unticking the item clears its line total.
        Total1Label.Text = If(Item1CheckBox.Checked, LineTotal(Price1TextBox, Quantity1TextBox), "")
    End Sub

    Private Sub AddtoCartButtonX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddtoCartButtonX.Click
        ' Only a successful add updates the cart count and clears the quantity for the next item.
        If AddToCart(SellingCartDataGridView, ChosenItem(ItemName1ComboBox), Price1TextBox, Quantity1TextBox) Then
            CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
            Quantity1TextBox.Text = ""
        End If
    End Sub

    Private Sub CalcTotalButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcTotalButton.Click
        Calculate()
    End Sub

    Private Sub SetSalesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetSalesButton.Click
        SetSales()
    End Sub

    Private Sub SellOnlyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SellOnlyButton.Click
        ' The returned receipt name is discarded, so this sells without printing.
        SellNow()
    End Sub

    ''' <summary>Prints a saved .Sales receipt (SaleCart.PrintSale).</summary>
    Private Sub PrintSale(ByVal FileName As String)
        SaleCart.PrintSale(FileName, Text, PrintDialog1, StatusLabel)
    End Sub

    Private Sub SellPrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SellPrintButton.Click
        ' Printing happens only when SellNow's result names an existing file. The "" returned by a
        ' cancelled or refused sale fails this check.
        Dim Receipt As String = SellNow()
        If My.Computer.FileSystem.FileExists(Receipt) Then PrintSale(Receipt)
    End Sub
#End Region
End Class
