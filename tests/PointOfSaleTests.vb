Imports Xunit
Imports DevComponents.DotNetBar

''' <summary>TalnoDor's Point of Sale from its start (log in, main window, Point of Sale).</summary>
Public Class PointOfSaleTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so this constructor runs before
    ''' each test.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    ''' <summary>A new item on sale at Price with Qty in stock; returns its code.</summary>
    Private Shared Function NewItem(price As Double, qty As Double) As String
        ' The code is "PT" followed by the first 12 hex digits of a new GUID, 14 characters in
        ' all. Each call therefore gets a fresh code, and rows left from other tests or runs
        ' cannot match the queries that filter on it.
        Dim code = "PT" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' The price is passed as-is, then halved, then scaled by 0.8, along with the stock
        ' quantity. For a price of 100 the values are 100, 50 and 80. The category "CT01" is the
        ' same for every item.
        Programs.NewItem(code, "Item " & code, "CT01", price, price / 2, price * 0.8, qty)
        Return code
    End Function

    ''' <summary>
    ''' Casts whatever Ui.GetField returns for the field name to T. A reference of another type
    ''' makes CType throw InvalidCastException, and Nothing stays Nothing.
    ''' </summary>
    Private Shared Function F(Of T)(pos As Form, name As String) As T
        Return CType(Ui.GetField(pos, name), T)
    End Function

    ''' <summary>
    ''' DotNetBar items are clicked through RaiseClick, while ToolStripMenuItem and Button use
    ''' PerformClick. Each of these three helpers uses the call that matches its control type.
    ''' </summary>
    Private Shared Sub ClickItem(pos As Form, name As String)
        Ui.Run(Sub() F(Of BaseItem)(pos, name).RaiseClick())
    End Sub

    Private Shared Sub ClickMenu(pos As Form, name As String)
        Ui.Run(Sub() F(Of ToolStripMenuItem)(pos, name).PerformClick())
    End Sub

    Private Shared Sub Press(pos As Form, name As String)
        Ui.Run(Sub() F(Of Button)(pos, name).PerformClick())
    End Sub

    ''' <summary>TalnoDor started, Point of Sale opened from its main window (POSMultiSale off unless asked).</summary>
    Private Shared Function OpenPos(Optional multiSale As Boolean = False) As Form
        Dim main = Programs.StartTalnoDor()
        ' The setting is written after the main window exists and before Point of Sale opens. The
        ' only test here that passes True, SellOnlyAsksTheCashierAndWritesTheSale, is also the
        ' only one that logs in through VerifyUser when it sells.
        Ui.SetSetting("TalnoDor", "POSMultiSale", multiSale)
        Return ShowPos(main)
    End Function

    Private Shared Function ShowPos(main As Form) As Form
        ' The button is looked up by its caption among the direct children of the main window's
        ' first control. First throws InvalidOperationException if no such button is there.
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = "Point of Sale").PerformClick())
        Return Ui.MyForm(Of TalnoDor.PointOfSale)()
    End Function

    ''' <summary>Point of Sale with a sale set, a customer by serial and the items in the cart, 2 of each.</summary>
    Private Shared Function PosWithCart(multiSale As Boolean, ParamArray codes As String()) As Form
        Return FillCart(OpenPos(multiSale), codes)
    End Function

    ''' <summary>
    ''' Order matters: SetButton starts the sale, SerialButtonItem picks the customer by serial, and
    ''' only then are items added. Each code is chosen through SelectedValue, so the combo's values
    ''' must be item codes.
    ''' </summary>
    Private Shared Function FillCart(pos As Form, ParamArray codes As String()) As Form
        ClickItem(pos, "SetButton")
        ClickItem(pos, "SerialButtonItem")
        For Each code In codes
            Ui.Run(Sub()
                       F(Of ComboBox)(pos, "ItemName1ComboBox").SelectedValue = code
                       ' Every item goes in with quantity 2. The totals in the tests below are
                       ' twice the sum of the prices, for example 2 × 100 + 2 × 50 = 300.
                       F(Of TextBox)(pos, "Quantity1TextBox").Text = "2"
                       F(Of Button)(pos, "AddtoCartButtonX").PerformClick()
                   End Sub)
        Next
        ' The same form is returned so calls can be chained, as in Sell(FillCart(pos, b)).
        Return pos
    End Function

    Private Shared Function Sell(pos As Form) As String
        ' The total is calculated before selling. The "Cornfirm Money Collected" answer is set up
        ' before the sell button is pressed, because that message appears during the press.
        Press(pos, "CalcTotalButton")
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Press(pos, "SellOnlyButton")
        ' SCode is read after the sale. Callers use it to find the sale in DailySales,
        ' CustPurchases and SummaryDataGridView.
        Return CStr(Ui.GetField(pos, "SCode"))
    End Function

    Private Shared Function Grid(pos As Form, name As String) As DataTable
        ' DataSource is cast to DataTable. An unbound grid gives Nothing, and the Rows access in
        ' the callers would then throw NullReferenceException.
        Return Ui.Run(Function() CType(F(Of DataGridView)(pos, name).DataSource, DataTable))
    End Function

    ''' <summary>The report printed since <paramref name="before"/> shows its name, a column header, a row's value and the footer.</summary>
    Private Shared Sub AssertReportPrinted(before As String(), name As String, header As String, value As String)
        ' The last value is the footer line that every report printed by the administrator is
        ' expected to carry.
        Programs.AssertPrinted(before, name, header, value, "This Report was Printed By Administrator System on")
    End Sub

    <Fact>
    Public Sub SetsASaleInTheChosenSellingMode()
        Dim pos = OpenPos()
        Ui.Run(Sub()
                   ' Retail is unchecked and wholesale checked before SetButton, so the sale is
                   ' set in wholesale mode and SaleType reports it.
                   F(Of CheckBoxItem)(pos, "RTLCheckBox").Checked = False
                   F(Of CheckBoxItem)(pos, "WSCheckBox").Checked = True
               End Sub)
        ClickItem(pos, "SetButton")
        ' NxtPOSNo is read after SetButton. It appears twice in the expected title: with number 7
        ' on day 45, the title is "Selling to Customer: 7:    SALE CODE = 45C7" followed by the
        ' year.
        Dim no = CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'"))
        Assert.Equal("Selling Wholesales Only", Ui.GetField(pos, "SaleType"))
        Assert.True(Ui.Run(Function() F(Of Panel)(pos, "SelectPanel").Enabled))
        Assert.Equal("Selling to Customer: " & no & ":    SALE CODE = " & Now.DayOfYear & "C" & no & Today.Year, Ui.Run(Function() pos.Text))
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub ChoosesACustomerByNameOrSerialAndAddsOne()
        Dim pos = OpenPos()
        Dim name = "Cust" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The NewCustomer form is filled with six text fields and age range index 4, added, then
        ' closed. The surname is unique per run, so the customer text below picks only this
        ' customer.
        Ui.OnForm("NewCustomer", Sub(form)
                                     For Each pair In {("SNameTextBox", name), ("FNameTextBox", "Ade"), ("PNo1TextBoxX", "0801"), ("PNo2TextBox", "0802"), ("CAddressTextBox", "Street 1"), ("OAddressTextBox", "Street 2")}
                                         Ui.Find(Of TextBox)(form, pair.Item1).Text = pair.Item2
                                     Next
                                     Ui.Find(Of ComboBox)(form, "AgeRangeComboBox").SelectedIndex = 4
                                     Ui.Click(form, "AddButton")
                                     form.Close()
                                 End Sub)
        ' Two messages are expected while the customer is added, in this order: the validation one
        ' first, then the success one.
        Ui.Answer("Input Validation", "OK")
        Ui.Answer("Succcesfully added", "OK")
        ClickItem(pos, "NewCustomerButtonItem")
        Ui.AssertAllAnswered()
        ' The customer is picked by its display text, which is the surname followed by " Ade", the
        ' first name given above.
        Ui.Run(Sub() F(Of ComboBoxItem)(pos, "CustomersComboBoxItem").Text = name & " Ade")
        ' SetButtonItem copies the chosen customer into CustomerTextBox. Choosing by serial then
        ' replaces it with "Customer: " and the sale number.
        ClickItem(pos, "SetButtonItem")
        Assert.Equal(name & " Ade", F(Of BaseItem)(pos, "CustomerTextBox").Text)
        ClickItem(pos, "SerialButtonItem")
        Assert.Equal("Customer: " & CInt(Ui.GetField(pos, "SaleNo")), F(Of BaseItem)(pos, "CustomerTextBox").Text)
    End Sub

    <Fact>
    Public Sub AddsTwoItemsAndCalculates()
        ' Expected totals: 2 × 100 + 2 × 50 = 300.
        Dim pos = PosWithCart(False, NewItem(100, 10), NewItem(50, 10))
        Press(pos, "CalcTotalButton")
        Assert.Equal(2, Ui.Run(Function() F(Of DataGridView)(pos, "SellingCartDataGridView").RowCount))
        Assert.Equal("300", F(Of TextBox)(pos, "TotalCostTextBox").Text)
        ' Right after the calculation, the paid total is expected to equal the cost total.
        Assert.Equal("300", F(Of TextBox)(pos, "TotalPaidTextBox").Text)
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub SellOnlyAsksTheCashierAndWritesTheSale()
        Dim a = NewItem(100, 10), b = NewItem(50, 10)
        Dim pos = PosWithCart(True, a, b)
        ' SaleNo is taken before the sale, because the sale raises NxtPOSNo to no + 1 (checked
        ' below). The receipt name also uses this number.
        Dim no = CInt(Ui.GetField(pos, "SaleNo"))
        ' The first SellOnly press comes before CalcTotal. After the cashier logs in, the sale is
        ' expected to be refused with "Calculate your Sales".
        Ui.OnForm("VerifyUser", Sub(form) Programs.LogIn(form, "UnTextBox", "PsWTextBox", "admin", "admin"))
        Ui.Answer("Calculate your Sales")
        Press(pos, "SellOnlyButton")
        ' A second login is set up because the real sale inside Sell presses SellOnly again in
        ' multi-sale mode.
        Ui.OnForm("VerifyUser", Sub(form) Programs.LogIn(form, "UnTextBox", "PsWTextBox", "admin", "admin"))
        Dim code = Sell(pos)
        Ui.AssertAllAnswered()
        ' Ten in stock minus the two sold leaves 8.
        Assert.Equal(8.0, CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", a)))
        ' DailySales is expected to hold one row per cart line for this sale code, two in all.
        Assert.Equal(2L, CLng(Programs.Scalar("SELECT COUNT(*) FROM DailySales WHERE SaleCode = @0 AND ItemCode IN (@1, @2)", code, a, b)))
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Outgoing WHERE ItemCode = @0", b)))
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM CustPurchases WHERE SaleCode = @0 AND NoOfItemSold = 2", code)))
        ' Exactly one event is expected whose name contains item a's code.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE @0", "%" & a & "%")))
        Assert.Equal(no + 1, CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'")))
        ' The folder is the day of year followed by the year; for day 45 it is "45" plus the year.
        ' The file name has two spaces after "Customer", unlike CyvoBex's receipt.
        Dim receipt = IO.Path.Combine(Programs.Documents, Today.DayOfYear & Today.Year.ToString(), "Customer  " & no & ".Sales")
        ' TalnoDor writes the total unformatted: 300, with no currency or decimals.
        Assert.Contains("Total Cost is : 300", IO.File.ReadAllText(receipt))
    End Sub

    <Fact>
    Public Sub SellAndPrintPrintsTheReceipt()
        Dim code = NewItem(20, 10)
        Dim pos = PosWithCart(False, code)
        Press(pos, "CalcTotalButton")
        ' The list of PDFs is taken before printing, so AssertPrinted looks only at files that
        ' appear afterwards.
        Dim before = Programs.Pdfs()
        ' Three prompts are expected during Sell and Print, answered Yes in this order.
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Answer("Reprint this Sale?", "Yes")
        Ui.Answer("Reprint This Customer Sales", "Yes")
        Press(pos, "SellPrintButton")
        Ui.AssertAllAnswered()
        ' Paid is 2 × 20 = 40. The receipt is expected to show the item name and the sales person.
        Programs.AssertPrinted(before, "Item " & code, "Total Paid is : 40", "Sales Person Administrator System")
    End Sub

    <Fact>
    Public Sub APointOfSaleOpenedAgainShowsTodaysSales()
        Dim a = NewItem(20, 10)
        Dim pos = PosWithCart(False, a)
        Sell(pos)
        ' After closing Point of Sale, it is reopened from the open TalnoDor.Loading form. ShowPos
        ' needs that form's first control to hold the "Point of Sale" button.
        Ui.Run(Sub() pos.Close())
        pos = ShowPos(Ui.Run(Function() Application.OpenForms.OfType(Of TalnoDor.Loading)().First()))
        Press(pos, "ViewSalesButton")
        Assert.Contains(Grid(pos, "SoldDataGridView").Rows.Cast(Of DataRow)(), Function(r) CStr(r("ItemName")) = "Item " & a)
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub ViewsCustomerPurchasesByDayAndRangeAndTheItemsOfASale()
        Dim a = NewItem(20, 10)
        Dim pos = PosWithCart(False, a)
        Dim code = Sell(pos)
        ' The lambda reads the grid again on each call, so each assert sees what the latest menu
        ' click loaded.
        Dim HasSale = Function() Grid(pos, "SummaryDataGridView").Rows.Cast(Of DataRow)().Any(Function(r) CStr(r("SaleCode")) = code)
        ClickMenu(pos, "TodayToolStripMenuItem")
        ' The sale just made is expected to be absent from this view and present in the OldSales
        ' view. The assert messages name which view failed.
        Assert.False(HasSale(), "yesterday")
        ClickMenu(pos, "OldSalesToolStripMenuItem")
        Assert.True(HasSale(), "today")
        ' A single chosen day, one day before today, must not list today's sale.
        Ui.Answer("Begining Date", "OK", Today.AddDays(-1).ToShortDateString())
        ClickMenu(pos, "SelectDateToolStripMenuItem")
        Assert.False(HasSale(), "a chosen day")
        ' For the range, the first answer is the start (today) and the second the end (tomorrow),
        ' so the sale falls inside it.
        Ui.Answer("Begining Date", "OK", Today.ToShortDateString())
        Ui.Answer("Begining Date", "OK", Today.AddDays(1).ToShortDateString())
        ClickMenu(pos, "SelectDateRangeToolStripMenuItem")
        Assert.True(HasSale(), "a date range")
        Ui.Run(Sub()
                   Dim g = F(Of DataGridView)(pos, "SummaryDataGridView")
                   ' The current cell is moved to the row of this sale. ReturnToolStripMenuItem
                   ' then lists that sale's items, whose first row must be item a.
                   g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("SaleCode").Value) = code).Cells(0)
               End Sub)
        ClickMenu(pos, "ReturnToolStripMenuItem")
        Assert.Equal("Item " & a, CStr(Grid(pos, "SummaryDataGridView").Rows(0)("ItemName")))
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub ReloadsAPastSaleByDoubleClick()
        Dim a = NewItem(20, 10)
        Dim pos = PosWithCart(False, a)
        Dim code = Sell(pos)
        ClickMenu(pos, "OldSalesToolStripMenuItem")
        Ui.Run(Sub()
                   Dim g = F(Of DataGridView)(pos, "SummaryDataGridView"), cart = F(Of DataGridView)(pos, "SellingCartDataGridView")
                   ' The cart is emptied first, so after the double-click it holds only what the
                   ' reload put in. The expected result is exactly { a }.
                   cart.Rows.Clear()
                   Dim row = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("SaleCode").Value) = code).Index
                   ' OnCellDoubleClick is protected on DataGridView, so the test does not call it
                   ' directly. Column 0 and the found row index make up the event arguments.
                   Ui.CallPrivate(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, row))
               End Sub)
        Dim items = Ui.Run(Function() F(Of DataGridView)(pos, "SellingCartDataGridView").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ItemCode").Value)).ToList())
        Assert.Equal({a}, items)
        Ui.AssertAllAnswered()
    End Sub

    ' Mono's print dialog keeps its first answer into the next ShowDialog (see New), so each report has its own test.
    <Fact>
    Public Sub PrintsTodaysSales()
        Dim code = NewItem(20, 10)
        Dim pos = PosWithCart(False, code)
        Sell(pos)
        Dim before = Programs.Pdfs()
        ' The print dialog is closed with OK before the button is pressed, so the report goes to
        ' print.
        Ui.OnForm("DialogForm", Sub(form) form.DialogResult = DialogResult.OK)
        Press(pos, "PrntSalesButtonX")
        Ui.AssertAllAnswered()
        ' The item name is "Item " plus the code, so the code is expected among the printed
        ' values.
        AssertReportPrinted(before, "Computer Sales Invoice", "ItemName", code)
    End Sub

    <Fact>
    Public Sub PrintsTheCustomerPurchases()
        Dim pos = PosWithCart(False, NewItem(20, 10))
        Dim code = Sell(pos)
        ClickMenu(pos, "OldSalesToolStripMenuItem")
        Dim before = Programs.Pdfs()
        ' The report-name prompt is given "Customer Purchases", and that same text is expected as
        ' the printed report's name.
        Ui.Answer("Full name of the Report", "OK", "Customer Purchases")
        Ui.OnForm("DialogForm", Sub(form) form.DialogResult = DialogResult.OK)
        Press(pos, "PntCPurButtonX")
        Ui.AssertAllAnswered()
        AssertReportPrinted(before, "Customer Purchases", "SaleCode", code)
    End Sub

    <Fact>
    Public Sub RemovesOneItemAndAllItems()
        Dim pos = PosWithCart(False, NewItem(20, 10), NewItem(30, 10))
        Dim cart = F(Of DataGridView)(pos, "SellingCartDataGridView")
        Ui.Answer("From the Selling Cart", "Yes")
        Ui.Run(Sub()
                   ' A cell in row 0 is made current so Remove1 acts on the first cart line. After
                   ' one confirmation, one line is left.
                   cart.CurrentCell = cart.Rows(0).Cells(2)
                   F(Of ToolStripMenuItem)(pos, "Remove1ToolStripMenuItem").PerformClick()
               End Sub)
        Assert.Equal(1, Ui.Run(Function() cart.RowCount))
        ' Removing everything takes two confirmations, answered in this order.
        Ui.Answer("Remove All Items", "Yes")
        Ui.Answer("Delete All?", "Yes")
        ClickMenu(pos, "RemoveAllToolStripMenuItem")
        Assert.Equal(0, Ui.Run(Function() cart.RowCount))
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub NextCustomerClearsTheSale()
        Dim pos = PosWithCart(False, NewItem(20, 10))
        ' The number is read before selling. After ResetButin the sale code is expected to use no
        ' + 1; for no 7 on day 45 it is "45C8" plus the year.
        Dim no = CInt(Ui.GetField(pos, "SaleNo"))
        Sell(pos)
        Ui.Answer("Reset to Next Customer", "Yes")
        Press(pos, "ResetButin")
        Ui.AssertAllAnswered()
        Assert.Equal(0, Ui.Run(Function() F(Of DataGridView)(pos, "SellingCartDataGridView").RowCount))
        Assert.Equal(Now.DayOfYear & "C" & (no + 1) & Today.Year, Ui.GetField(pos, "SCode"))
        ' The reset also empties the cost total, along with the cart.
        Assert.Equal("", F(Of TextBox)(pos, "TotalCostTextBox").Text)
    End Sub

    <Fact>
    Public Sub ResetSalesClearsTheCartForTheNextCustomerToBeSold()
        Dim a = NewItem(20, 10), b = NewItem(30, 10)
        Dim pos = PosWithCart(False, a)
        Sell(pos)
        Ui.Answer("Reset to Next Customer", "Yes")
        ' RestSalesButtonItem clears the cart and totals after a sale, just as ResetButin does in
        ' the test above.
        ClickItem(pos, "RestSalesButtonItem")
        Assert.Equal(0, Ui.Run(Function() F(Of DataGridView)(pos, "SellingCartDataGridView").RowCount))
        Assert.Equal("", F(Of TextBox)(pos, "TotalCostTextBox").Text)
        ' FillCart presses SetButton and picks a customer again on the same form, then adds b.
        ' Only b's row is expected under the new code.
        Dim code = Sell(FillCart(pos, b))
        Ui.AssertAllAnswered()
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM DailySales WHERE SaleCode = @0 AND ItemCode = @1", code, b)))
    End Sub
End Class
