Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

''' <summary>
''' The cart steps that TalnoDor's PointOfSale and CyvoBex's POS share; both programs build this
''' one file.
''' </summary>
Public Module SaleCart

    ''' <summary>Runs Sql, whose values @0, @1, ... are Values, and returns its first value.</summary>
    Public Function Scalar(ByVal Acon As MySqlConnection, ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Dim Cmd As New MySqlCommand(Sql, Acon)
        For i As Integer = 0 To Values.Length - 1
            Cmd.Parameters.AddWithValue("@" & i, Values(i))
        Next
        If Acon.State <> ConnectionState.Open Then Acon.Open()
        Try
            Return Cmd.ExecuteScalar()
        Finally
            Acon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the next sale number (Sql gives Variables 'NxtPOSNo') into SaleNo, its code (day of
    ''' year, "C", number, year) into SCode, and returns the point of sale's title for it.
    ''' </summary>
    Public Function NextSale(ByVal Acon As MySqlConnection, ByVal Sql As String, ByRef SaleNo As Integer, ByRef SCode As String) As String
        SaleNo = CInt(Scalar(Acon, Sql))
        SCode = Now.DayOfYear & "C" & CStr(SaleNo) & Today.Year
        Return "Selling to Customer: " & SaleNo & ":    SALE CODE = " & SCode
    End Function

    ''' <summary>The quantity of an item now in stock (CurrentStock.StockQty), 0 when it has none.</summary>
    Public Function StockQuantity(ByVal Acon As MySqlConnection, ByVal Code As String) As Double
        Dim Qty As Object = Scalar(Acon, "SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", Code)
        If Qty Is Nothing OrElse Qty Is DBNull.Value Then Return 0
        Return CDbl(Qty)
    End Function

    ''' <summary>Binds the items on sale to the item box: it shows their names and carries their codes.</summary>
    Public Function LoadSaleItems(ByVal Acon As MySqlConnection, ByVal ItemBox As ComboBox) As DataTable
        Dim Items As New DataTable
        Dim ADA As New MySqlDataAdapter("SELECT Items.ItemCode, Items.ItemName, Items.CategoryCode, Prices.CostPrice, Prices.RetailPrice, Prices.WholesalePrice FROM Items LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode WHERE Items.ISActive = 1 ORDER BY Items.ItemName", Acon)
        ADA.Fill(Items)
        ItemBox.DataSource = Items
        ItemBox.DisplayMember = "ItemName"
        ItemBox.ValueMember = "ItemCode"
        ItemBox.SelectedIndex = -1
        Return Items
    End Function

    ''' <summary>The row of the item chosen in the item box, Nothing when none is.</summary>
    Public Function ChosenItem(ByVal ItemBox As ComboBox) As DataRow
        If ItemBox.SelectedIndex < 0 Then Return Nothing
        Return CType(ItemBox.SelectedItem, DataRowView).Row
    End Function

    ''' <summary>Shows the chosen item's code, cost and wholesale price, and its price in the selling mode.</summary>
    Public Sub ShowItem(ByVal Item As DataRow, ByVal Wholesale As Boolean, ByVal CodeBox As TextBox, ByVal PriceBox As TextBox, ByVal WSPriceBox As TextBox, ByVal CostBox As TextBox, ByVal QuantityBox As TextBox)
        If Item Is Nothing Then Exit Sub
        CodeBox.Text = CStr(Item("ItemCode"))
        WSPriceBox.Text = CStr(Item("WholesalePrice"))
        CostBox.Text = CStr(Item("CostPrice"))
        PriceBox.Text = If(Wholesale, WSPriceBox.Text, CStr(Item("RetailPrice")))
        If QuantityBox.Text = "" Then QuantityBox.Text = "1"
    End Sub

    ''' <summary>Price times quantity of the line being chosen, "" while either is not a number.</summary>
    Public Function LineTotal(ByVal PriceBox As TextBox, ByVal QuantityBox As TextBox) As String
        If IsNumeric(PriceBox.Text) And IsNumeric(QuantityBox.Text) Then Return CStr(CDbl(PriceBox.Text) * CDbl(QuantityBox.Text))
        Return ""
    End Function

    ''' <summary>
    ''' Adds the chosen item as a cart row with the columns SellNow reads (serial, code, name, price,
    ''' quantity, total, category, cost price); False, after saying why, when nothing is chosen or the
    ''' quantity or price is not a number above 0.
    ''' </summary>
    Public Function AddToCart(ByVal Cart As DataGridView, ByVal Item As DataRow, ByVal PriceBox As TextBox, ByVal QuantityBox As TextBox) As Boolean
        If Item Is Nothing Then
            MsgBox("Choose an Item", MsgBoxStyle.Exclamation, "Add to Cart")
            Return False
        End If
        If Not IsNumeric(QuantityBox.Text) OrElse CDbl(QuantityBox.Text) <= 0 Or Not IsNumeric(PriceBox.Text) Then
            MsgBox("Quantity not Valid", MsgBoxStyle.Exclamation, "Add to Cart")
            Return False
        End If
        Dim Price As Double = CDbl(PriceBox.Text), Quantity As Double = CDbl(QuantityBox.Text)
        Cart.Rows.Add(Cart.RowCount + 1, Item("ItemCode"), Item("ItemName"), Price, Quantity, Price * Quantity, Item("CategoryCode"), Item("CostPrice"))
        Return True
    End Function

    ''' <summary>The sum of the cart's TotalCostt column.</summary>
    Public Function CartTotal(ByVal Cart As DataGridView) As Double
        Dim Total As Double = 0
        For Each CartRow As DataGridViewRow In Cart.Rows
            Total += CDbl(CartRow.Cells("TotalCostt").Value)
        Next
        Return Total
    End Function

    ''' <summary>The customers, whose names fill the customers box.</summary>
    Public Function LoadCustomers(ByVal Acon As MySqlConnection, ByVal CustomersBox As DevComponents.DotNetBar.ComboBoxItem) As DataTable
        Dim Customers As New DataTable
        Dim ADA As New MySqlDataAdapter("SELECT * FROM Customers ORDER BY CustomerName", Acon)
        ADA.Fill(Customers)
        CustomersBox.Items.Clear()
        For Each Customer As DataRow In Customers.Rows
            CustomersBox.Items.Add(Customer("CustomerName"))
        Next
        Return Customers
    End Function

    ''' <summary>
    ''' Shows a saved .Sales receipt and, once confirmed, prints it on the POS printer (Yes) or on a
    ''' printer chosen in the dialog (No). Caption titles the printer question.
    ''' </summary>
    Public Sub PrintSale(ByVal ItemsSold As String, ByVal Caption As String, ByVal PrintDialog1 As PrintDialog, ByVal StatusLabel As DevComponents.DotNetBar.LabelItem)
        Try
            Dim PrintTP As New PaperSize
            Dim PInvoice As New PaperSize
            Dim VarArray(3) As String
            Dim PDialog As New PrintDialog
            Dim PrinterFont As Font
            Dim ItsSold As String
            Dim YesNoPOSOtherPrinter As MsgBoxResult
            If ItemsSold <> "" Then
                ' A missing file throws here, and the catch shows it under "Printing Error".
                ItsSold = My.Computer.FileSystem.ReadAllText(ItemsSold)

                ' The saved receipt text is shown in full so staff can confirm it before
                ' reprinting.
                Dim CustomText As MsgBoxResult = MsgBox(ItsSold, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reprint this Sale?")
                If CustomText = MsgBoxResult.Yes Then
                    ' Cancel skips both branches and nothing is printed.
                    YesNoPOSOtherPrinter = MsgBox("Reprint This Customer Sales" & vbNewLine & "Select Yes to Print With 'Point of Sale Printer'!" & vbNewLine & "Select No to use Other Printer ", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, Caption)
                    VarArray(0) = My.Settings.ShopName _
                     & " " & My.Settings.GenericName _
                     & vbNewLine & My.Settings.Address _
                     & vbNewLine & My.Settings.PhoneNumber
                    VarArray(1) = My.Settings.POSTnkYou & ", " & My.Settings.POSXtraNote
                    VarArray(2) = ""
                    If YesNoPOSOtherPrinter = MsgBoxResult.Yes Then
                        'POS Print
                        PrintTP.Height = 300
                        PrintTP.Width = 250
                        PInvoice.Height = PrintTP.Height * 0.98
                        PInvoice.Width = PrintTP.Width * 0.98
                        ' Receipt printing uses the POS font and the POS printer from settings,
                        ' with no dialog.
                        PrinterFont = New Font(My.Settings.POSFontName, My.Settings.POSFontSize, FontStyle.Regular, GraphicsUnit.Point)
                        Dim PTobePrinted As New PrintMe(PrintTP, PInvoice, VarArray(0), VarArray(1), VarArray(2), My.Settings.POSPrinterName, PrinterFont, My.Resources.teadof, Nothing, ItsSold)
                        PTobePrinted.Print()

                    ElseIf YesNoPOSOtherPrinter = MsgBoxResult.No Then

                        'Reg Print
                        PrintTP.Height = 1169
                        PrintTP.Width = 827
                        PInvoice.Height = PrintTP.Height * 0.98
                        PInvoice.Width = PrintTP.Width * 0.98
                        If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                        PrinterFont = New Font(My.Settings.WSFontName, My.Settings.WSFontSize, FontStyle.Regular, GraphicsUnit.Point)
                        Dim PTobePrinted As New PrintMe(PrintTP, PInvoice, VarArray(0), VarArray(1), VarArray(2), PrintDialog1.PrinterSettings.PrinterName, PrinterFont, My.Resources.teadof, Nothing, ItsSold)
                        PTobePrinted.Print()

                    End If
                End If
            Else
                StatusLabel.Text = "Items not Sold, Nothing to Print"
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, "Printing Error")
        End Try
    End Sub

    ''' <summary>After two confirmations empties the cart and its totals; True when it did.</summary>
    Public Function RemoveAllFromCart(ByVal SellingCartDataGridView As DataGridView, ByVal TotalPaidTextBox As TextBox, ByVal TotalCostTextBox As TextBox) As Boolean
        Dim Ans As MsgBoxResult
        Ans = MsgBox("Are You sure You want to Remove All Items on the Current Selling Cart ", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Ans = MsgBoxResult.Yes Then
            ' Both answers must be Yes. Cancel or No at either prompt leaves the cart untouched.
            Ans = MsgBox("Please ReCornfirm Delete All Items From Cart", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Critical, "Delete All?")
            If Ans = MsgBoxResult.Yes Then
                SellingCartDataGridView.Rows.Clear()
                TotalPaidTextBox.Text = ""
                TotalCostTextBox.Text = ""
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>Asks for two dates and shows the customer purchases between them in the grid.</summary>
    Public Sub ShowPurchasesInRange(ByVal Acon As MySqlConnection, ByVal Queries As Sqltexts, ByVal CSalesSummaryDataGridView As DataGridView)
        Try
            ' Date.Parse reads the month first, as the prompt shows, and throws on unparsable or
            ' empty input, which the catch reports as an invalid date. The parsed date is turned
            ' back into a string in the current culture before it reaches the query.
            Dim Date1 As String = Date.Parse(InputBox("Please Enter the Begining Date using the Format Below" & vbNewLine & "MM/DD/YYYY as in 1/1/2011"), System.Globalization.CultureInfo.InvariantCulture)
            Dim Date2 As String = Date.Parse(InputBox("Please Enter the Begining Date using the Format Below" & vbNewLine & "MM/DD/YYYY as in 12/31/2011"), System.Globalization.CultureInfo.InvariantCulture)
            Dim CPur As New DataTable
            Dim ADA As New MySqlDataAdapter(Queries.GetCustPurchases(Date1, Date2), Acon)
            ADA.Fill(CPur)
            CSalesSummaryDataGridView.DataSource = CPur
        Catch Ex As Exception
            ' Any failure in this block, including the query or the fill, ends up with this same
            ' message.
            MsgBox("You Entered an Invalid Date")
        End Try
    End Sub
End Module
