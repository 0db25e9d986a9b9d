Imports MySql.Data.MySqlClient

Partial Public Class PointOfSale
    Inherits BgForm1

    ' Track Items placed on cart

#Region "SELL"

    Private Function SellNow() As String
        If My.Settings.POSMultiSale = True Then
            If VerifyUser.ShowDialog <> DialogResult.OK Then Exit Function
            LoadStaffInf()
        End If

        Const Action As String = "Normal Sales" ' Shows the type of Transaction
        Const ComeHere As String = "Just Buying"
        Dim Count As Integer = SellingCartDataGridView.RowCount ' These are used as Array Sizes hence count is shortened to coulmncount which collects the count 
        Dim SaleCode(Count) As String, CategoryCode(Count) As String, CostPrices(Count) As String, COUNTER As Integer, Value As Double, MoneyBack As Double, CustomerPaid As Microsoft.VisualBasic.MsgBoxResult
        'Checks and Assigns what each button was clicked, Yes/No/Cancel

        Dim Num(Count) As Double, Cost(Count) As Double, TotalCost(Count) As Double, NameOfItem(Count) As String, NumState(Count) As Object, ItemId(Count) As String
        If TotalPaidTextBox.Text <> "" And TotalCostTextBox.Text <> "" Then
            If TotalPaidTextBox.Text >= 0 And TotalCostTextBox.Text >= 0 Or StaffPrivilegeInt > 10 Then ' This Restricts the entry of -ve values
                'Shows a MessageBox to Confirm all Values Entered ie Yes/No/Cancel
                CustomerPaid = MsgBox("Are you sure you Collected- " + TotalPaidTextBox.Text + " Naira" + Chr(13) + "For a Total Amount of- " + TotalCostTextBox.Text, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Cornfirm Money Collected")
                If CustomerPaid = DialogResult.Yes And CDbl(TotalPaidTextBox.Text) = CDbl(TotalCostTextBox.Text) Then ' If the Customer collects the Items, the Total is equal , debt is 0
                    MoneyBack = 0 ' There is no money Due back from this sale (Exact Money From Client)
                    Dim Debt As Double = 0, SN As Integer = 0  ' No Debt, and Money, so all is cleared
                    ' USED TO STORE ALL ITEMS FROM GRIDS BEFORE ANYTHING REGARDING POSTING TO DATABASE INORDER TO AVOID THE SINGLE COUT BUG
                    While SN <> SellingCartDataGridView.RowCount
                        NameOfItem(SN) = (SellingCartDataGridView.Item("ItemName", SN).Value) ' Shows in Report
                        ItemId(SN) = (SellingCartDataGridView.Item("ItemCode", SN).Value) ' Unique Id of Items
                        CategoryCode(SN) = (SellingCartDataGridView.Item("CategoryCodd", SN).Value)
                        CostPrices(SN) = CDbl(SellingCartDataGridView.Item("CostPrice", SN).Value)
                        Cost(SN) = SellingCartDataGridView.Item("Price", SN).Value
                        TotalCost(SN) = SellingCartDataGridView.Item("TotalCostt", SN).Value ' Holds the Total from the SellingCartDatagridView
                        Num(SN) = SellingCartDataGridView.Item("QuantitySold", SN).Value ' Holds the Number of Items Entered from the Quantity Column
                        SN = SN + 1
                    End While
                    SN = 0
                    While SN <> SellingCartDataGridView.RowCount
                        If Post(SellingCartDataGridView.Rows(SN), ItemId(SN), NameOfItem(SN), Num(SN)) = True Then
                            Acom.CommandText = Queries.InsertSales((Now.DayOfYear & Now.Year), SCode, ItemId(SN), CostPrices(SN), Cost(SN), Num(SN), StaffUserName, Now) ' Preserves History of Sold Items
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery() 'Runs the Query
                            Acom.CommandText = Queries.InsertOutflow(ItemId(SN), "Point Of Sale", Num(SN), Now, StaffUserName, Now)
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery() ' Tabulates amount of each IemsCode used
                        End If
                        SN = SN + 1
                    End While

                    If Count <> SellingCartDataGridView.RowCount Then ' For Purchase having with more than one Item, First Calculate Each Item
                        Calculate()
                    End If
                    SN = 0
                    Acom.CommandText = Queries.InsertCustomerPurchase(CustomerTextBox.Text, Count, SCode, SaleType, Today, MoneyBack, Debt, ComeHere, Action)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery() 'Runs the Query
                    'Run Query to Display Purchases
                    DisplayPurchases()
                    Reload()
                    ResetButin.Enabled = True
                    SellOnlyButton.Enabled = False ' Disables so system wont save Multiple Data
                    SellPrintButton.Enabled = False


                    ' Stores the next sale number
                    Acom.CommandText = Queries.UpdateNxtPOSNo(SaleNo + 1)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery() 'Runs the Query
                    Return WriteSalesText()

                ElseIf CustomerPaid = DialogResult.Yes And CDbl(TotalPaidTextBox.Text) > CDbl(TotalCostTextBox.Text) Then  ' The Client Pays More than Actual due
                    Dim Debt As Double = 0  ' Debt would not be there because client paid more
                    MoneyBack = CDbl(TotalPaidTextBox.Text) - CDbl(TotalCostTextBox.Text) ' Gets amont of Client to pay back to client (Paid More)
                    Dim SN As Integer = 0
                    'USED TO STORE ALL ITEMS FROM GRIDS BEFORE ANYTHING REGARDING POSTING TO DATABASE INORDER TO AVOID THE SINGLE COUT BUG
                    While SN <> SellingCartDataGridView.RowCount
                        NameOfItem(SN) = (SellingCartDataGridView.Item("ItemName", SN).Value) ' Shows in Report
                        ItemId(SN) = (SellingCartDataGridView.Item("ItemCode", SN).Value) ' Unique Id of Items
                        CategoryCode(SN) = (SellingCartDataGridView.Item("CategoryCodd", SN).Value)
                        CostPrices(SN) = CDbl(SellingCartDataGridView.Item("CostPrice", SN).Value)
                        Cost(SN) = SellingCartDataGridView.Item("Price", SN).Value
                        TotalCost(SN) = SellingCartDataGridView.Item("TotalCostt", SN).Value ' Holds the Total from the SellingCartDatagridView
                        Num(SN) = SellingCartDataGridView.Item("QuantitySold", SN).Value ' Holds the Number of Items Entered from the Quantity Column
                        SN = SN + 1
                    End While
                    SN = 0
                    While SN <> SellingCartDataGridView.RowCount
                        If Post(SellingCartDataGridView.Rows(SN), ItemId(SN), NameOfItem(SN), Num(SN)) = True Then
                            Acom.CommandText = Queries.InsertSales((Now.DayOfYear & Now.Year), SCode, ItemId(SN), CostPrices(SN), Cost(SN), Num(SN), StaffUserName, Now) ' Preserves History of Sold Items
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery() 'Runs the Query
                            Acom.CommandText = Queries.InsertOutflow(ItemId(SN), "Point Of Sale", Num(SN), Now, StaffUserName, Now)
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery() ' Tabulates amount of each IemsCode used
                        End If
                        SN = SN + 1
                    End While

                    If Count <> SellingCartDataGridView.RowCount Then ' For Purchase having with more than one Item, First Calculate Each Item
                        Calculate()
                    End If
                    SN = 0
                    Acom.CommandText = Queries.InsertCustomerPurchase(CustomerTextBox.Text, Count, SCode, SaleType, Today, MoneyBack, Debt, ComeHere, Action)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery() 'Runs the Query

                    'Run Query to Display Purchases
                    DisplayPurchases()
                    Reload()
                    ResetButin.Enabled = True
                    SellOnlyButton.Enabled = False ' Disables so system wont save Multiple Data
                    SellPrintButton.Enabled = False

                    ' Stores the next sale number
                    Acom.CommandText = Queries.UpdateNxtPOSNo(SaleNo + 1)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery() 'Runs the Query
                    Return WriteSalesText()

                ElseIf CustomerPaid = DialogResult.Yes And CDbl(TotalPaidTextBox.Text) < CDbl(TotalCostTextBox.Text) Then ' The Client Pays less than Actual due
                    Dim Customer As MsgBoxResult = MsgBox("Money Paid is Less than Total Cost" + Chr(13) + "Click OK to Enter Customer Information" + Chr(13) + " and Credit Information, Click No to Continue! ", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information)
                    Dim SN As Integer = 0
                    If Customer = DialogResult.No Then ' The customer continues, the unpaid balance is recorded as Debt
                        MoneyBack = 0 ' Used to character the Amount a customer pays more, but in this case the use paid less, so this is assigned 0
                        Dim Debt As Double = CDbl(TotalCostTextBox.Text) - CDbl(TotalPaidTextBox.Text)
                        'USED TO STORE ALL ITEMS FROM GRIDS BEFORE ANYTHING REGARDING POSTING TO DATABASE INORDER TO AVOID THE SINGLE COUT BUG
                        While SN <> SellingCartDataGridView.RowCount
                            NameOfItem(SN) = (SellingCartDataGridView.Item("ItemName", SN).Value) ' Shows in Report
                            ItemId(SN) = (SellingCartDataGridView.Item("ItemCode", SN).Value) ' Unique Id of Items
                            CategoryCode(SN) = (SellingCartDataGridView.Item("CategoryCodd", SN).Value)
                            CostPrices(SN) = CDbl(SellingCartDataGridView.Item("CostPrice", SN).Value)
                            Cost(SN) = SellingCartDataGridView.Item("Price", SN).Value
                            TotalCost(SN) = SellingCartDataGridView.Item("TotalCostt", SN).Value ' Holds the Total from the SellingCartDatagridView
                            Num(SN) = SellingCartDataGridView.Item("QuantitySold", SN).Value ' Holds the Number of Items Entered from the Quantity Column
                            SN = SN + 1
                        End While
                        SN = 0

                        While SN <> SellingCartDataGridView.RowCount
                            If Post(SellingCartDataGridView.Rows(SN), ItemId(SN), NameOfItem(SN), Num(SN)) = True Then
                                Acom.CommandText = Queries.InsertSales((Now.DayOfYear & Now.Year), SCode, ItemId(SN), CostPrices(SN), Cost(SN), Num(SN), StaffUserName, Now) ' Preserves History of Sold Items
                                If Acon.State <> ConnectionState.Open Then Acon.Open()
                                Acom.ExecuteNonQuery() 'Runs the Query
                                Acom.CommandText = Queries.InsertOutflow(ItemId(SN), "Point Of Sale", Num(SN), Now, StaffUserName, Now)
                                If Acon.State <> ConnectionState.Open Then Acon.Open()
                                Acom.ExecuteNonQuery() ' Tabulates amount of each IemsCode used

                                Acom.CommandText = Queries.InsertEvent("Point of Sales of Item " + NameOfItem(SN) + " ItemCode - " + ItemId(SN), StaffUserName, Now)
                                If Acon.State <> ConnectionState.Open Then Acon.Open()
                                Acom.ExecuteNonQuery() 'Runs the Query
                            End If
                            SN = SN + 1
                        End While

                        If Count <> SellingCartDataGridView.RowCount Then ' For Purchase having with more than one Item, First Calculate Each Item
                            Calculate()
                        End If
                        SN = 0
                        Acom.CommandText = Queries.InsertCustomerPurchase(CustomerTextBox.Text, Count, SCode, SaleType, Today, MoneyBack, Debt, ComeHere, Action)
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery() 'Runs the Query
                        'Run Query to Display Purchases
                        DisplayPurchases()
                        Reload()

                        ResetButin.Enabled = True
                        SellOnlyButton.Enabled = False ' Disables so system wont save Multiple Data
                        SellPrintButton.Enabled = False


                        ' Stores the next sale number
                        Acom.CommandText = Queries.UpdateNxtPOSNo(SaleNo + 1)
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery() 'Runs the Query
                        Return WriteSalesText()

                    End If
                End If
            Else
                MsgBox("Enter a valid Value for Total")
                StatusLabel.Text = "Too Small Cost or Payment"
            End If

        Else
            MsgBox("Calculate your Sales ")
            StatusLabel.Text = "Total Paid or Total Cost Empty"
        End If

        Try
            Acon.Close()
            Return Nothing
        Catch ERR As Exception
        End Try
    End Function
    Private Sub Reload()
        Try
            ADA = New MySqlDataAdapter(Queries.GetSalesbyDateBySUN(Today, StaffUserName), Acon)
            Sold.Clear()
            ADA.Fill(Sold)
            SoldDataGridView.DataSource = Sold
        Catch ex As Exception
        End Try
    End Sub
    Private Function Post(ByRef GridRow As DataGridViewRow, ByRef Code As String, Name As String, ByRef NumOut As Double) As Boolean
        Dim State As String = Code
        Dim Num As Double
        Dim UsedNum As Double = NumOut
        Dim NumInStored As Double = NumberInCurrently(State)
        Dim Reason As String = "PointOfSale " + CStr(Now)
        If NumInStored > 0 Then
            Num = NumInStored - UsedNum
            If Num = 0 Then
                MsgBox(Name + " is Finished In Stock", MsgBoxStyle.Critical, "Out Of Stock")
            End If

            Try
                'Gets value before and after the change and assign to num
                Acom.CommandText = Queries.UpdateNumInCurently(State, Num, Reason, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery() 'Runs the Query
                Acom.CommandText = Queries.InsertEvent("Updated the Amount in Stock for " + State + "by Point Of Sale to " + CStr(Num), StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery() 'Runs the Query
                Return True
            Catch ex As Exception
                Try
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery()
                Catch er As Exception
                End Try
            Finally
                Try
                    Acon.Close()
                Catch er As Exception

                End Try
            End Try
        Else
            MsgBox(" Item is Finished in Stock, Please Remove", MsgBoxStyle.Exclamation)
        End If
    End Function
    Private Sub DisplayPurchases()
        Try
            dsd = New DataTable
            ADA = New MySqlDataAdapter(Queries.GetDatePurchasesBySUN(Today, StaffUserName), Acon)
            dsd.Clear()
            ADA.Fill(dsd)
            SummaryDataGridView.DataSource = dsd
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub
#End Region

    Private Sub ResetButin_Click(sender As Object, e As EventArgs) Handles ResetButin.Click, RestSalesButtonItem.Click
        Dim KillSales As MsgBoxResult = MsgBox("Are You sure You want to Reset to Next Customer", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Reset?")
        If KillSales = DialogResult.Yes Then
            SellOnlyButton.Enabled = True
            SellPrintButton.Enabled = True
            Dim N As Integer = 0 ' Used for Incrementing values in the following while loop
            'Delete Values in Arrays created for Storing Deleted Customers
            While N <> 10
                ItemCodes(N) = 0 ' Now Customer Account Arrray
                ItemNames(N) = 0
                Quantities(N) = Nothing
                Prices(N) = Nothing
                Totals(N) = Nothing
                N = N + 1
            End While
            ' Assignes Values to individual tools and Clears Datagrid
            SellingCartDataGridView.Rows.Clear()
            SN = 1
            StatusLabel.Text = " Formal Sales Information Cleared"
            TotalPaidTextBox.Clear() ' Receipt Variables Reset to Null
            TotalCostTextBox.Clear()
            SelectPanel.Enabled = False
            SaleNo = SaleNo + 1
            TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " + CStr(SellingCartDataGridView.RowCount)
            SetButton.Enabled = True
            ResetButin.Enabled = False
            TotalCostTextBox.Text = ""
            TotalPaidTextBox.Text = "" ' Clears the TextBox
            'Generate Delete SalesID
            SCode = Now.DayOfYear & "C" & CStr(SaleNo) & CStr(Today.Year)
            FrmName = "Selling to Customer: " + CStr(SaleNo) + ":    SALE CODE = " + SCode
            Text = FrmName

        End If

        Try
            Acon.Close()
        Catch er As Exception
        End Try
    End Sub

    ''' <summary>Copies the logged-in staff member's details from My.Settings.</summary>
    Private Sub LoadStaffInf()
        StaffName = My.Settings.Surname & " " & My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
    End Sub

    ''' <summary>Puts the cart's total into the cost box and, as the amount to collect, the paid box.</summary>
    Private Sub Calculate()
        TotalCostTextBox.Text = CStr(CartTotal(SellingCartDataGridView))
        TotalPaidTextBox.Text = TotalCostTextBox.Text
        TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " & SellingCartDataGridView.RowCount
    End Sub

    Private Function NumberInCurrently(ByVal Code As String) As Double
        Return StockQuantity(Acon, Code)
    End Function

    Private Sub FillCustomers()
        Customers = LoadCustomers(Acon, CustomersComboBoxItem)
    End Sub

#Region "Cart"
    Private Sub PointOfSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Acon = New MySqlConnection(My.Settings.OriginalConString)
        Acom = New MySqlCommand With {.Connection = Acon}
        Queries = New Sqltexts
        Sold = New DataTable
        Customers = New DataTable
        ReDim ItemCodes(10), ItemNames(10), CategoryCodes(10), CostPrices(10), Quantities(10), Prices(10), Totals(10)
        DDir = My.Settings.DocumentsPath
        LoadStaffInf()
        FrmName = NextSale(Acon, Queries.GetNxtPOSNo, SaleNo, SCode)
        SaleType = StatusLabel.Text
        Items = LoadSaleItems(Acon, ItemName1ComboBox)
        FillCustomers()
        Reload()
    End Sub

    ''' <summary>Opens the sale area for the next customer, with its sale number and code and the selling mode.</summary>
    Private Sub SetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetButton.Click
        FrmName = NextSale(Acon, Queries.GetNxtPOSNo, SaleNo, SCode)
        Text = FrmName
        SaleType = StatusLabel.Text
        SelectPanel.Enabled = True
        SetButton.Enabled = False
    End Sub

    Private Sub ItemName1ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemName1ComboBox.SelectedIndexChanged
        ShowItem(ChosenItem(ItemName1ComboBox), WSCheckBox.Checked, ItemCode1TextBox, Price1TextBox, WSPriceTextBox, CostPrice1TextBox, Quantity1TextBox)
        Total1Label.Text = LineTotal(Price1TextBox, Quantity1TextBox)
    End Sub

    Private Sub Quantity1TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Quantity1TextBox.LostFocus
        Total1Label.Text = LineTotal(Price1TextBox, Quantity1TextBox)
    End Sub

    Private Sub Item1CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item1CheckBox.CheckedChanged
        Total1Label.Text = If(Item1CheckBox.Checked, LineTotal(Price1TextBox, Quantity1TextBox), "")
    End Sub

    Private Sub AddtoCartButtonX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddtoCartButtonX.Click
        If AddToCart(SellingCartDataGridView, ChosenItem(ItemName1ComboBox), Price1TextBox, Quantity1TextBox) Then
            TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " & SellingCartDataGridView.RowCount
            Quantity1TextBox.Text = ""
        End If
    End Sub

    Private Sub CalcTotalButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcTotalButton.Click
        Calculate()
    End Sub

    Private Sub SellOnlyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SellOnlyButton.Click
        SellNow()
    End Sub

    Private Sub SellPrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SellPrintButton.Click
        Dim Receipt As String = SellNow()
        If My.Computer.FileSystem.FileExists(Receipt) Then PrintSale(Receipt, Text, PrintDialog1, StatusLabel)
    End Sub

    Private Sub RemoveAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllToolStripMenuItem.Click
        If RemoveAllFromCart(SellingCartDataGridView, TotalPaidTextBox, TotalCostTextBox) Then TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " & SellingCartDataGridView.RowCount
    End Sub

    Private Sub SelectDateRangeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectDateRangeToolStripMenuItem.Click
        ShowPurchasesInRange(Acon, Queries, SummaryDataGridView)
    End Sub
#End Region
End Class
