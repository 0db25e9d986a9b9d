Imports System.Reflection
Imports Xunit

''' <summary>TalnoDor's Views form from the main window: inventory, customers, inflow and outflow, grid functions, reports, advanced, users.</summary>
Public Class ViewsTests
    ' One category with two items for the whole run: an item in stock and one out of stock, with an inflow,
    ' an outflow and a sale to a known customer today (Views keeps only 23 categories, so the tests add one).
    Private Shared ReadOnly Tag As String = Guid.NewGuid().ToString("N").Substring(0, 6)
    ''' <summary>
    ''' Tag is six hex characters cut from a new GUID, so each run gets its own names; every name
    ''' below embeds it, which lets the tests pick out this run's rows among whatever the database
    ''' already holds.
    ''' </summary>
    Private Shared ReadOnly Cat As String = "0V" & Tag, InStock As String = "VwIn" & Tag, OutStock As String = "VwOut" & Tag
    Private Shared ReadOnly Customer As String = "Vw Client " & Tag
    ''' <summary>
    ''' xUnit builds a new ViewsTests for every Fact, but the Lazy is Shared, so AddRows runs once
    ''' per run; the default Lazy mode also caches an exception from AddRows and rethrows it on
    ''' every later Value access.
    ''' </summary>
    Private Shared ReadOnly Rows As New Lazy(Of Boolean)(AddressOf AddRows)

    ''' <summary>
    ''' Runs before each Fact: clears the UI harness with Ui.Reset, then makes sure the seed rows
    ''' exist before the test opens any form.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
        Assert.True(Rows.Value)
    End Sub

    ''' <summary>
    ''' The rows here fix the expected values the tests check: stock 50 and 0, inflow 12, outflow 3,
    ''' and a sale, an event and a purchase stamped now.
    ''' </summary>
    Private Shared Function AddRows() As Boolean
        Dim now = Date.Now
        Programs.Sql("INSERT INTO Categories (CategoryCode, CategoryName, UpdatedBy, UpDated) VALUES (@0, @1, 'admin', @2)", Cat, "VwCat" & Tag, now)
        ' Each tuple is (item code, starting stock, UpDated stamp); the stamps 1/10/2020 and
        ' 3/10/2020 let the date filters split the two items, since 2/1/2020 falls between them.
        For Each it In {(InStock, 50, #1/10/2020#), (OutStock, 0, #3/10/2020#)}
            ' The code is passed as the item name too, which is why the ItemName column ends up
            ' holding these code strings.
            Programs.NewItem(it.Item1, it.Item1, Cat, 100, 80, 90, it.Item2)
            ' StockLimit is set to 5 for both items; the UpDated stamp from the tuple replaces the
            ' one NewItem wrote.
            Programs.Sql("UPDATE CurrentStock SET StockLimit = 5, UpDated = @1 WHERE ItemCode = @0", it.Item1, it.Item3)
        Next
        ' Inflow of 12 dated now; the inflow views, the stock reports and the activity history all
        ' expect this 12.
        Programs.Sql("INSERT INTO Incoming (ItemCode, QuantityBought, BoughtBy, DateBought, UpdatedBy, UpDated) VALUES (@0, 12, 'admin', @1, 'admin', @1)", InStock, now)
        ' Outflow of 3 dated now; it shows up as NumberPostedOut 3 and TotalOut 3.
        Programs.Sql("INSERT INTO Outgoing (ItemCode, OutMode, Quantity, DateOut, UpdatedBy, UpDated) VALUES (@0, 'Damaged', 3, @1, 'admin', @1)", InStock, now)
        ' Sale code "VwS" & Tag dated now: the report loop expects it in the reports flagged True
        ' and not in those flagged False.
        Programs.Sql("INSERT INTO DailySales (DayOfYear, SaleCode, ItemCode, Cost, Price, NumberSold, TotalCost, StaffName, `Date`) VALUES (1, @0, @1, 80, 100, 2, 200, 'admin', @2)", "VwS" & Tag, InStock, now)
        ' Two events for one user, one now and one in 2020, so a span from yesterday to tomorrow
        ' keeps only the first.
        Programs.Sql("INSERT INTO Events (EventName, Username, `DateTime`) VALUES (@0, @1, @2), (@3, @1, '2020-01-10')", "Vw today " & Tag, "vw" & Tag, now, "Vw old " & Tag)
        Programs.Sql("INSERT INTO Customers (CustomerName, UpdatedBy, UpDated) VALUES (@0, 'admin', @1)", Customer, now)
        ' Ties the customer to the same sale code, which the customer purchases view must list.
        Programs.Sql("INSERT INTO CustPurchases (CustomerName, NoOfItemSold, SaleCode, SaleType, DateSold) VALUES (@0, 2, @1, 'Retail', @2)", Customer, "VwS" & Tag, now)
        ' Returns True only so the constructor has a value to assert; any SQL failure surfaces as
        ' an exception instead.
        Return True
    End Function

    ' ---- helpers ----

    ''' <summary>
    ''' Drops the program's default instance of a dialog that one test shows again: under Mono it keeps its
    ''' last result, and a fresh one is answered at once.
    ''' </summary>
    Private Shared Sub Fresh(Of T As Form)()
        ' Disposing the default instance on the UI thread means the next access to it builds a new
        ' form.
        Dim f = Ui.MyForm(Of T)()
        Ui.Run(Sub() f.Dispose())
    End Sub

    ''' <summary>
    ''' Logs in and clicks the main window's Views button, found by its caption among the children
    ''' of the main window's first control, so a changed caption breaks every test that opens Views.
    ''' </summary>
    Private Shared Function OpenViews(Optional user As String = "admin", Optional password As String = "admin") As TalnoDor.Views
        Dim main = Programs.StartTalnoDor(user, password)
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = "Views").PerformClick())
        Return Ui.MyForm(Of TalnoDor.Views)()
    End Function

    ''' <summary>
    ''' Reads a non-public field of the form through Ui.GetField; the cast throws if the field is
    ''' not of type T.
    ''' </summary>
    Private Shared Function Field(Of T)(views As Form, name As String) As T
        Return DirectCast(Ui.GetField(views, name), T)
    End Function

    ''' <summary>
    ''' Wraps any failure in an exception whose message is the field name, so a failing test names
    ''' the ribbon item it was clicking.
    ''' </summary>
    Private Shared Sub Use(views As Form, name As String)
        Try
            Ui.Run(Sub() Field(Of DevComponents.DotNetBar.BaseItem)(views, name).RaiseClick())
        Catch ex As Exception
            Throw New Exception(name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects by item text; a text not in the list gives index -1.
    ''' </summary>
    Private Shared Sub Choose(views As Form, combo As String, text As String)
        Ui.Run(Sub()
                   Dim c = Field(Of DevComponents.DotNetBar.ComboBoxItem)(views, combo)
                   c.SelectedIndex = c.Items.IndexOf(text)
               End Sub)
    End Sub

    ''' <summary>The texts of a grid column, "" for empty cells.</summary>
    Private Shared Function Cells(grid As DataGridView, header As String) As List(Of String)
        ' Runs on the UI thread; First throws if no column has that header, the new-row
        ' placeholder is skipped, and Nothing becomes "".
        Return Ui.Run(Function()
                          Dim c = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(x) x.HeaderText = header)
                          Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
                              Select(Function(r) If(r.Cells(c.Index).Value, "").ToString()).ToList()
                      End Function)
    End Function

    Private Shared Function Grid(views As TalnoDor.Views, Optional header As String = "ItemName") As List(Of String)
        Return Cells(views.ViewAllDataGridView, header)
    End Function

    ''' <summary>
    ''' Report tables are read through the viewer's Grid with the same Cells helper as the main
    ''' grid.
    ''' </summary>
    Private Shared Function Report(views As Form, header As String) As List(Of String)
        Return Cells(Field(Of Microsoft.Reporting.WinForms.ReportViewer)(views, "ViewsReportViewer").Grid, header)
    End Function

    ''' <summary>Answers the DateTimePicker (CyvoBex's form) with a span.</summary>
    Private Shared Sub Span(from As Date, [to] As Date)
        ' Drops the old instance first, so the handler registered next meets a new form rather
        ' than one holding its last result.
        Fresh(Of TalnoDor.DateTimePicker)()
        ' The handler runs when the picker appears during the next Use, so Span must be called
        ' before the click that opens the picker.
        Ui.OnForm("DateTimePicker", Sub(f)
                                        Ui.GetField(f, "MonthCalendarAdv1").SelectedDate = from
                                        Ui.GetField(f, "MonthCalendarAdv2").SelectedDate = [to]
                                        Ui.Click(f, "ButtonX1")
                                    End Sub)
    End Sub

    ''' <summary>Answers the MonthPicker with a day, a month (day 0) or a year (month 0), and its "Are You Sure" prompt.</summary>
    Private Shared Sub Pick(day As Date, Optional what As String = "day")
        Fresh(Of TalnoDor.MonthPicker)()
        Ui.OnForm("MonthPicker", Sub(f)
                                     ' "day" sets the calendar; "month" sets the zero-based month
                                     ' index, e.g. March → 2; the year combo is set in every mode,
                                     ' so "year" sets only the year.
                                     If what = "day" Then Ui.GetField(f, "MonthCalendarAdv1").SelectedDate = day
                                     If what = "month" Then Ui.Find(Of ComboBox)(f, "ComboBoxMonth").SelectedIndex = day.Month - 1
                                     Ui.Find(Of ComboBox)(f, "ComboBoxYear").SelectedItem = CStr(day.Year)
                                     Ui.Click(f, "SelectedButton")
                                 End Sub)
        ' The confirmation prompt that follows the picker is answered with Yes.
        Ui.Answer("Are You Sure", "Yes")
    End Sub

    ''' <summary>Like Ui.AssertAllAnswered, but lets pass the PleaseWait form that Views shows on its own thread while a grid fills.</summary>
    Private Shared Sub AssertAnswered()
        ' Ui keeps its queued answers in a private Shared list named Pending, read here by
        ' reflection; entries still in it were never used by any dialog.
        Dim pending = CType(GetType(Ui).GetField("Pending", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IList)
        ' Forms seen but not expected count as wrong, except PleaseWait.
        Dim wrong = Ui.Seen.Where(Function(p) Not p.Expected AndAlso p.FormType <> "TalnoDor.PleaseWait").ToList()
        Assert.True(wrong.Count = 0 AndAlso pending.Count = 0, String.Join(Environment.NewLine, Ui.Seen) & " / never used: " & pending.Count)
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub ShopInventoryViewsItemsStockAndOutOfStock()
        ' Each Use on a ribbon item opens or fills a view in ViewAllDataGridView, and every
        ' assertion reads that one grid.
        Dim v = OpenViews()
        Use(v, "RibbonTabItem1")
        Use(v, "VAItemsButtonItem")
        Assert.Contains(InStock, Grid(v))
        Assert.Contains(OutStock, Grid(v))
        Choose(v, "ChooseCategryComboBoxItem", "VwCat" & Tag)
        ' The sort puts "VwIn"+Tag (10 characters) before "VwOut"+Tag (11), whatever order the
        ' grid shows them in.
        Assert.Equal({InStock, OutStock}, Grid(v).OrderBy(Function(x) x.Length))
        Use(v, "AllCurentStockButtonItem")
        Assert.Contains(InStock, Grid(v))
        Choose(v, "ChooseCategryComboBoxItem2", "VwCat" & Tag)
        ' This compares in grid order, so the in-stock item must come first.
        Assert.Equal({"50", "0"}, Grid(v, "StockQty"))
        Use(v, "OOSButtonItem")
        Assert.Contains(OutStock, Grid(v))
        Assert.DoesNotContain(InStock, Grid(v))
        Choose(v, "OOSComboBoxItem", "VwCat" & Tag)
        Assert.Equal({OutStock}, Grid(v))
        ' PleaseWait is open on its own thread while a grid fills; the loop polls up to 40 times,
        ' 100 ms apart, about 4 seconds, before asserting that none remain.
        Dim waits = Function() Ui.Run(Function() Application.OpenForms.OfType(Of TalnoDor.PleaseWait)().Count())
        For i = 1 To 40
            If waits() = 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(0, waits())
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub CustomersViewsAllCustomersAndTheirPurchases()
        Dim v = OpenViews()
        Use(v, "CustomersRibbonTabItem")
        Use(v, "AllCustomersButtonX")
        Assert.Contains(Customer, Grid(v, "CustomerName"))
        ' The purchases view must list the sale code that AddRows tied to this run's customer.
        Use(v, "VCSalesButtonItem")
        Assert.Contains("VwS" & Tag, Grid(v, "SaleCode"))
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub InflowAndOutflowViews()
        Dim v = OpenViews()
        Use(v, "InOutFlowRibbonTabItem3")
        ' Each tuple is (name prefix, quantity column, expected value); the prefix builds the
        ' button and combo names, e.g. "InflowCatComboBoxItem" or "TSOutflowButtonItem".
        For Each kind In {("In", "QuantityBought", "12"), ("Out", "NumberPostedOut", "3")}
            ' The by-date button opens the MonthPicker, so its answer is queued before the click.
            Pick(Today)
            Use(v, If(kind.Item1 = "In", "InByDateButtonItem", "OutbyDateButtonItem"))
            Assert.Contains(InStock, Grid(v))
            ' Choosing the category asks for a day again, so a second Pick is queued.
            Pick(Today)
            Choose(v, kind.Item1 & "flowCatComboBoxItem", "VwCat" & Tag)
            Assert.Equal({kind.Item3}, Grid(v, kind.Item2))
            ' A span from yesterday to tomorrow covers the rows stamped now, whatever the time of
            ' day.
            Span(Today.AddDays(-1), Today.AddDays(1))
            Use(v, "TS" & kind.Item1 & "flowButtonItem")
            Assert.Contains(InStock, Grid(v))
            Span(Today.AddDays(-1), Today.AddDays(1))
            ' The per-item button asks for the span and then the item code; both answers are
            ' queued before the click.
            Ui.Answer("ItemCode of the Inventory Item", "OK", InStock)
            Use(v, kind.Item1 & "PerItemButtonItem")
            Assert.Equal({kind.Item3}, Grid(v, kind.Item2))
        Next
        Span(Today.AddDays(-1), Today.AddDays(1))
        Use(v, "AllStockButtonItem")
        Dim names = Grid(v)
        ' Cells keeps the grid's row order, so the row index found by name reads the same row in
        ' the other three columns.
        Dim row = names.IndexOf(InStock)
        Assert.Equal({"50", "12", "3"}, {Grid(v, "CurrentStock")(row), Grid(v, "TotalIn")(row), Grid(v, "TotalOut")(row)})
        AssertAnswered()
    End Sub

    ''' <summary>Shows all items, keeps this run's two by a text filter, then runs one filter on a column.</summary>
    Private Shared Function Filter(v As TalnoDor.Views, header As String, text As String, button As String) As List(Of String)
        Use(v, "VAItemsButtonItem")
        For Each f In {("ItemName", Tag, "TXTButtonItem"), (header, text, button)}
            Choose(v, "ViewSearchComboBox", f.Item1)
            Ui.Run(Sub() Field(Of DevComponents.DotNetBar.TextBoxItem)(v, "ViewSearchTextBox").Text = f.Item2)
            Use(v, f.Item3)
        Next
        Return Grid(v)
    End Function

    <Fact>
    Public Sub GridFiltersByTextNumberAndDateAndDeletesRowsAndColumns()
        Dim v = OpenViews()
        ' Text search with no view loaded yet gets this refusal, answered without typing anything.
        Ui.Answer("Sorry more than one column needed for search!")
        Use(v, "TXTButtonItem")
        Use(v, "VAItemsButtonItem")
        ' Number filter with empty search text gets this prompt.
        Ui.Answer("Input Search String")
        Use(v, "NoEqButtonItem")
        Assert.Equal({InStock, OutStock}, Filter(v, "ItemName", Tag, "TXTButtonItem"))
        Assert.Equal({InStock}, Filter(v, "StockQty", "50", "NoEqButtonItem"))
        ' Greater than 10 keeps the stock 50 item; less than 10 keeps the stock 0 item.
        Assert.Equal({InStock}, Filter(v, "StockQty", "10", "NoGrtrButtonItem"))
        Assert.Equal({OutStock}, Filter(v, "StockQty", "10", "NoLessButtonItem"))
        ' Dates are formatted on the UI thread, so the text uses the same culture the form uses to
        ' read it.
        Dim day = Function(d As Date) Ui.Run(Function() d.ToShortDateString())
        Assert.Equal({InStock}, Filter(v, "UpDated", day(#1/10/2020#), "DTEqButtonItem"))
        Assert.Equal({OutStock}, Filter(v, "UpDated", day(#2/1/2020#), "DTGtrButtonItem"))
        Assert.Equal({InStock}, Filter(v, "UpDated", day(#2/1/2020#), "DTLessButtonItem"))
        ' Restores the two-row grid before deleting.
        Filter(v, "ItemName", Tag, "TXTButtonItem")
        Ui.Run(Sub()
                   ' Row 0 is the in-stock item, so deleting the row leaves only the out-of-stock
                   ' item, and the same current cell names the StockQty column to delete.
                   v.ViewAllDataGridView.CurrentCell = v.ViewAllDataGridView.Rows(0).Cells("StockQty")
                   Field(Of ToolStripMenuItem)(v, "DeleteRowToolStripMenuItem").PerformClick()
                   Field(Of ToolStripMenuItem)(v, "DeleteColumnToolStripMenuItem").PerformClick()
               End Sub)
        Assert.Equal({OutStock}, Grid(v))
        Assert.DoesNotContain("StockQty", Ui.Run(Function() v.ViewAllDataGridView.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToList()))
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub ExportsTheGridToExcelAndPrintsIt()
        Dim v = OpenViews()
        Filter(v, "ItemName", Tag, "TXTButtonItem")
        Dim name = "VwExport" & Tag
        Ui.Answer("Please Type In what to save", "OK", name)
        Ui.Answer("", "OK")    ' where the file is, or that no program opens .xls files on this machine
        Use(v, "ExportButton")
        ' Backslashes in the stored path become forward slashes; the export is then looked for in
        ' that folder and in its parent, and First throws if neither holds it.
        Dim folder = CStr(Ui.Setting("TalnoDor", "DocumentsPath")).Replace("\", "/")
        Dim file = IO.Directory.GetFiles(folder).Concat(IO.Directory.GetFiles(IO.Path.GetDirectoryName(folder))).First(Function(f) f.Contains(name))
        Dim text = IO.File.ReadAllText(file)
        Assert.Contains("ItemName", text)
        Assert.Contains(InStock, text)
        Assert.Contains(OutStock, text)

        ' PDFs before printing are listed so AssertPrinted can find the new one by comparison.
        Dim before = Programs.Pdfs()
        Ui.Answer("Full name of the Report", "OK", "Views " & Tag)
        Ui.Answer("Print", "OK")
        Use(v, "PrintRptButton")
        Programs.AssertPrinted(before, "Views " & Tag, "ItemName", InStock, "This Report was Printed By Administrator System on")
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub ReportsShowTheirRows()
        Dim v = OpenViews()
        Use(v, "ReportsRibbonTabItem")
        Dim sale = "VwS" & Tag
        ' Each tuple is (button, whether the sale stamped now should appear).
        For Each r In {("SaleTDButtonItem", True), ("SaleYDButtonItem", False), ("SalelCDButtonItem", True), ("SaleTMButtonItem", True),
                       ("SaleLMButtonItem", False), ("SaleCMButtonItem", True), ("SaleTYButtonItem", True), ("SaleLYButtonItem", False),
                       ("SaleCYButtonItem", True), ("AllSaleButtonItem", True)}
            ' Buttons starting "SaleC" need a month or year answered; "SalelCDButtonItem" starts
            ' with "Salel" and gets a day from the next line.
            If r.Item1.StartsWith("SaleC") Then Pick(Today, If(r.Item1 = "SaleCMButtonItem", "month", "year"))
            If r.Item1 = "SalelCDButtonItem" Then Pick(Today)
            If r.Item1 = "AllSaleButtonItem" Then Span(Today.AddDays(-1), Today.AddDays(1))
            Use(v, r.Item1)
            ' Comparing the flag with membership makes a False flag assert that the sale is
            ' absent; the button name is the failure message.
            Assert.True(r.Item2 = Report(v, "SaleCode").Contains(sale), r.Item1)
        Next
        For Each r In {"StockTMButtonItem", "StockCMButtonItem", "StockTSButtonItem"}
            If r = "StockCMButtonItem" Then Pick(Today, "month")
            If r = "StockTSButtonItem" Then Span(Today.AddDays(-1), Today.AddDays(1))
            Use(v, r)
            ' The row is found by item name, and its TotalIn must be the inflow of 12.
            Assert.True(Report(v, "TotalIn")(Report(v, "ItemName").IndexOf(InStock)) = "12", r)
        Next
        For Each r In {("DOutButtonItem", "NumberPostedOut", "3"), ("MOutButtonItem", "NumberPostedOut", "3"), ("YOutButtonItem", "NumberPostedOut", "3"),
                       ("DInButtonItem", "QuantityBought", "12"), ("MInButtonItem", "QuantityBought", "12"), ("YInButtonItem", "QuantityBought", "12")}
            ' The first letter picks the picker mode: D for day, M for month, anything else for
            ' year.
            Pick(Today, If(r.Item1.StartsWith("D"), "day", If(r.Item1.StartsWith("M"), "month", "year")))
            Use(v, r.Item1)
            Assert.True(Report(v, r.Item2)(Report(v, "ItemName").IndexOf(InStock)) = r.Item3, r.Item1)
        Next
        Use(v, "AllItemsButtonItem")
        Assert.Contains(OutStock, Report(v, "ItemName"))
        Use(v, "PrintButtonItem")
        ' After PrintButtonItem the viewer's back colour is white; the colour picker then changes
        ' it.
        Assert.Equal(Color.White, Ui.Run(Function() Field(Of Control)(v, "ViewsReportViewer").BackColor))
        Ui.Run(Sub() Field(Of DevComponents.DotNetBar.ColorPickerDropDown)(v, "ColorPickerDropDown1").SelectedColor = Color.Teal)
        Assert.Equal(Color.Teal, Ui.Run(Function() Field(Of Control)(v, "ViewsReportViewer").BackColor))
        Use(v, "ClearButtonItem")
        Assert.Null(Ui.Run(Function() Field(Of Microsoft.Reporting.WinForms.ReportViewer)(v, "ViewsReportViewer").Grid.DataSource))
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub AdvancedRunsSavesAndReusesTypedSql()
        Dim v = OpenViews()
        Use(v, "AdvRibbonTabItem")
        Dim box = Field(Of TextBox)(v, "SqlTextBoxItem")
        ' Each character of the code becomes two hex digits, e.g. "V" → "56", giving a 0x literal,
        ' so the statement needs no quoted string.
        Ui.Run(Sub() box.Text = "SELECT ItemName FROM Items WHERE ItemCode = 0x" & String.Concat(InStock.Select(Function(ch) AscW(ch).ToString("x2"))))
        Use(v, "SqlButtonItem")
        Assert.Equal({InStock}, Grid(v))
        ' Saving asks for a name, then confirms; both dialogs are answered before the click.
        Ui.Answer("Please Input The name", "OK", "VwStmt" & Tag)
        Ui.Answer("Saving Statement is Succesfull")
        Use(v, "SavOnlyButtonItem")
        ' The statement is stored in Variables under a name that begins with the typed one and
        ' ends with "TalnoDorSeequel"; exactly one such row must hold the 0x text.
        Assert.Equal(1, CInt(Programs.Scalar("SELECT COUNT(*) FROM Variables WHERE ConstantName LIKE @0 AND ConstantValue LIKE @1", "VwStmt" & Tag & "%TalnoDorSeequel", "%0x%")))
        ' Replacing the box text means the later result can only come from the saved statement.
        Ui.Run(Sub() box.Text = "SELECT 1")
        Use(v, "GetStmtsButtonItem")
        Ui.Run(Sub()
                   Dim combo = Field(Of DevComponents.DotNetBar.ComboBoxItem)(v, "ComboBoxItem1").ComboBoxEx
                   ' The combo's items are DataRowViews, so the saved row is found by its
                   ' ConstantName column.
                   combo.SelectedIndex = combo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CStr(r("ConstantName")).StartsWith("VwStmt" & Tag))
               End Sub)
        Use(v, "ExcStmtButtonItem")
        Assert.Equal({InStock}, Grid(v))
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub UserStatisticsShowTheActivitiesOfASpan()
        Dim v = OpenViews()
        Use(v, "UsersRibbonTabItem")
        ' The span and the username are both asked for during AllUAButtonItem10, so they are
        ' queued first; only the event stamped now falls in the span.
        Span(Today.AddDays(-1), Today.AddDays(1))
        Ui.Answer("The Username Please", "OK", "vw" & Tag)
        Use(v, "AllUAButtonItem10")
        Assert.Equal({"Vw today " & Tag}, Grid(v, "EventName"))
        Span(Today.AddDays(-1), Today.AddDays(1))
        ' An empty username is answered here; the 2020 event still drops out because of the span.
        Ui.Answer("The Username Please", "OK", "")
        Use(v, "AllEventsButtonItem")
        Assert.Contains("Vw today " & Tag, Grid(v, "EventName"))
        Assert.DoesNotContain("Vw old " & Tag, Grid(v, "EventName"))
        AssertAnswered()
    End Sub

    <Fact>
    Public Sub ItemActivityHistoryOpensFromCheckItemInfo()
        Dim main = Programs.StartTalnoDor()
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = "Check Item Information").PerformClick())
        Dim check = Ui.MyForm(Of TalnoDor.CheckItemInfo)()
        ' SearchItem reports whether the item was found; the menu below acts on that item.
        Assert.True(Ui.Run(Function() check.SearchItem(InStock)))
        Dim activities As List(Of String) = Nothing
        ' Views opens during the menu click, so the handler must be registered before it; it
        ' copies the Activity column, then closes the form.
        Ui.OnForm("Views", Sub(f)
                               activities = Cells(CType(f, TalnoDor.Views).ViewAllDataGridView, "Activity")
                               f.Close()
                           End Sub)
        Ui.Run(Sub() Field(Of ToolStripMenuItem)(check, "ViewItemActivityHistoryToolStripMenuItem").PerformClick())
        Assert.Equal(2, activities.Count)
        Assert.Contains(activities, Function(a) a.StartsWith("Inflow of 12"))
        Assert.Contains(activities, Function(a) a.StartsWith("Outflow of 3"))
        AssertAnswered()
    End Sub


    <Fact>
    Public Sub UserWithoutPrivilegeIsTurnedAwayFromShopInventory()
        Dim user = "vwlow" & Tag
        ' This user's Level and PrivilegeString are set so that Views refuses the inventory tab,
        ' as the assertions below expect.
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, Level, PrivilegeInt, PrivilegeString) VALUES (@0, 'Low', 'Staff', 'pw', 'Sales Person', 2, ',P001,P002')", user)
        Dim v = OpenViews(user, "pw")
        Ui.Answer("Sorry You Do not have Sufficient Priviledge")
        Use(v, "RibbonTabItem1")
        ' After the refusal, the inventory panel must stay disabled.
        Assert.False(Ui.Run(Function() Field(Of Control)(v, "InventoryRibbonPanel").Enabled))
        AssertAnswered()
    End Sub
End Class
