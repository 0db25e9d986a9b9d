Imports Xunit

''' <summary>CyvoBex's point of sale from its start: the login, the sale, the cart, selling, receipts, search.</summary>
Public Class PosSellTests
    ''' <summary>
    ''' xUnit creates a new instance for every test, so this runs before each one.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    ''' <summary>A new item on sale at Price with Qty in stock; returns its code. Names are unique per call.</summary>
    Private Shared Function NewItem(price As Double, qty As Double, Optional name As String = Nothing) As String
        ' The "PS" prefix plus 12 GUID hex digits gives a 14-character code unique to this call.
        Dim code = "PS" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' A given name is used as-is; otherwise the name is "Item " plus the code. Price 100 is
        ' passed as 100, 50 and 80 with the quantity.
        Programs.NewItem(code, If(name, "Item " & code), "CT01", price, price / 2, price * 0.8, qty)
        Return code
    End Function

    Private Shared Function Item(pos As Form, name As String) As DevComponents.DotNetBar.BaseItem
        Return CType(Ui.GetField(pos, name), DevComponents.DotNetBar.BaseItem)
    End Function

    Private Shared Function Ctl(Of T)(pos As Form, name As String) As T
        Return CType(Ui.GetField(pos, name), T)
    End Function

    ''' <summary>CyvoBex started, a sale set (Set Sales) and the given items put in the cart (quantity 2 each).</summary>
    Private Shared Function StartWithCart(ParamArray codes As String()) As Form
        Dim pos = Programs.StartCyvoBex()
        ' CyvoBex's setting is set to 0.0 rather than False. None of the sell tests in this class
        ' handle a VerifyUser form.
        Ui.SetSetting("CyvoBex", "POSMultiSale", 0.0)
        ' CyvoBex starts the sale with SetSalesButton alone, with no customer step before items
        ' are added.
        Ui.Run(Sub() CType(Item(pos, "SetSalesButton"), DevComponents.DotNetBar.ButtonItem).RaiseClick())
        For Each code In codes
            Ui.Run(Sub()
                       Ctl(Of ComboBox)(pos, "ItemName1ComboBox").SelectedValue = code
                       Ctl(Of TextBox)(pos, "Quantity1TextBox").Text = "2"
                       Ctl(Of Button)(pos, "AddtoCartButtonX").PerformClick()
                   End Sub)
        Next
        Return pos
    End Function

    Private Shared Function Cart(pos As Form) As DataGridView
        Return Ctl(Of DataGridView)(pos, "SellingCartDataGridView")
    End Function

    ''' <summary>The receipt printed since <paramref name="before"/> shows its item, what was paid and who sold it.</summary>
    Private Shared Sub AssertReceiptPrinted(before As String(), code As String, paid As String)
        ' The receipt is expected to show the code upper-cased after "ITEM ", the paid amount
        ' after "NGN " with two decimals (for example "40.00"), and the seller admin.
        Programs.AssertPrinted(before, "ITEM " & code.ToUpper(), "Total Paid is : NGN " & paid, "Sales Person: admin")
    End Sub

    <Fact>
    Public Sub LogInRefusesAWrongPasswordAndAnEmptyField()
        ' Three logins are set up in order. A wrong password is refused as not valid, empty fields
        ' give "Empty Field", and the third login lets RunStartup return True.
        Programs.PrepareSettings("CyvoBex")
        Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "admin", "wrong"))
        Ui.Answer("is Not valid")
        Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "", ""))
        Ui.Answer("Empty Field")
        Ui.OnForm("VerifyUser", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", "admin", "admin"))
        Assert.True(CBool(Programs.RunStartup("CyvoBex")))
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub NewNextAndResetSalesOpenTheSaleArea()
        Dim pos = Programs.StartCyvoBex()
        Dim no = CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'"))
        ' Before each button the panel is disabled, so every assert proves that this particular
        ' button enabled it.
        For Each name In {"NewSalesButtonItem", "NxtSalesButtonItem", "RestSalesButtonItem"}
            Ui.Run(Sub() Ctl(Of Panel)(pos, "SelectPanel").Enabled = False)
            Ui.Run(Sub() CType(Item(pos, name), DevComponents.DotNetBar.ButtonItem).RaiseClick())
            Assert.True(Ui.Run(Function() Ctl(Of Panel)(pos, "SelectPanel").Enabled), name)
            ' No sale is made, so all three buttons keep the same number. With number 7 on day 45
            ' the code is "45C7" plus the year, and the customer text is "Customer:7", with no
            ' space.
            Assert.Equal(Now.DayOfYear & "C" & no & Today.Year, Ui.GetField(pos, "SCode"))
            Assert.Equal("Customer:" & no, Item(pos, "CustomerTextBox").Text)
        Next
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub ChoosesTheSellingMode()
        Dim pos = Programs.StartCyvoBex()
        Ui.Run(Sub() CType(Item(pos, "WSCheckBox"), DevComponents.DotNetBar.CheckBoxItem).Checked = True)
        ' Checking wholesale changes the status label at once. SaleType gets the "Current Selling
        ' Mode :" prefix only after Set Sales.
        Assert.Equal("Selling Wholesales Only", Item(pos, "StatusLabel").Text)
        Ui.Run(Sub() CType(Item(pos, "SetSalesButton"), DevComponents.DotNetBar.ButtonItem).RaiseClick())
        Assert.Equal("Current Selling Mode :Selling Wholesales Only", Ui.GetField(pos, "SaleType"))
    End Sub

    <Fact>
    Public Sub ChoosesOrAddsACustomer()
        Dim pos = Programs.StartCyvoBex()
        Dim name = "Cust" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Ui.OnForm("NewCustomer", Sub(f)
                                     For Each pair In {("SNameTextBox", name), ("FNameTextBox", "Ade"), ("PNo1TextBoxX", "0801"), ("PNo2TextBox", "0802"), ("CAddressTextBox", "Street 1"), ("OAddressTextBox", "Street 2")}
                                         Ui.Find(Of TextBox)(f, pair.Item1).Text = pair.Item2
                                     Next
                                     Ui.Find(Of ComboBox)(f, "AgeRangeComboBox").SelectedIndex = 4
                                     Ui.Click(f, "AddButton")
                                     f.Close()
                                 End Sub)
        Ui.Answer("Input Validation", "OK")
        Ui.Answer("Succcesfully added", "OK")
        Ui.Run(Sub() CType(Item(pos, "NewCustomerButtonItem"), DevComponents.DotNetBar.ButtonItem).RaiseClick())
        Ui.AssertAllAnswered()
        ' The new customer is stored under the surname plus " Ade", and exactly one such row must
        ' exist.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Customers WHERE CustomerName = @0", name & " Ade")))
        Dim box = CType(Item(pos, "CustomersComboBoxItem"), DevComponents.DotNetBar.ComboBoxItem)
        ' Typing the customer's text into the combo fills CustomerTextBox directly, with no
        ' separate set button.
        Ui.Run(Sub() box.Text = name & " Ade")
        Assert.Equal(name & " Ade", Item(pos, "CustomerTextBox").Text)
    End Sub

    <Fact>
    Public Sub AddsTwoItemsAndCalculatesTheTotal()
        ' Expected totals: 2 × 100 + 2 × 50 = 300.
        Dim pos = StartWithCart(NewItem(100, 10), NewItem(50, 10))
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Assert.Equal(2, Ui.Run(Function() Cart(pos).RowCount))
        Assert.Equal("300", Ctl(Of TextBox)(pos, "TotalCostTextBox").Text)
        Assert.Equal("300", Ctl(Of TextBox)(pos, "TotalPaidTextBox").Text)
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub SellOnlyWritesTheSaleAndItsReceipt()
        Dim a = NewItem(100, 10), b = NewItem(50, 10)
        Dim pos = StartWithCart(a, b)
        ' Selling before calculating is refused with "Calculate your Sales", and nothing is
        ' written.
        Ui.Answer("Calculate your Sales")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellOnlyButton").PerformClick())
        ' Number and code are read after the refused press and before the real sale. The refusal
        ' must not move them, or the checks below would look up the wrong sale.
        Dim no = CInt(Ui.GetField(pos, "SaleNo")), code = CStr(Ui.GetField(pos, "SCode"))
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellOnlyButton").PerformClick())
        Ui.AssertAllAnswered()
        Assert.Equal(8.0, CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", a)))
        Assert.Equal(2L, CLng(Programs.Scalar("SELECT COUNT(*) FROM DailySales WHERE SaleCode = @0 AND ItemCode IN (@1, @2)", code, a, b)))
        ' Unlike TalnoDor's test, the Outgoing check here is on item a.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Outgoing WHERE ItemCode = @0", a)))
        Assert.Equal(300.0, CDbl(Programs.Scalar("SELECT TotalCost FROM CustPurchases WHERE SaleCode = @0", code)))
        Assert.Equal(no + 1, CInt(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'")))
        ' The receipt name has one space after "Customer", and the total is formatted with a
        ' currency and two decimals.
        Dim receipt = IO.Path.Combine(Programs.Documents, Today.DayOfYear & Today.Year.ToString(), "Customer " & no & ".Sales")
        Assert.Contains("Total Cost is : NGN 300.00", IO.File.ReadAllText(receipt))
    End Sub

    <Fact>
    Public Sub SellingAnItemWithNoStockLeftSaysSo()
        ' The second item has zero stock. After the money is confirmed, the sale is expected to
        ' stop with the out-of-stock message.
        Dim pos = StartWithCart(NewItem(100, 10), NewItem(50, 0))
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Answer("Item is Finished in Stock, Please Remove")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellOnlyButton").PerformClick())
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub SellAndPrintPrintsTheReceipt()
        Dim code = NewItem(20, 10)
        Dim pos = StartWithCart(code)
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Dim before = Programs.Pdfs()
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Answer("Reprint this Sale?", "Yes")
        Ui.Answer("Reprint This Customer Sales", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellPrintButton").PerformClick())
        Ui.AssertAllAnswered()
        AssertReceiptPrinted(before, code, "40.00")
    End Sub

    <Fact>
    Public Sub PrintsTheWholesaleInvoice()
        Dim code = NewItem(20, 10)
        Dim pos = StartWithCart(code)
        Ui.Run(Sub()
                   ' The customer text is set before the calculation, so the wholesale invoice
                   ' carries it.
                   Item(pos, "CustomerTextBox").Text = "Mrs Ade Wholesale"
                   Ctl(Of Button)(pos, "CalcTotalButton").PerformClick()
               End Sub)
        Dim before = Programs.Pdfs()
        ' The wholesale print is expected to raise no prompts.
        Ui.Run(Sub() Ctl(Of Button)(pos, "WSPrintButtonX").PerformClick())
        Ui.AssertAllAnswered()
        ' The invoice shows "Total Paid: 40", 2 × 20, with no currency, unlike the receipt.
        Programs.AssertPrinted(before, "Customer: Mrs Ade Wholesale", code, "Total Paid: 40")
    End Sub

    <Fact>
    Public Sub RemovesOneItemThenAll()
        Dim pos = StartWithCart(NewItem(20, 10), NewItem(30, 10))
        Ui.Answer("From the Selling Cart", "Yes")
        Ui.Run(Sub()
                   ' Making a cell in row 0 current points Remove1 at the first line.
                   Cart(pos).CurrentCell = Cart(pos).Rows(0).Cells(2)
                   Ctl(Of ToolStripMenuItem)(pos, "Remove1ToolStripMenuItem").PerformClick()
               End Sub)
        Assert.Equal(1, Ui.Run(Function() Cart(pos).RowCount))
        Ui.Answer("Remove All Items", "Yes")
        Ui.Answer("Delete All?", "Yes")
        Ui.Run(Sub() Ctl(Of ToolStripMenuItem)(pos, "RemoveAllToolStripMenuItem").PerformClick())
        Assert.Equal(0, Ui.Run(Function() Cart(pos).RowCount))
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub NextCustomerClearsTheSale()
        Dim pos = StartWithCart(NewItem(20, 10))
        Dim no = CInt(Ui.GetField(pos, "SaleNo"))
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellOnlyButton").PerformClick())
        Ui.Answer("Reset to Next Customer", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "ResetButin").PerformClick())
        Ui.AssertAllAnswered()
        Assert.Equal(0, Ui.Run(Function() Cart(pos).RowCount))
        ' Unlike the sale itself, ResetButin moves SaleNo up by one, and the code follows it.
        Assert.Equal(no + 1, CInt(Ui.GetField(pos, "SaleNo")))
        Assert.Equal(Now.DayOfYear & "C" & (no + 1) & Today.Year, Ui.GetField(pos, "SCode"))
        Assert.Equal("", Ctl(Of TextBox)(pos, "TotalCostTextBox").Text)
    End Sub

    ''' <summary>Sells one item and returns the path of its receipt.</summary>
    Private Shared Function SellOne(pos As Form) As String
        Ui.Run(Sub() Ctl(Of Button)(pos, "CalcTotalButton").PerformClick())
        Ui.Answer("Cornfirm Money Collected", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "SellOnlyButton").PerformClick())
        ' The path is built as in SellOnlyWritesTheSaleAndItsReceipt, but SaleNo is read after the
        ' sale and before any reset. It relies on the sale leaving that number unchanged.
        Return IO.Path.Combine(Programs.Documents, Today.DayOfYear & Today.Year.ToString(), "Customer " & CInt(Ui.GetField(pos, "SaleNo")) & ".Sales")
    End Function

    <Fact>
    Public Sub ReprintsAReceiptOfToday()
        Dim code = NewItem(20, 10)
        Dim pos = StartWithCart(code)
        Dim receipt = SellOne(pos)
        ' The sale to reprint is picked by "Customer:" plus the current sale number.
        Ui.Run(Sub() Ctl(Of ComboBox)(pos, "CustPurchasesComboBox").Text = "Customer:" & CInt(Ui.GetField(pos, "SaleNo")))
        Dim before = Programs.Pdfs()
        Ui.Answer("Reprint this Sale?", "Yes")
        Ui.Answer("Reprint This Customer Sales", "Yes")
        Ui.Run(Sub() Ctl(Of Button)(pos, "ReprintButtonX").PerformClick())
        Ui.AssertAllAnswered()
        ' The reprint prompt's message carries the total: 2 × 20 shown as "NGN 40.00".
        Assert.Contains("Total Cost is : NGN 40.00", Ui.Seen.First(Function(p) p.Caption = "Reprint this Sale?").Message)
        AssertReceiptPrinted(before, code, "40.00")
    End Sub

    <Fact>
    Public Sub OpensAndPrintsASavedSalesFile()
        Dim code = NewItem(20, 10)
        Dim pos = StartWithCart(code)
        Dim receipt = SellOne(pos)
        Ui.OnForm("DialogForm", Sub(f)
                                         ' The file dialog's editable combo gets the receipt path.
                                         ' The button is found with "&" stripped, since WinForms
                                         ' captions mark access keys with it.
                                         Ui.All(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = receipt
                                         Ui.All(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                                     End Sub)
        Dim before = Programs.Pdfs()
        Ui.Answer("Reprint this Sale?", "Yes")
        Ui.Answer("Reprint This Customer Sales", "Yes")
        Ui.Run(Sub() CType(Item(pos, "OpenSalesButtonItem"), DevComponents.DotNetBar.ButtonItem).RaiseClick())
        Ui.AssertAllAnswered()
        AssertReceiptPrinted(before, code, "40.00")
    End Sub

    <Fact>
    Public Sub TheStartMenuListsRecentSales()
        Dim pos = StartWithCart(NewItem(20, 10))
        SellOne(pos)
        Dim dir = IO.Path.Combine(Programs.Documents, Today.DayOfYear & Today.Year.ToString())
        ' The folder is padded with dummy files until it holds at least two. Each name uses the
        ' current file count, so no name repeats.
        While IO.Directory.GetFiles(dir).Length < 2
            IO.File.WriteAllText(IO.Path.Combine(dir, "Customer x" & IO.Directory.GetFiles(dir).Length & ".Sales"), "x")
        End While
        Ui.Run(Sub() CType(Item(pos, "POSStartButton"), DevComponents.DotNetBar.BaseItem).RaiseClick())
        Dim files = IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)).ToList()
        ' After the start button is raised, the first recent-sales entry must name a file in
        ' today's folder.
        Assert.Contains(Item(pos, "ButtonItem01").Text, files)
    End Sub

    <Fact>
    Public Sub SearchesAnItemByName()
        Dim name = "Srch" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim code = NewItem(20, 10, name)
        Dim pos = Programs.StartCyvoBex()
        Ui.OnForm("CheckItemInfo", Sub(f)
                                        Dim grid = Ui.Find(Of DataGridView)(f, "QuickInfDataGridView")
                                        ' The first row of the search results is chosen and the
                                        ' dialog closed with OK, which loads that item into the
                                        ' sale fields.
                                        grid.CurrentCell = grid.Rows(0).Cells(0)
                                        f.DialogResult = DialogResult.OK
                                    End Sub)
        Ui.Run(Sub()
                   Item(pos, "SearchTextBoxItem").Text = name
                   CType(Item(pos, "SearchButtonItem"), DevComponents.DotNetBar.ButtonItem).RaiseClick()
               End Sub)
        Ui.AssertAllAnswered()
        Assert.Equal(code, Ui.Run(Function() Ctl(Of ComboBox)(pos, "ItemName1ComboBox").SelectedValue))
        ' The price shows as "20", the value passed to NewItem, unformatted.
        Assert.Equal("20", Ctl(Of TextBox)(pos, "Price1TextBox").Text)
    End Sub
End Class
