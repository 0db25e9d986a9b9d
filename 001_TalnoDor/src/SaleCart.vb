Imports MySql.Data.MySqlClient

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
End Module
