Imports DevComponents.DotNetBar
Imports Xunit

''' <summary>CyvoBex's sales views, reports, exports and the administrator's resets, from its start.</summary>
Public Class PosViewTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so Ui.Reset runs before each test
    ''' in this file.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    ' ---- helpers ----

    ''' <summary>Writes one sale by admin: an item with price and stock, its DailySales row and the CustPurchases row.</summary>
    Private Shared Function Sale(customer As String, sold As Date, total As Double, cost As Double, items As Integer, Optional debit As Double = 0, Optional credit As Double = 0) As String
        ' The code is "PV" plus ten hex digits of a new GUID. It is unique per call, so rows left
        ' by earlier runs never share a sale or item code with this one.
        Dim code = "PV" & Guid.NewGuid().ToString("N").Substring(0, 10)
        ' Each sold item gets retail price 50 and stock 100. ResetsAnItemsPrice expects the shown
        ' old price "50" and ResetsAnItemsStockQuantity expects the shown stock "100".
        Programs.NewItem(code, "Item " & code, "PVC", 50, 30, 45, 100)
        ' Price is the unit price, total / items, so 120 over 3 items gives 40. Cost takes the
        ' cost argument as given, and TotalCost is the whole sale, so profit views compare
        ' TotalCost with Cost.
        Programs.Sql("INSERT INTO DailySales (DayOfYear, SaleCode, ItemCode, Cost, Price, NumberSold, TotalCost, StaffName, `Date`) VALUES (@0, @1, @2, @3, @4, @5, @6, 'admin', @7)",
                     sold.DayOfYear, code, code, cost, total / items, items, total, sold)
        ' @4 fills both TotalCost and TotalPaid. @5 is the credit and @6 the debit, in that order,
        ' which is the reverse of the optional arguments' order.
        Programs.Sql("INSERT INTO CustPurchases (CustomerName, NoOfItemSold, SaleCode, SaleType, DateSold, TotalCost, TotalPaid, Credit, Debit) VALUES (@0, @1, @2, 'Retail', @3, @4, @4, @5, @6)",
                     customer, items, code, sold, total, credit, debit)
        Return code
    End Function

    ''' <summary>
    ''' Raises the Click of a named ribbon tab or button item of the form, the way a user's click
    ''' would reach its handler.
    ''' </summary>
    Private Shared Sub Use(pos As Form, item As String)
        Ui.Run(Sub() CType(Ui.GetField(pos, item), BaseItem).RaiseClick())
    End Sub

    ''' <summary>
    ''' Reads one named column of every grid row as strings, in the grid's row order. Callers use
    ''' the list for membership, counts and row indexes.
    ''' </summary>
    Private Shared Function Column(pos As Form, grid As String, name As String) As List(Of String)
        Return Ui.Run(Function()
                          Dim g = CType(Ui.GetField(pos, grid), DataGridView)
                          Return g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).Value)).ToList()
                      End Function)
    End Function

    Private Shared Function Label(pos As Form, name As String) As String
        Return Ui.Run(Function() CType(Ui.GetField(pos, name), Control).Text)
    End Function

    ''' <summary>Answers the DateTimePicker with a range of days.</summary>
    Private Shared Sub PickDates(from As Date, till As Date)
        ' Both calendars are reached late-bound through Object. ButtonX1 is clicked only after
        ' both dates are set.
        Ui.OnForm("DateTimePicker", Sub(f)
                                        CType(Ui.GetField(f, "MonthCalendarAdv1"), Object).SelectedDate = from
                                        CType(Ui.GetField(f, "MonthCalendarAdv2"), Object).SelectedDate = till
                                        Ui.Click(f, "ButtonX1")
                                    End Sub)
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub CustomerSalesShowTodaysYesterdaysAndAnotherDaysPurchases()
        ' The six-character tag keeps this run's customer names apart from rows that other runs
        ' left in the same tables.
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 6)
        Sale("Today " & tag, Now, 120, 80, 3)
        ' Yesterday at 10:00 is inside yesterday's view whatever time the test runs.
        Sale("Yesterday " & tag, Today.AddDays(-1).AddHours(10), 70, 40, 2)
        Dim day As New Date(2003, 2, 11)
        ' Clearing purchases from the fixed day through two days later leaves only the two sales
        ' below in the picked range. The counts and sums asserted later depend on this.
        Programs.Sql("DELETE FROM CustPurchases WHERE DateSold BETWEEN @0 AND @1", day, day.AddDays(2))
        ' Big is 900 over 2 items with debit 15. Many is 300 over 7 items with credit 25. So Big
        ' is the highest cost, Many the highest quantity, and the debit and credit sums are 15 and
        ' 25.
        Sale("Big " & tag, day.AddHours(9), 900, 500, 2, 15, 0)
        Sale("Many " & tag, day.AddHours(11), 300, 100, 7, 0, 25)
        Dim pos = Programs.StartCyvoBex()
        Use(pos, "CSalesRibbonTabItem")
        Assert.True(Ui.Run(Function() CType(Ui.GetField(pos, "SummaryPanelEx"), Control).Visible))

        Use(pos, "TVASButtonItem")
        Assert.Contains("Today " & tag, Column(pos, "CSalesSummaryDataGridView", "CustomerName"))
        Use(pos, "YViewAllButtonItem")
        Assert.Contains("Yesterday " & tag, Column(pos, "CSalesSummaryDataGridView", "CustomerName"))
        ' Yesterday's view replaces the grid's rows rather than adding to them, so today's
        ' purchase must be gone.
        Assert.DoesNotContain("Today " & tag, Column(pos, "CSalesSummaryDataGridView", "CustomerName"))

        ' Another day, by one staff member: the DateTimePicker, then the staff name.
        PickDates(day, day.AddDays(1))
        ' After the dates are picked, a staff user name is asked for. "admin" is the staff name on
        ' every DailySales row that Sale writes.
        Ui.Answer("Staff User Name", "OK", "admin")
        Use(pos, "OVSSButtonItem")
        Ui.AssertAllAnswered()
        ' Only the set of names is checked: sorting removes any dependence on the grid's row
        ' order.
        Assert.Equal({"Big " & tag, "Many " & tag}, Column(pos, "CSalesSummaryDataGridView", "CustomerName").OrderBy(Function(n) n))
        Assert.StartsWith("Big " & tag & " Purchased Highest Cost", Label(pos, "HPCLabelX"))
        Assert.Contains("900", Label(pos, "HPCLabelX"))
        Assert.StartsWith("Many " & tag & " Purchased Highest Quantity", Label(pos, "HNLabelX"))
        Assert.Contains("7 Items", Label(pos, "HNLabelX"))
        Assert.Equal("2 Customers in Total", Label(pos, "TNCLabelX"))
        Assert.Equal("NGN 15", Label(pos, "DSumLabelX"))
        Assert.Equal("NGN 25", Label(pos, "CSumLabelX"))
    End Sub

    ''' <summary>
    ''' One double-click on a purchase shows that sale's items in the same grid, and a double-click
    ''' on its first row returns to the purchases.
    ''' </summary>
    <Fact>
    Public Sub DoubleClickingAPurchaseShowsItsItemsAndBack()
        Dim code = Sale("Cust " & Guid.NewGuid().ToString("N").Substring(0, 6), Now, 150, 90, 3)
        Dim pos = Programs.StartCyvoBex()
        Use(pos, "CSalesRibbonTabItem")
        Use(pos, "TVASButtonItem")
        ' Two load confirmations are queued, one for each of the two double-clicks below.
        ' AssertAllAnswered after the second double-click requires that both were asked.
        Ui.Answer("Do you want to Load this Sales", "Yes")
        Ui.Answer("Do you want to Load this Sales", "Yes")
        Dim grid = CType(Ui.GetField(pos, "CSalesSummaryDataGridView"), DataGridView)
        ' The purchase's row is found by its unique sale code, so other rows in today's view do
        ' not matter.
        Dim row = Column(pos, "CSalesSummaryDataGridView", "SaleCode").IndexOf(code)
        Ui.DoubleClickCell(grid, row, 0)
        ' The sale has one item with 3 sold, so the item view must hold exactly that one row.
        Assert.Equal({"Item " & code}, Column(pos, "CSalesSummaryDataGridView", "ItemName"))
        Assert.Equal({"3"}, Column(pos, "CSalesSummaryDataGridView", "NumberSold"))
        Ui.DoubleClickCell(grid, 0, 0)
        Ui.AssertAllAnswered()
        Assert.Contains(code, Column(pos, "CSalesSummaryDataGridView", "SaleCode"))
    End Sub

    <Fact>
    Public Sub SummaryGridContextMenuViewsPurchasesByDateAndTheirItems()
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim code = Sale("Today " & tag, Now, 40, 20, 1)
        Sale("Yesterday " & tag, Today.AddDays(-1).AddHours(10), 70, 40, 2)
        Sale("Old " & tag, New Date(2004, 5, 6, 10, 0, 0), 70, 40, 2)
        Dim pos = Programs.StartCyvoBex()
        Use(pos, "CSalesRibbonTabItem")
        Dim grid = CType(Ui.GetField(pos, "CSalesSummaryDataGridView"), DataGridView)
        Dim menu = Ui.Run(Function() grid.ContextMenuStrip)
        Assert.Same(Ui.GetField(pos, "ContextMenuStrip1"), menu)
        ' Searches the first menu item's drop-down entries before the top-level items and clicks
        ' the first entry whose text matches exactly. A drop-down entry therefore wins over a
        ' top-level item with the same text.
        Dim choose = Sub(text As String) Ui.Run(Sub() CType(menu.Items(0), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)().Concat(menu.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text = text).PerformClick())
        Dim names = Function() Column(pos, "CSalesSummaryDataGridView", "CustomerName")
        choose("Today")
        Assert.Contains("Today " & tag, names())
        Assert.DoesNotContain("Yesterday " & tag, names())
        choose("Yesterday")
        Assert.Contains("Yesterday " & tag, names())
        ' The typed date uses the current culture's short date form, the same form in which the
        ' point of sale is expected to read it back.
        Ui.Answer("Please Enter the Date", "OK", New Date(2004, 5, 6).ToShortDateString())
        choose("Select Date")
        Assert.Contains("Old " & tag, names())
        ' Both prompts of the range start with the same text. The first answer is the beginning of
        ' the old sale's month and the second is tomorrow, so the range covers both the old sale
        ' and today's.
        Ui.Answer("Please Enter the Begining Date", "OK", New Date(2004, 5, 1).ToShortDateString())
        Ui.Answer("Please Enter the Begining Date", "OK", Today.AddDays(1).ToShortDateString())
        choose("Select Date Range")
        Assert.Contains("Old " & tag, names())
        Assert.Contains("Today " & tag, names())
        Ui.AssertAllAnswered()

        Dim row = Column(pos, "CSalesSummaryDataGridView", "SaleCode").IndexOf(code)
        ' View Items Sold acts on the current cell's row, so the cell is moved to this sale's row
        ' first.
        Ui.Run(Sub() grid.CurrentCell = grid.Rows(row).Cells(0))
        choose("View Items Sold")
        Assert.Equal({"Item " & code}, Column(pos, "CSalesSummaryDataGridView", "ItemName"))
    End Sub

    <Fact>
    Public Sub ItemsSoldShowTodaysYesterdaysAndAnotherDaysSales()
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim today = Sale("T " & tag, Now, 60, 30, 2)
        Dim yesterday = Sale("Y " & tag, Date.Today.AddDays(-1).AddHours(9), 80, 50, 4)
        Dim day As New Date(2005, 7, 8)
        ' Only DailySales is cleared for the picked days, since the items-sold view reads
        ' DailySales rather than CustPurchases.
        Programs.Sql("DELETE FROM DailySales WHERE `Date` BETWEEN @0 AND @1", day, day.AddDays(2))
        ' A is 300 with cost 200, and B is 100 with cost 40. Total sales are 300 + 100 = 400 and
        ' profit is 400 - 240 = 160.
        Dim big = Sale("A " & tag, day.AddHours(9), 300, 200, 3)
        Sale("B " & tag, day.AddHours(12), 100, 40, 1)
        Dim pos = Programs.StartCyvoBex()
        Use(pos, "SoldRibbonTabItem")
        Assert.True(Ui.Run(Function() CType(Ui.GetField(pos, "ItemsSoldPanelEx"), Control).Visible))
        Use(pos, "TVAButtonItem")
        Assert.Contains("Item " & today, Column(pos, "SoldDataGridViewX", "ItemName"))
        Use(pos, "YVSButtonItem")
        ' None of the rows in yesterday's view may carry today's item.
        Assert.Equal(New String() {}, Column(pos, "SoldDataGridViewX", "ItemName").Where(Function(n) n = "Item " & today))
        Assert.Contains("Item " & yesterday, Column(pos, "SoldDataGridViewX", "ItemName"))

        PickDates(day, day.AddDays(1))
        Use(pos, "OVAButtonItem")
        Ui.AssertAllAnswered()
        ' Exactly two rows: the two sales of the cleared days.
        Assert.Equal(2, Column(pos, "SoldDataGridViewX", "ItemName").Count)
        Assert.Equal(FormatCurrency(400), Label(pos, "TotalSalesLabelX"))
        Assert.Equal(FormatCurrency(160), Label(pos, "TotalProfitLabelX"))
        Assert.Equal("Item " & big & vbCrLf & FormatCurrency(300), Label(pos, "HighestPurLabelX"))
        ' "2 Items" counts the rows, not the quantities, which add up to 3 + 1 = 4.
        Assert.Equal("2 Items", Label(pos, "TotalPurCountLabelX"))
        ' The VAT rate comes from the saved setting, so the expected net amount follows whatever
        ' rate is configured.
        Dim vat = CDbl(Ui.Setting("CyvoBex", "VAT"))
        ' Net is 400 minus 400 times VAT. The percentage is profit over sales, 160 / 400 × 100 =
        ' 40.
        Assert.Equal(FormatCurrency(400 - 400 * vat) & vbCrLf & FormatNumber(40) & "%", Label(pos, "NetProfitLabelX"))
    End Sub

    <Fact>
    Public Sub ExportsCustomerPurchasesAndItemsSoldToExcel()
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim code = Sale("Export " & tag, Now, 90, 60, 3)
        Dim pos = Programs.StartCyvoBex()
        ' Each tuple holds the tab, its view-all button, its export button, the column to check
        ' and a value that must appear in the file.
        For Each job In {("CSalesRibbonTabItem", "TVASButtonItem", "YExportButtonX", "CustomerName", "Export " & tag),
                         ("SoldRibbonTabItem", "TVAButtonItem", "ExportButtonX", "ItemName", "Item " & code)}
            ' The export button's name is part of the file name, so the two exports never
            ' overwrite each other.
            Dim name = "pv-" & job.Item3 & tag
            ' The file is expected in the documents folder that PrepareSettings configured, with
            ' the name that was typed and an .xls extension.
            Dim file = IO.Path.Combine(Programs.Documents, name & ".xls")
            Use(pos, job.Item1)
            Use(pos, job.Item2)
            Ui.Answer("Please Type In what to save the File", "OK", name)
            Ui.Answer("")   ' "You can find the file at this path", or the error of opening it where no program opens .xls files
            Ui.Click(pos, job.Item3)
            Ui.AssertAllAnswered()
            Dim lines = IO.File.ReadAllLines(file)
            ' The grid to compare with is chosen by which export button was used.
            Dim grid = CType(Ui.GetField(pos, If(job.Item3 = "ExportButtonX", "SoldDataGridViewX", "CSalesSummaryDataGridView")), DataGridView)
            ' The first line of the file is the grid's column headers joined by tabs.
            Assert.Equal(Ui.Run(Function() String.Join(vbTab, grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))), lines(0))
            ' One line per grid row plus the header line.
            Assert.Equal(Ui.Run(Function() grid.RowCount) + 1, lines.Length)
            Assert.Contains(lines, Function(l) l.Contains(job.Item5))
        Next
    End Sub

    <Fact>
    Public Sub PrintsTheCustomerPurchasesAndItemsSoldReports()
        Dim code = Sale("Print " & Guid.NewGuid().ToString("N").Substring(0, 6), Now, 90, 60, 3)
        Dim pos = Programs.StartCyvoBex()
        For Each job In {("CSalesRibbonTabItem", "TVASButtonItem", "SumryPrintButtonX", "SaleCode"), ("SoldRibbonTabItem", "TVAButtonItem", "PrintButtonX", "ItemName")}
            ' The PDFs present before printing are listed, so AssertPrinted reads only a file
            ' written by this print.
            Dim before = Programs.Pdfs()
            Use(pos, job.Item1)
            Use(pos, job.Item2)
            Ui.Answer("Please Enter the Full name of the Report", "OK", "Report " & job.Item3)
            ' The print dialog is confirmed with OK, so the report goes to the configured printer.
            Ui.OnForm("DialogForm", Sub(f) f.DialogResult = DialogResult.OK)
            Ui.Click(pos, job.Item3)
            Ui.AssertAllAnswered()
            ' The report must show its typed name, the column header, the sale's code and the
            ' printed-by footer.
            Programs.AssertPrinted(before, "Report " & job.Item3, job.Item4, code, "This Report was Printed By Administrator System on")
        Next
    End Sub

    <Fact>
    Public Sub ResetsAnItemsPrice()
        Dim code = Sale("Price " & Guid.NewGuid().ToString("N").Substring(0, 6), Now, 50, 30, 1)
        Dim pos = Programs.StartCyvoBex()
        Dim rows = 0
        Ui.OnForm("ResetPrice", Sub(f)
                                    ' Clearing the selection first makes setting the value a real
                                    ' change, so the form loads this item's prices.
                                    CType(Ui.GetField(f, "ItemNameComboBox"), ComboBox).SelectedIndex = -1
                                    CType(Ui.GetField(f, "ItemNameComboBox"), ComboBox).SelectedValue = code
                                    Assert.Equal("50", CType(Ui.GetField(f, "oldRPriceTextBoxX"), Control).Text)
                                    CType(Ui.GetField(f, "NewrtlPriceTextBoxX"), Control).Text = "65"
                                    CType(Ui.GetField(f, "NewWsPriceTextBoxX"), Control).Text = "60"
                                    Ui.Click(f, "ResetButtonX")
                                    ' The grid's row count is read before the form closes, because
                                    ' the form's controls are no longer inspected afterwards.
                                    rows = CType(Ui.GetField(f, "ViewResetDataGridViewX"), DataGridView).Rows.Count
                                    f.Close()
                                End Sub)
        ' The price box's OnDoubleClick is called directly; this double-click is what opens
        ' ResetPrice.
        Ui.CallPrivate(Ui.GetField(pos, "Price1TextBox"), "OnDoubleClick", EventArgs.Empty)
        Ui.AssertAllAnswered()
        Assert.Equal(1, rows)
        Assert.Equal(65.0, CDbl(Programs.Scalar("SELECT RetailPrice FROM Prices WHERE ItemCode = @0", code)))
        Assert.Equal(60.0, CDbl(Programs.Scalar("SELECT WholesalePrice FROM Prices WHERE ItemCode = @0", code)))
        ' The event name must name the item code and the change from 50 to 65. LIKE's % skips the
        ' text between them.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE @0", "Reset ItemPrice of ItemCode" & code & " %--50 to 65")))
    End Sub

    <Fact>
    Public Sub ResetsAnItemsStockQuantity()
        Dim code = Sale("Stock " & Guid.NewGuid().ToString("N").Substring(0, 6), Now, 50, 30, 1)
        Dim pos = Programs.StartCyvoBex()
        Dim shown = ""
        Ui.OnForm("ResetStockQuantity", Sub(f)
                                            CType(Ui.GetField(f, "ItemNameComboBox"), ComboBox).SelectedIndex = -1
                                            CType(Ui.GetField(f, "ItemNameComboBox"), ComboBox).SelectedValue = code
                                            ' The current stock shown is kept and compared after
                                            ' the form closes; it must be the 100 that NewItem
                                            ' stored.
                                            shown = CType(Ui.GetField(f, "CurrentStockTextBoxX"), Control).Text
                                            CType(Ui.GetField(f, "ResetTextBoxX"), Control).Text = "42"
                                            Ui.Click(f, "ResetButtonX")
                                            Assert.Equal(1, CType(Ui.GetField(f, "ViewResetDataGridViewX"), DataGridView).Rows.Count)
                                            f.Close()
                                        End Sub)
        Use(pos, "ResetStockButtonItem")
        Ui.AssertAllAnswered()
        Assert.Equal("100", shown)
        Assert.Equal(42.0, CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", code)))
        Assert.Equal("By Reset", Programs.Scalar("SELECT HowUpdated FROM CurrentStock WHERE ItemCode = @0", code))
        ' The item code is unique, so exactly one event may mention it.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE @0", "%ItemCode" & code & " %")))
    End Sub

    <Fact>
    Public Sub ResetsThePosIndexToOneOrToANumberTyped()
        ' NxtPOSNo is saved first and restored in Finally, so other tests see the original value
        ' even when an assertion fails.
        Dim before = Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'")
        Try
            Dim pos = Programs.StartCyvoBex()
            Ui.Answer("Reset The Customer Indexer to 1", "Yes")
            Use(pos, "ResetButtonItem")
            Assert.Equal("1", Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'"))
            ' Answering No to the same question, raised from the other button, leads to the prompt
            ' for a typed index.
            Ui.Answer("Reset The Customer Indexer to 1", "No")
            Ui.Answer("Please Enter the Index to Set To", "OK", "37")
            Use(pos, "ResetIndexButtonItem")
            Ui.AssertAllAnswered()
            Assert.Equal("37", Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = 'NxtPOSNo'"))
        Finally
            Programs.Sql("UPDATE Variables SET ConstantValue = @0 WHERE ConstantName = 'NxtPOSNo'", before)
        End Try
    End Sub

    <Fact>
    Public Sub OptionsAndSettingsOpenTheSettingsAndCloseEndsThePointOfSale()
        Dim pos = Programs.StartCyvoBex()
        ' Both items open ApplicationSettings, so one Cancel answer is queued for each.
        Ui.OnForm("ApplicationSettings", Sub(f) f.DialogResult = DialogResult.Cancel)
        Use(pos, "SettingsButtonItem")
        Ui.OnForm("ApplicationSettings", Sub(f) f.DialogResult = DialogResult.Cancel)
        Use(pos, "ButtonItem12")
        Ui.AssertAllAnswered()
        Use(pos, "CloseButtonItem")
        ' Closing may either dispose or only hide the form, so either state passes.
        Assert.True(Ui.Run(Function() pos.IsDisposed OrElse Not pos.Visible))
    End Sub

    <Fact>
    Public Sub AUserWithoutThePrivilegeIsRefused()
        Dim user = "pv" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' A user with PrivilegeInt 2 and only P001 in the privilege string; every job below must
        ' refuse this user.
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, PrivilegeInt, PrivilegeString) VALUES (@0, 'Low', 'Cashier', 'pw', 2, ',P001')", user)
        Dim pos = Programs.StartCyvoBex(user, "pw")
        Dim items = {"CSalesRibbonTabItem", "SoldRibbonTabItem", "SettingsButtonItem", "ButtonItem12", "ResetButtonItem", "ResetIndexButtonItem"}
        For Each item In items
            Ui.Answer("Sorry You Do not have Sufficient Priviledge")
            Use(pos, item)
        Next
        Ui.Answer("Sorry You Do not have Sufficient Priviledge")
        Ui.CallPrivate(Ui.GetField(pos, "Price1TextBox"), "OnDoubleClick", EventArgs.Empty)
        Ui.AssertAllAnswered()
        ' Seven refusal message boxes are expected: one for each of the six items plus one for the
        ' price double-click.
        Assert.Equal(items.Length + 1, Ui.Seen.Where(Function(p) p.Kind = "MessageBox").Count())
    End Sub
End Class
