Imports MySql.Data.MySqlClient

Public Class Sqltexts

#Region "Respective Module Data"
#Region "SelectAll"
''' <summary>
''' Replaces the value of the Variables row named ACodes with Codes, and GetACodes reads that row
''' back. The statement only changes an existing row, so if no ACodes row exists it affects zero
''' rows and creates nothing; InsertVariable is the method that adds rows to Variables.
''' </summary>
Public Function UpdateACodes(ByVal Codes As String) As String
    Dim Text As String
    Text = "Update Variables SET ConstantValue = '" & Codes & "' Where ConstantName = 'ACodes' "
    Return Text

End Function
''' <summary>
''' Returns active-item sales in the half-open range from LowerDate up to HigherDate, with
''' HigherDate excluded. Each bound is written as Year-Month-Day from the Date's properties with no
''' zero padding, so month 3 and day 7 become "-3-7", and the time of day is dropped. Sales on
''' HigherDate's own day are therefore left out; to include a whole last day, pass the day after it.
''' The `Date` column comes back under the alias SaleDate.
''' </summary>
Public Function FillFinanceBySalesDate(ByVal LowerDate As Date, ByVal HigherDate As Date) As String

    Return "SELECT items.ItemName, dailysales.DayOfYear, dailysales.SaleCode, dailysales.ItemCode, dailysales.Price, dailysales.NumberSold, dailysales.TotalCost, dailysales.StaffName, dailysales.`Date` AS SaleDate, items.CategoryCode, dailysales.Cost FROM dailysales INNER JOIN items ON dailysales.ItemCode = items.ItemCode WHERE        (dailysales.`Date` >='" & LowerDate.Year & "-" & LowerDate.Month & "-" & LowerDate.Day & "') AND (dailysales.`Date` < '" & HigherDate.Year & "-" & HigherDate.Month & "-" & HigherDate.Day & "') AND (Items.ISActive = 1)"

End Function
''' <summary>
''' Writes the NxtPOSNo variable that GetNxtPOSNo reads. An Index of 0, which is also the default
''' when the argument is omitted, stores 1. Any other value, negatives included, is stored as given
''' and quoted as text. UpdateNxtPOSNo writes the same row but leaves the number unquoted.
''' </summary>
Public Function UpdatePOSNo(Optional ByVal Index As Integer = 0) As String
    If Index = 0 Then
        Return "Update Variables SET ConstantValue = '" & 1 & "' WHERE ConstantName = 'NxtPOSNo'"
    Else
        Return "Update Variables SET ConstantValue = '" & Index & "' WHERE ConstantName = 'NxtPOSNo'"

    End If

End Function
''' <summary>
''' With no name, returns every purchase whose customer name does not begin with "Customer" (LIKE
''' 'Customer%'). With a name, it returns that customer's rows by exact match. VB's = treats a
''' Nothing string as equal to "", so an empty name also takes the first branch.
''' </summary>
Public Function GetCustPurcahses(Optional ByVal CustomerName As String = Nothing) As String
    If CustomerName = Nothing Then
        Return "SELECT * FROM `custpurchases` where customername NOT LIKE 'Customer%'"

    Else
        Return "SELECT * FROM `custpurchases`  where customername = '" & CustomerName & "'"
    End If

End Function
''' <summary>
''' Stores Value as the 'Shop Name' variable, which the GetShopName field reads back. The text goes
''' in as given, with no trimming or length check.
''' </summary>
Public Function UpdateShopName(ByVal Value As String) As String
    Return "Update Variables SET ConstantValue = '" & Value & "' WHERE ConstantName = 'Shop Name'"

End Function
''' <summary>
''' Builds a four-statement script, so the command that runs it must accept several statements at
''' once. The script creates a session-scoped temporary table named temp and fills it with one row
''' per inflow and one row per outflow of ItemCode. It then selects the whole table. CREATE is used
''' without IF NOT EXISTS, so a second run on the same session while temp still exists fails at the
''' first statement. Only the outflow rows are restricted to active items. Because MySQL's CONCAT
''' returns NULL when any part is NULL, a movement with a null quantity, person or date gets a NULL
''' Activity.
''' </summary>
Public Function GetItemActivity(ByVal ItemCode As String) As String
    Return "create temporary table temp(ItemName varchar(50), Activity VARCHAR(255),ActivityDate DATETIME, ActivityStaff VARCHAR(30));" & _
    "INSERT INTO temp(SELECT  ItemName,concat('Inflow', ' of ',QuantityBought,' ', 'Items Bought by', incoming.boughtby, ' on ', datebought) AS Activity, incoming.updated as ActivityDate,  incoming.updatedby as ActivityStaff FROM `incoming` LEFT OUTER JOIN Items ON Incoming.ItemCode = Items.ItemCode WHERE Incoming.ItemCode = '" & ItemCode & "');" & _
    "INSERT INTO temp(SELECT  ItemName,concat('Outflow', ' of ',Quantity,' ', 'Items on ', dateout) AS Activity, outgoing.updated as ActivityDate,  outgoing.updatedby as ActivityStaff FROM `outgoing` LEFT OUTER JOIN Items ON outgoing.ItemCode = Items.ItemCode WHERE outgoing.ItemCode = '" & ItemCode & "' AND (Items.ISActive = 1));Select * From temp;"

End Function
''' <summary>
''' DTO's default #12:00:00 AM# equals an unset Date (midnight on the first day of year 1), so that
''' value means "no end date". In that case the upper bound is the day after PDate. The lower bound
''' is strictly after PDate's midnight, so a purchase stamped exactly at 00:00:00 on PDate is not
''' returned. For example, PDate on day D with no DTO gives DateSold &gt; D 00:00 and DateSold &lt;
''' D+1 00:00.
''' </summary>
Public Function GetCustPurchases(ByVal PDate As Date, Optional ByVal DTO As Date = #12:00:00 AM#) As String
    Dim Dto2 As Date = PDate.AddDays(1)
    Dim Text As String
    If DTO = #12:00:00 AM# Then
        Text = "SELECT * From CustPurchases WHERE (DateSold >'" & PDate.Year & "-" & PDate.Month & "-" & PDate.Day & "') AND (DateSold < '" & Dto2.Year & "-" & Dto2.Month & "-" & Dto2.Day & "')"
    Else
        ' When an end date is given it replaces the next-day bound. Only DTO's year, month and day
        ' are used, and the bound stays exclusive, so purchases on DTO's own day are left out.
        Dto2 = DTO
        Text = "SELECT * From CustPurchases WHERE (DateSold >'" & PDate.Year & "-" & PDate.Month & "-" & PDate.Day & "') AND (DateSold < '" & Dto2.Year & "-" & Dto2.Month & "-" & Dto2.Day & "')"

    End If
    Return Text
End Function
''' <summary>
''' Stores Value as the 'ExpiryDate' variable read by the GetExpDate field. The string is written
''' exactly as passed, with no date parsing or formatting, so readers see whatever text the caller
''' supplied.
''' </summary>
Public Function UpdateExpDate(ByVal Value As String) As String
    Return "Update Variables SET ConstantValue = '" & Value & "' WHERE ConstantName = 'ExpiryDate'"
End Function
''' <summary>
''' Stores Value as the 'Shop Generic Name' variable that the GetShopGenName field reads. Like the
''' other Variables updates, it changes only an existing row and never inserts one.
''' </summary>
Public Function UpdateShopGenName(ByVal Value As String) As String
    Return "Update Variables SET ConstantValue = '" & Value & "' WHERE ConstantName = 'Shop Generic Name'"
End Function
''' <summary>
''' Lists the lines of one earlier sale. Rows must match both SaleCode and SaleDate. SaleDate is
''' compared with DailySales.DayOfYear, not with the `Date` column, so it must have the same form as
''' the stored DayOfYear values; GetDateSales builds that form as the day number followed by the
''' year. Lines for inactive items are dropped by the ISActive filter.
''' </summary>
Public Function GetFormerSales(ByVal SaleDate As String, ByVal SaleCode As String) As String
    Return "Select Items.ItemCode,Items.ItemName, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost FROM Items INNER JOIN DailySales ON Items.ItemCode = DailySales.ItemCode WHERE (DailySales.SaleCode = '" & SaleCode & "') AND (DailySales.DayOfYear = '" & SaleDate & "') AND (Items.ISActive = 1)"

End Function
''' <summary>
''' Joins every incoming, outgoing and sale row of one item onto the item. Each result row therefore
''' pairs one row from each table: an item with 2 incoming, 3 outgoing and 4 sale rows yields 2 × 3
''' × 4 = 24 rows. Prices is joined but adds no columns. An item with none of these movements still
''' returns one row, with NULLs in the movement columns.
''' </summary>
Public Function GetInOutItemsBy(ByVal Code As String) As String
    Return "SELECT Items.ItemCode, Items.ItemName, Incoming.QuantityBought, Incoming.DateBought AS DateIn, Outgoing.Quantity, Outgoing.DateOut, DailySales.NumberSold, DailySales.Date AS DateSold FROM            ((((Items LEFT OUTER JOIN  Incoming ON Items.ItemCode = Incoming.ItemCode) LEFT OUTER JOIN  Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN DailySales ON Items.ItemCode = DailySales.ItemCode) LEFT OUTER JOIN    Prices ON Items.ItemCode = Prices.ItemCode)  WHERE (Items.ItemCode = '" & Code & "') AND (Items.ISActive = 1)"

End Function
''' <summary>
''' The sentinel is the literal text "null", not Nothing. Any other SaleDate string is parsed as a
''' date. Both branches select the sales of one day by the DayOfYear key, with the buyer's name
''' attached when a CustPurchases row shares the SaleCode.
''' </summary>
Public Function GetDateSales(Optional ByVal SaleDate As String = "null") As String
    If SaleDate = "null" Then
        ' With no date, the key is yesterday's day number followed by the current year's digits:
        ' day 45 of a year written YYYY gives the integer 45YYYY. On the first day of a year the
        ' day number becomes 0, so the key is just the year's digits after CInt drops the leading
        ' zero.
        Return "SELECT DailySales.DayOfYear, DailySales.SaleCode, DailySales.ItemCode, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost, DailySales.StaffName, DailySales.`Date`, CustPurchases.CustomerName FROM (DailySales LEFT OUTER JOIN CustPurchases ON DailySales.SaleCode = CustPurchases.SaleCode) WHERE DailySales.DayOfYear = " & CInt(CStr((Now.DayOfYear - 1)) & Now.Year)

    Else
        ' The string is converted to a Date by VB's implicit conversion, so text that cannot be
        ' parsed as a date throws InvalidCastException. The key is then built the same way as in
        ' the default branch, from this date's day number and year.
        Dim D1 As Date = SaleDate
        Return "SELECT DailySales.DayOfYear, DailySales.SaleCode, DailySales.ItemCode, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost, DailySales.StaffName, DailySales.`Date`, CustPurchases.CustomerName FROM (DailySales LEFT OUTER JOIN CustPurchases ON DailySales.SaleCode = CustPurchases.SaleCode) WHERE DailySales.DayOfYear = " & CInt(CStr(D1.DayOfYear) & D1.Year)
    End If

End Function
''' <summary>
''' Totals items and sale value per customer per DateSold value. Because grouping uses the full
''' DateSold value, two purchases on one day with different stored times form separate groups. The
''' INNER JOIN with Customers keeps only purchases whose name matches a Customers row, and the INNER
''' JOIN with DailySales keeps only purchases that have at least one sale line.
''' </summary>
Public Function GetAllBoughtByCustomers() As String
    Return "SELECT  CustPurchases.CustomerName, SUM(CustPurchases.NoOfItemSold) AS NoOfitemsBought, SUM(DailySales.TotalCost) AS TotalCost, CustPurchases.DateSold  FROM            Customers INNER JOIN   CustPurchases ON Customers.CustomerName = CustPurchases.CustomerName INNER JOIN   DailySales ON CustPurchases.SaleCode = DailySales.SaleCode  GROUP BY CustPurchases.DateSold, CustPurchases.CustomerName"
End Function
''' <summary>
''' When Code is the literal text "Null", it returns the industry details of every active item.
''' Otherwise it returns that item's details only. An item appears once for each IndustryInf row it
''' has, so an item without such a row does not appear at all.
''' </summary>
Public Function GetIndustryInf(Optional ByVal Code As String = "Null") As String
    If Code = "Null" Then
        Return "SELECT Items.ItemName, Items.ItemCode, BatchNumber, NafdacNumber, ManufactureDate, ExpiryDate, Storage, Warning, IndustryInf.UpdatedBy, IndustryInf.Updated FROM IndustryInf INNER JOIN Items ON Items.ItemCode = IndustryInf.ItemCode WHERE Items.ISActive = 1"
    Else
        Return "SELECT Items.ItemName, Items.ItemCode, BatchNumber, NafdacNumber, ManufactureDate, ExpiryDate, Storage, Warning, IndustryInf.UpdatedBy, IndustryInf.Updated FROM IndustryInf INNER JOIN Items ON Items.ItemCode = IndustryInf.ItemCode WHERE Items.ItemCode = '" & Code & "' AND (Items.ISActive = 1)"
    End If
End Function
''' <summary>
''' Returns the full detail row of one active item. CurrentStock and Generics are INNER JOINs, so an
''' item without a stock row, or with a GenericCode that has no Generics row, returns nothing. The
''' other joins are outer joins, so missing categories, manufacturers, prices or industry details
''' come back as NULLs.
''' </summary>
Public Function GetSpecificItem(ByVal Code As String) As String
    Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice, Prices.WholeSaleprice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  ((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) WHERE Items.ItemCode = '" & Code & "' AND (Items.ISActive = 1)"

End Function
''' <summary>
''' Looks up the Units stored against one activation code in SMSCodes. An unknown code gives an
''' empty result rather than an error. DeleteCode removes the same row by the same key.
''' </summary>
Public Function GetUnits(ByVal Code As String) As String
    Return "Select Units From SMSCodes Where ActivateCodes = '" & Code & "'"

End Function
''' <summary>
''' Sums incoming QuantityBought and outgoing Quantity per item, alongside the item's current
''' StockQty. Both movement tables are outer-joined to Items, and grouping is by Incoming.ItemCode
''' together with ItemName and StockQty.
''' </summary>
Public Function GetIOFlowSumry(ByVal DateFrom As Date, ByVal DateTo As Date) As String
    Return "SELECT Items.ItemName, SUM(Incoming.QuantityBought) AS 'Total Number In', CurrentStock.StockQty, SUM(Outgoing.Quantity) AS 'Total Number Out' FROM            Items LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode LEFT OUTER JOIN   Incoming ON Items.ItemCode = Incoming.ItemCode LEFT OUTER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode  WHERE        (Incoming.DateBought IS NULL) OR  (Outgoing.DateOut IS NULL) OR  (Incoming.DateBought > '" & DateFrom & "' ) AND (Incoming.DateBought < '" & DateTo & "') AND (Outgoing.DateOut > '" & DateFrom & "') AND (Outgoing.DateOut < '" & DateTo & "') AND (Items.ISActive = 1) GROUP BY Incoming.ItemCode, Items.ItemName, CurrentStock.StockQty   ORDER BY 'Total Number Out' DESC "
End Function
''' <summary>
''' Returns every Prices column for one item code. Neither this nor GetPriceOnly checks ISActive, so
''' prices of inactive items are still returned, unlike GetCostPriceOnly.
''' </summary>
Public Function GetPrice(ByVal Code As String) As String
    Return "Select * FROM Prices WHERE (ItemCode = '" & Code & "')"
End Function
''' <summary>
''' Returns only RetailPrice, as a single column, for the given item code. It returns one row per
''' matching Prices row, or no rows when the item has no price.
''' </summary>
Public Function GetPriceOnly(ByVal Code As String) As String
    Return "Select RetailPrice FROM Prices WHERE (ItemCode = '" & Code & "')"
End Function
Public Function GetUserInf(ByVal Username As Boolean?) As String
    If Username = True Then
        Return "Select * From Users Where Username = @Value"
    ElseIf Username = False Then
        Return "Select * From Users Where Password = @Value"
    End If
    Return Nothing
End Function
''' <summary>
''' Returns the Events rows between DateFrom and DateTo. Both bounds are inclusive and keep their
''' time of day, formatted as zero-padded yyyy-MM-dd HH:mm:ss. A Username that is Nothing or ""
''' returns events for all users; any other value restricts the result to that user's events.
''' </summary>
Public Function SelectAllEvents(ByVal DateFrom As Date, ByVal DateTo As Date, Optional ByVal Username As String = Nothing) As String
    If Username Is Nothing Or Username = "" Then
        Return "Select * From Events WHERE (DateTime >= '" & Format(DateFrom, "yyyy-MM-dd HH:mm:ss") & "') AND ( DateTime <= '" & Format(DateTo, "yyyy-MM-dd HH:mm:ss") & "')"

    Else
        Return "Select * From Events WHERE (Username = '" & Username & "') AND (DateTime >= '" & Format(DateFrom, "yyyy-MM-dd HH:mm:ss") & "') AND (DateTime <= '" & Format(DateTo, "yyyy-MM-dd HH:mm:ss") & "')"

    End If
End Function
''' <summary>
''' Returns the greatest ItemCode in one category. MAX over no rows gives a single NULL, so an empty
''' category yields one row holding NULL rather than no rows. Inactive items are included in the
''' maximum. Code is declared ByRef but is only read here.
''' </summary>
Public Function GetlastitemCode(ByRef Code As String) As String
    Return "Select MAX(ItemCode) FROM Items WHERE (CategoryCode = '" & Code & "')"
End Function
''' <summary>
''' Filters on Incoming.Updated, the recording time, not on DateBought. The range runs from 0:0:0 on
''' LwDate through 23:59:59 on HhrDate, so both end days are covered in full. An ItemCode that is
''' Nothing or "" lists every active item's inflow; any other value restricts the list to that item.
''' </summary>
Public Function GetIncomingBy(ByRef LwDate As Date, ByRef HhrDate As Date, ByVal ItemCode As String) As String

    If ItemCode Is Nothing Or ItemCode = "" Then
        Return "SELECT  Items.ItemName, Incoming.QuantityBought, Categories.CategoryName, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice,     Incoming.BoughtBy, Vendors.VendorName, Incoming.UpdatedBy AS IncomedBY, Incoming.Updated AS TimeIncomed  FROM  Incoming LEFT OUTER JOIN     Vendors ON Incoming.VendorCode = Vendors.VendorCode LEFT OUTER JOIN    Items ON Incoming.ItemCode = Items.ItemCode LEFT OUTER JOIN    Categories ON Categories.CategoryCode = Items.CategoryCode WHERE (Incoming.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Incoming.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & " ') AND (Items.ISActive = 1)"

    Else
        Return "SELECT  Items.ItemName, Incoming.QuantityBought, Categories.CategoryName, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice,     Incoming.BoughtBy, Vendors.VendorName, Incoming.UpdatedBy AS IncomedBY, Incoming.Updated AS TimeIncomed  FROM  Incoming LEFT OUTER JOIN     Vendors ON Incoming.VendorCode = Vendors.VendorCode LEFT OUTER JOIN    Items ON Incoming.ItemCode = Items.ItemCode LEFT OUTER JOIN    Categories ON Categories.CategoryCode = Items.CategoryCode WHERE (Incoming.ItemCode = '" & ItemCode & "') AND (Incoming.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Incoming.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & " ') AND(Items.ISActive = 1)"
    End If

End Function
''' <summary>
''' The literal "ALL" works as a wildcard for both arguments and is checked case-sensitively. When
''' CategoryCode is not "ALL", ItemCode is ignored and the category filter applies instead. The date
''' filter uses Outgoing.Updated across whole days, from LwDate 0:0:0 through HhrDate 23:59:59.
''' </summary>
Public Function GetOutflow(ByRef LwDate As Date, ByRef HhrDate As Date, ByVal CategoryCode As String, ByVal ItemCode As String) As String
    If CategoryCode = "ALL" Then
        If ItemCode = "ALL" Then
            Return "SELECT  Items.ItemName, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)    WHERE (Outgoing.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Outgoing.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & " ')AND (Items.ISActive = 1)"
        Else
            Return "SELECT  Items.ItemName, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)    WHERE  (Outgoing.ItemCode = '" & ItemCode & "') AND (Outgoing.ItemCode = '" & ItemCode & "') AND (Outgoing.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Outgoing.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & " ') AND (Items.ISActive = 1)"
        End If
    Else
        ' In the category branch the ISActive condition is absent, so outflow of inactive items in
        ' that category is also returned.
        Return "SELECT  Items.ItemName, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)    WHERE  (Categories.CategoryCode = '" & CategoryCode & "')  AND (Outgoing.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Outgoing.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & " ')"
    End If

End Function
''' <summary>
''' The nested RIGHT JOINs keep every Incoming row even when its vendor, item or category is
''' missing. Any row that survives the ISActive filter must still have a matching item. As in
''' GetOutflow, "ALL" is the wildcard, and a specific category overrides ItemCode. Dates filter
''' Incoming.Updated over whole days.
''' </summary>
Public Function GetInflow(ByRef LwDate As Date, ByRef HhrDate As Date, ByVal CategoryCode As String, ByVal ItemCode As String) As String
    If CategoryCode = "ALL" Then
        If ItemCode = "ALL" Then
            Return "SELECT Items.ItemName,Categories.CategoryCode, Categories.CategoryName, Vendors.VendorName, Incoming.QuantityBought, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice, Incoming.BoughtBy , Incoming.Updated AS DateBought, Categories.CategoryName, Categories.CategoryCode  FROM (Categories RIGHT JOIN Items ON Categories.CategoryCode = Items.CategoryCode) RIGHT JOIN (Vendors RIGHT JOIN Incoming ON Vendors.VendorCode = Incoming.VendorCode) ON Items.ItemCode = Incoming.ItemCode WHERE (Incoming.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Incoming.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "') AND (Items.ISActive = 1)"
        Else
            ' In the single-item branch there is no ISActive condition, so an item's inflow is
            ' returned whether it is active or not.
            Return "SELECT Items.ItemName,Categories.CategoryCode, Categories.CategoryName, Vendors.VendorName, Incoming.QuantityBought, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice, Incoming.BoughtBy , Incoming.Updated AS DateBought, Categories.CategoryName, Categories.CategoryCode  FROM (Categories RIGHT JOIN Items ON Categories.CategoryCode = Items.CategoryCode) RIGHT JOIN (Vendors RIGHT JOIN Incoming ON Vendors.VendorCode = Incoming.VendorCode) ON Items.ItemCode = Incoming.ItemCode WHERE (Incoming.ItemCode = '" & ItemCode & "') AND (Incoming.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Incoming.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "')"
        End If
    Else
        Return "SELECT Items.ItemName,Categories.CategoryCode, Categories.CategoryName, Vendors.VendorName, Incoming.QuantityBought, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice, Incoming.BoughtBy , Incoming.Updated AS DateBought, Categories.CategoryName, Categories.CategoryCode  FROM (Categories RIGHT JOIN Items ON Categories.CategoryCode = Items.CategoryCode) RIGHT JOIN (Vendors RIGHT JOIN Incoming ON Vendors.VendorCode = Incoming.VendorCode) ON Items.ItemCode = Incoming.ItemCode WHERE (Categories.CategoryCode = '" & CategoryCode & "') AND (Incoming.Updated >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Incoming.Updated <= '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "') AND (Items.ISActive = 1)"
    End If

End Function
''' <summary>
''' Filters on Outgoing.DateOut, not on Updated. The upper bound is strictly before 23:59:59 on
''' HhrDate, so a posting stamped in the last second of that day is excluded, while everything
''' earlier on HhrDate is kept.
''' </summary>
Public Function GetOutFlowByDate(ByRef LwDate As Date, ByRef HhrDate As Date, ByVal ItemCode As String) As String

    Return "SELECT  Items.ItemName,Categories.CategoryCode, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)   WHERE  (Outgoing.ItemCode = '" & ItemCode & "') AND (Outgoing.DateOut >= '" & LwDate.Year & "-" & LwDate.Month & "-" & LwDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (Outgoing.DateOut < '" & HhrDate.Year & "-" & HhrDate.Month & "-" & HhrDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Returns all recorded inflow for one category, with no date range. The WHERE conditions on
''' Categories and Items discard any Incoming row whose item or category is missing, even though
''' those tables are outer-joined.
''' </summary>
Public Function GetInflowByCat(ByVal CategoryCode As String) As String
    Return "SELECT  Items.ItemName, Incoming.QuantityBought, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice, Incoming.BoughtBy,         Vendors.VendorName, Incoming.BoughtBy, Incoming.UpdatedBy AS IncomedBY, Incoming.Updated AS TimeIncomed, Categories.CategoryName  FROM            Incoming LEFT OUTER JOIN     Vendors ON Incoming.VendorCode = Vendors.VendorCode LEFT OUTER JOIN    Items ON Incoming.ItemCode = Items.ItemCode LEFT OUTER JOIN    Categories ON Categories.CategoryCode = Items.CategoryCode  WHERE (Categories.CategoryCode = '" & CategoryCode & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Returns the single StockQty of one item. An item without a CurrentStock row gives no rows, and
''' the query has no ISActive condition.
''' </summary>
Public Function GetNumberRemainingBy(ByRef Code As String) As String
    Return "SELECT StockQty FROM CurrentStock WHERE (ItemCode = '" & Code & "')"
End Function
''' <summary>
''' Lists every outflow posting for one category's active items, with no date limit. Items whose
''' CategoryCode has no Categories row are excluded by the WHERE condition.
''' </summary>
Public Function GetOuflowByCat(ByVal CatCode As String) As String
    Return "SELECT  Items.ItemName, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)  WHERE        (Categories.CategoryCode = '" & CatCode & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Returns the item's name only if the item is active, so an inactive or unknown code gives an
''' empty result.
''' </summary>
Public Function GetItemName(ByVal Code As String) As String
    Return "Select ItemName From Items WHERE ItemCode = '" & Code & "' AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Covers one whole day as a half-open range, from SaleDate's midnight up to the next day's
''' midnight, excluded. The time of SaleDate is ignored. User must equal DailySales.StaffName
''' exactly.
''' </summary>
Public Function GetSalesbyDateBySUN(ByVal SaleDate As Date, ByVal User As String) As String
    Dim SD2 As Date = SaleDate.AddDays(1)
    Return "Select ItemName, Price,  NumberSold, TotalCost, SaleCode From Items INNER JOIN DailySales ON Items.ItemCode = DailySales.ItemCode WHERE  (StaffName = '" & User & "') AND  (`Date` >= '" & SaleDate.Year & "-" & SaleDate.Month & "-" & SaleDate.Day & "') AND (`Date` < '" & SD2.Year & "-" & SD2.Month & "-" & SD2.Day & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Unlike GetSalesbyDateBySUN, the upper bound is inclusive, so a sale stamped exactly at midnight
''' at the start of the next day is returned for both days.
''' </summary>
Public Function GetSalesbyDate(ByVal SaleDate As Date) As String
    Dim SD2 As Date = SaleDate.AddDays(1)
    Return "Select ItemName, Price,  NumberSold, TotalCost, SaleCode From Items INNER JOIN DailySales ON Items.ItemCode = DailySales.ItemCode WHERE   (`Date` >= '" & SaleDate.Year & "-" & SaleDate.Month & "-" & SaleDate.Day & "') AND (`Date` <= '" & SD2.Year & "-" & SD2.Month & "-" & SD2.Day & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Lists the active items of one category with generic and clinical names, stock and retail price.
''' All joins are outer, so missing prices, stock, generic or pharmacology rows come back as NULLs
''' instead of dropping the item.
''' </summary>
Public Function GetCategoryItems(ByRef code As String) As String

    Return "SELECT  Items.ItemCode,Items.ItemName, Generics.GenericName,PharmInf.ClinicalName, CurrentStock.StockQty, CurrentStock.StockLimit, Prices.RetailPrice, CurrentStock.UpDated, CurrentStock.HowUpdated FROM   (((((Items LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode)  LEFT OUTER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN PharmInf ON Generics.PharmaCode = PharmInf.PharmaCode) WHERE  (Categories.CategoryCode = '" & code & "') AND (Items.ISActive = 1)"
End Function
''' <summary>
''' Matches purchases after 00:00:00 and up to 23:59:59 of theDate. A purchase stamped exactly at
''' midnight is not included.
''' </summary>
Public Function GetDatePurchases(ByVal theDate As Date) As String
    Return "SELECT * From CustPurchases WHERE (DateSold >'" & theDate.Year & "-" & theDate.Month & "-" & theDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (DateSold <= '" & theDate.Year & "-" & theDate.Month & "-" & theDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "')"

End Function
''' <summary>
''' Reaches purchases through the staff member's DailySales lines, so only sales whose StaffName
''' matches a Users row count. A purchase with several sale lines would appear once per line.
''' DISTINCT collapses those repeats into one row, because all the selected columns come from
''' CustPurchases.
''' </summary>
Public Function GetDatePurchasesBySUN(ByVal theDate As Date, ByVal User As String) As String
    Return "SELECT DISTINCT CustPurchases.CustomerName, CustPurchases.NoOfItemSold, CustPurchases.SaleCode, CustPurchases.SaleType, CustPurchases.DateSold, CustPurchases.Credit, CustPurchases.Debit, CustPurchases.Purpose, CustPurchases.Complaint FROM ( (Users INNER JOIN DailySales ON Users.Username = DailySales.StaffName  ) INNER JOIN CustPurchases ON DailySales.SaleCode = CustPurchases.SaleCode  ) WHERE (DailySales.StaffName = '" & User & "') AND (DateSold >'" & theDate.Year & "-" & theDate.Month & "-" & theDate.Day & " " & 0 & ":" & 0 & ":" & 0 & "') AND (DateSold <= '" & theDate.Year & "-" & theDate.Month & "-" & theDate.Day & " " & 23 & ":" & 59 & ":" & 59 & "')"

End Function
''' <summary>
''' Returns each item of one category with its StockQty. A missing CurrentStock row gives a NULL
''' quantity rather than dropping the item. The INNER JOIN with Categories means the category row
''' itself must exist.
''' </summary>
Public Function GetCategoryCurrentStock(ByRef code As String) As String
    Return "SELECT Items.ItemName, CurrentStock.StockQty FROM ((Categories INNER JOIN Items ON Categories.CategoryCode = Items.CategoryCode) LEFT JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT JOIN Prices ON Items.ItemCode = Prices.ItemCode WHERE  (Categories.CategoryCode = '" & code & "') AND (Items.ISActive = 1)"

End Function
''' <summary>
''' Reads the NxtPOSNo value written by UpdatePOSNo and UpdateNxtPOSNo. It is returned as stored in
''' ConstantValue, so the caller converts it to a number.
''' </summary>
Public Function GetNxtPOSNo() As String
    Return "SELECT  ConstantValue  FROM  Variables  WHERE    (ConstantName = 'NxtPOSNo')"
End Function
''' <summary>
''' Uses LIKE, so the caller may pass % or _ wildcards. A name without wildcards matches like
''' equality, apart from MySQL's LIKE collation rules.
''' </summary>
Public Function GetVariables(ByVal VariableName As String) As String
    Return "Select * From Variables Where ConstantName LIKE '" & VariableName & "'"

End Function
''' <summary>
''' Lists active items in one category whose StockQty is at or below StockLimit. The condition on
''' CurrentStock drops items without a stock row, despite the LEFT OUTER JOIN.
''' </summary>
Public Function GetOutOfStockCategory(ByVal CateCode As String) As String
    Return "SELECT        Items.ItemName, CurrentStock.StockQty  FROM            Items LEFT OUTER JOIN    CurrentStock ON Items.ItemCode = CurrentStock.ItemCode  WHERE        (CurrentStock.StockQty <= CurrentStock.StockLimit) AND (Items.CategoryCode = '" & CateCode & "') AND (Items.ISActive = 1)  ORDER BY Items.CategoryCode"
End Function
''' <summary>
''' ParamName selects the searched column, and Code is matched anywhere inside it (LIKE '%Code%').
''' The ClinicalName, Pharmacology and ItemCode branches also INNER JOIN PharmInf, so items whose
''' generic has no PharmInf row never match there. The GenericName, BrandName and GeneralUse
''' branches do not require PharmInf. An unrecognised ParamName falls through every branch, and the
''' function returns Nothing.
''' </summary>
Public Function GetLikeItems(ByVal Code As String, ByVal ParamName As String) As String
    If ParamName = "GenericName" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  ((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) WHERE Generics.GenericName LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    ElseIf ParamName = "BrandName" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  ((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) WHERE Items.ItemName LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    ElseIf ParamName = "ClinicalName" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  (((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) INNER JOIN  PharmInf ON Generics.PharmaCode = PharmInf.PharmaCode) WHERE PharmInf.ClinicalName LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    ElseIf ParamName = "GeneralUse" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  ((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) WHERE Generics.GeneralUse LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    ElseIf ParamName = "Pharmacology" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  (((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) INNER JOIN  PharmInf ON Generics.PharmaCode = PharmInf.PharmaCode) WHERE PharmInf.Pharmacology LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    ElseIf ParamName = "ItemCode" Then
        Return "SELECT  Items.ItemCode, Items.ItemName, Items.UpdatedBy , Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice,Prices.WholeSalePrice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName,IndustryInf.ManufactureDate, IndustryInf.ExpiryDate, IndustryInf.NafdacNumber, IndustryInf.BatchNumber  FROM  (((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) INNER JOIN  PharmInf ON Generics.PharmaCode = PharmInf.PharmaCode) WHERE Items.ItemCode LIKE '%" & Code & "%' AND (Items.ISActive = 1)"
    End If


End Function
''' <summary>
''' Returns the stored CostPrice of an active item. For rows written by InsertPrices, this is 0.7
''' times the retail price.
''' </summary>
Public Function GetCostPriceOnly(ByVal Code As String) As String
    Return "Select CostPrice FROM Prices INNER JOIN Items ON Prices.ItemCode = Items.ItemCode WHERE (Prices.ItemCode = '" & Code & "') AND (Items.ISActive = 1)"
End Function

''' <summary>
''' Declared without a return type, so callers receive the string typed as Object. Each branch sums
''' incoming and outgoing quantities per item within the two dates, joined onto every item that has
''' a category, with its current stock. Items with no movement in the range get NULL for TotalIn or
''' TotalOut. When CategoryCode is not "ALL", ItemCode is ignored.
''' </summary>
Public Function GetStock(ByVal FirstDateOfThisMonth As Date, ByVal LastDateOfThisMonth As Date, ByVal CategoryCode As String, ByVal ItemCode As String)
    If CategoryCode = "ALL" Then
        If ItemCode = "ALL" Then
            Return "SELECT Sub.ItemCode,Sub.ItemName, CategoryCode,CategoryName,StockQty AS CurrentStock, Incomin.TotalIn, Outgoin.TotalOut FROM ( SELECT incoming.ItemCode, Sum( Incoming.QuantityBought ) AS TotalIn FROM incoming WHERE ( DateBought >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateBought <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Incomin  RIGHT OUTER JOIN ( SELECT Items.ItemName, CurrentStock.StockQty, Items.ItemCode, Items.CategoryCode, Categories.CategoryName FROM Categories INNER JOIN Items ON Categories.CategoryCode = Items.CategoryCode LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) AS Sub ON Sub.ItemCode = Incomin.ItemCode  LEFT OUTER JOIN (  SELECT outgoing.ItemCode, Sum( outgoing.Quantity ) AS TotalOut FROM outgoing WHERE ( DateOut >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateOut <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Outgoin ON Sub.ItemCode = Outgoin.ItemCode"
        Else
            ' This branch ends with @ItemCode, so the caller must bind that parameter. No item
            ' code is concatenated into the text.
            Return "SELECT Sub.ItemCode,Sub.ItemName, CategoryCode,CategoryName,StockQty AS CurrentStock, Incomin.TotalIn, Outgoin.TotalOut FROM ( SELECT incoming.ItemCode, Sum( Incoming.QuantityBought ) AS TotalIn FROM incoming WHERE ( DateBought >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateBought <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Incomin  RIGHT OUTER JOIN ( SELECT Items.ItemName, CurrentStock.StockQty, Items.ItemCode, Items.CategoryCode, Categories.CategoryName FROM Categories INNER JOIN Items ON Categories.CategoryCode = Items.CategoryCode LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) AS Sub ON Sub.ItemCode = Incomin.ItemCode  LEFT OUTER JOIN (  SELECT outgoing.ItemCode, Sum( outgoing.Quantity ) AS TotalOut FROM outgoing WHERE ( DateOut >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateOut <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Outgoin ON Sub.ItemCode = Outgoin.ItemCode WHERE Sub.ItemCode = @ItemCode"
        End If
    Else
        ' The category branch expects the caller to bind @CategoryCode. None of the three branches
        ' filters on ISActive.
        Return "SELECT Sub.ItemCode,Sub.ItemName, CategoryCode,CategoryName,StockQty AS CurrentStock, Incomin.TotalIn, Outgoin.TotalOut FROM ( SELECT incoming.ItemCode, Sum( Incoming.QuantityBought ) AS TotalIn FROM incoming WHERE ( DateBought >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateBought <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Incomin  RIGHT OUTER JOIN ( SELECT Items.ItemName, CurrentStock.StockQty, Items.ItemCode, Items.CategoryCode, Categories.CategoryName FROM Categories INNER JOIN Items ON Categories.CategoryCode = Items.CategoryCode LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) AS Sub ON Sub.ItemCode = Incomin.ItemCode  LEFT OUTER JOIN (  SELECT outgoing.ItemCode, Sum( outgoing.Quantity ) AS TotalOut FROM outgoing WHERE ( DateOut >= '" & FirstDateOfThisMonth.Year & "-" & FirstDateOfThisMonth.Month & "-" & FirstDateOfThisMonth.Day & "' ) AND ( DateOut <= '" & LastDateOfThisMonth.Year & "-" & LastDateOfThisMonth.Month & "-" & LastDateOfThisMonth.Day & "' ) GROUP BY itemcode ) AS Outgoin ON Sub.ItemCode = Outgoin.ItemCode WHERE Sub.CategoryCode = @CategoryCode"

    End If
End Function
''' <summary>
''' Returns quantity and limit for every active item that has a CurrentStock row. No quantity
''' condition is applied, so all such items come back, not only those at or below their limit.
''' </summary>
Public Function GetAllOOStock() As String
    Return "SELECT Items.ItemName, CurrentStock.StockQty, CurrentStock.StockLimit FROM Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode AND (Items.ISActive = 1)"
End Function
''' <summary>
''' The two IS NOT NULL conditions discard the rows the LEFT OUTER JOIN would add for items lacking
''' industry details. The query therefore behaves like an inner join.
''' </summary>
Public Function GetAllExpiryItems() As String
    Return "SELECT Items.ItemName, IndustryInf.ManufactureDate, IndustryInf.ExpiryDate FROM Items LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode WHERE (IndustryInf.ManufactureDate IS NOT NULL) AND (IndustryInf.ExpiryDate IS NOT NULL) AND (Items.ISActive = 1)"

End Function
''' <summary>
''' Returns StockQty minus StockLimit as one unnamed column. For example, 12 in stock with a limit
''' of 10 gives 2. A result of zero or less matches the StockQty &lt;= StockLimit test that
''' GetOutOfStock uses.
''' </summary>
Public Function GetOOSvalue(ByRef Code As String) As String
    Return "Select StockQty - StockLimit From CurrentStock WHERE ItemCode = '" & Code & "'"
End Function
''' <summary>
''' Returns the ExpiryDate of every IndustryInf row for the item, with no ISActive condition. An
''' item with several rows gives several dates.
''' </summary>
Public Function GetExpiryDate(ByVal Code As String) As String
    Return "SELECT ExpiryDate FROM IndustryInf WHERE (ItemCode = '" & Code & "')"
End Function

#End Region
#Region "Insert"
''' <summary>
''' The UpDated value takes its year, month and day from UpDate, but its hour, minute and second
''' from Now at the moment the text is built. For example, passing a date whose own time is 09:00,
''' at 14:05:30, stores that date at 14:05:30. Most insert and update methods below build their
''' timestamps the same way.
''' </summary>
Public Function InsertCustomer(ByRef CName As String, ByRef AgeR As String, ByRef Sex As String, ByRef SMSNo As String, ByRef PNo2 As String, ByRef CAdd As String, ByRef OAdd As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Customers (CustomerName, AgeRange, Sex, SMSNumber, PhoneNumber2, ContactAddress, OfficeAddress, UpdatedBy, UpDated) VALUES ('" & CName & "','" & AgeR & "','" & Sex & "','" & SMSNo & "','" & PNo2 & "','" & CAdd & "','" & OAdd & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Inserts a category row in column order CategoryCode, CategoryName, Location. The date comes from
''' Update and the time from Now.
''' </summary>
Public Function InsertNewCategory(ByRef CCode As String, ByRef CName As String, ByRef Location As String, ByRef UpBy As String, ByRef Update As Date) As String
    Return "INSERT INTO Categories (CategoryCode, CategoryName, Location, UpdatedBy, UpDated) VALUES ('" & CCode & "','" & CName & "','" & Location & "','" & UpBy & "','" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Only the error message and stack trace pass through MySqlHelper.EscapeString. Exception text
''' often contains quotes and backslashes that would otherwise end the string literal early, so
''' these two fields are escaped before concatenation.
''' </summary>
Public Function InsertError(ByRef UName As String, ByRef EMsg As String, ByRef ETS As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Errors (Username, ErrorMessage, ErrorStackTrace, `DateTime`) VALUES ('" & UName & "','" & MySqlHelper.EscapeString(EMsg) & "','" & MySqlHelper.EscapeString(ETS) & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Records one event that SelectAllEvents later filters by time. The `DateTime` column is
''' backquoted because DATETIME is also a MySQL type name.
''' </summary>
Public Function InsertEvent(ByRef EName As String, ByRef UName As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Events (EventName, Username, `DateTime`) VALUES ('" & EName & "','" & UName & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' ISActive is not listed, so a new item takes that column's table default. Whether it appears in
''' the many ISActive = 1 queries depends on that default.
''' </summary>
Public Function InsertNewItem(ByRef ICode As String, ByRef IName As String, ByRef CCode As String, ByRef GCode As String, ByRef MCode As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Items (ItemCode, ItemName, CategoryCode, GenericCode, ManufacturerCode, UpdatedBy, UpDated) VALUES ('" & ICode & "','" & IName & "','" & CCode & "','" & GCode & "','" & MCode & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' The first argument goes into MonthYear and the second into StockDay, the reverse of their
''' positions in the column list. Updated is built entirely from Now.
''' </summary>
Public Function InsertStock(ByVal Monthday As String, ByVal StockDay As String, ByVal UpBy As String) As String
    Return "INSERT INTO Stock(StockDay, MonthYear, UpdatedBy, Updated)VALUES('" & StockDay & "','" & Monthday & "','" & UpBy & "','" & Now.Year & "-" & Now.Month & "-" & Now.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"
End Function
''' <summary>
''' StartDate and EndDate keep their own full time of day, not Now's. RemindMe is concatenated
''' unquoted, so it becomes the bare word True or False, which MySQL reads as the boolean keywords.
''' </summary>
Public Function InsertNewApmt(ByRef ApmtSubject As String, ByRef ApmtDescription As String, ByRef ApmtColor As String, ByRef ApmtToolTip As String, ByRef ApmtType As String, ByRef StartDate As Date, ByRef EndDate As Date, ByRef TimeMarker As String, ByRef Reccurence As String, ByRef RemindMe As Boolean, ByRef Action As String) As String
    Return "INSERT INTO Appointments (ApmtSubject, ApmtDescription, ApmtColor, ApmtToolTip, ApmtType, StartDate, EndDate, TimeMarker, Reccurence, RemindMe, Action) VALUES ('" & ApmtSubject & "','" & ApmtDescription & "','" & ApmtColor & "','" & ApmtToolTip & "','" & ApmtType & "','" & StartDate.Year & "-" & StartDate.Month & "-" & StartDate.Day & " " & StartDate.Hour & ":" & StartDate.Minute & ":" & StartDate.Second & "','" & EndDate.Year & "-" & EndDate.Month & "-" & EndDate.Day & " " & EndDate.Hour & ":" & EndDate.Minute & ":" & EndDate.Second & "','" & TimeMarker & "','" & Reccurence & "', " & RemindMe & ",'" & Action & "')"

End Function
Public Function InsertGenerics() As String
    Return " INSERT INTO Generics (GenericCode, GenericName, PharmaCode, GeneralUse, AdultDosageByWeight, ChildrenDosage, OtherInfo, UpdatedBy, UpDated) " & _
    " VALUES (@GCode, @GName, @PCode, @GenUse, @AWDose, @CDose, @OtherInfo, @UpBy, @UpDate)"
End Function
''' <summary>
''' Inserts one PharmInf row with fourteen values in the same order as the backquoted column list.
''' The date comes from UpDate and the time from Now.
''' </summary>
Public Function InsertPharmaInf(ByVal PCode As String, ByVal CName As String, ByVal ComBName As String, ByVal ComGName As String, ByVal DrugClass As String, ByVal ChemCon As String, ByVal PhCology As String, ByVal Indcatns As String, ByVal ContraInd As String, ByVal MissedDose As String, ByVal DrugInteraction As String, ByVal Dosage As String, ByVal UpBy As String, ByVal UpDate As Date) As String
    Return "INSERT INTO `PharmInf` (`PharmaCode`, `ClinicalName`,`ComBName`,`ComGName`, `DrugClass`, `ChemicalConstituents`, `Pharmacology`, `Indications`, `Contraindications`, `MissedDose`, `DrugInteraction`, `Dosage`, `UpdatedBy`, `UpDated`) VALUES ('" & PCode & "','" & CName & "','" & ComBName & "','" & ComGName & "','" & DrugClass & "','" & ChemCon & "','" & PhCology & "','" & Indcatns & "','" & ContraInd & "','" & MissedDose & "','" & DrugInteraction & "','" & Dosage & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' NoSold, Credit and Debit are written unquoted, so they must format as plain numbers. DateSold
''' contributes only its date; the stored time comes from Now.
''' </summary>
Public Function InsertCustomerPurchase(ByVal CustNo As String, ByVal NoSold As String, ByVal SaleCode As String, ByVal SaleType As String, ByVal DateSold As Date, ByVal Credit As Double, ByVal Debit As Double, ByVal Purpose As String, ByVal Complaint As String) As String

    Return "INSERT INTO CustPurchases ( CustomerName, NoOfItemSold, SaleCode, SaleType, DateSold, Credit, Debit, Purpose, Complaint)VALUES ('" & CustNo & "'," & NoSold & ",'" & SaleCode & "','" & SaleType & "','" & DateSold.Year & "-" & DateSold.Month & "-" & DateSold.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "'," & Credit & "," & Debit & ",'" & Purpose & "','" & Complaint & "')"
End Function
''' <summary>
''' TotalCost is computed here as NumberSold × Price; for example, 3 sold at 150 stores 450. DayWeek
''' goes into the DayOfYear column, which GetDateSales and GetFormerSales use as their day key. The
''' sale time comes from Now.
''' </summary>
Public Function InsertSales(ByVal DayWeek As Integer, ByVal SaleCode As String, ByVal ItemCode As String, ByVal CostPrice As Double, ByVal Price As Double, ByVal NumberSold As Double, ByVal StaffName As String, ByVal Update As Date) As String
    Return "INSERT INTO `DailySales` (`DayOfYear`, `SaleCode`, `ItemCode`,`Cost`, `Price`, `NumberSold`, `TotalCost`, `StaffName`, `Date`) VALUES (" & DayWeek & ",'" & SaleCode & "','" & ItemCode & "','" & CostPrice & "','" & Price & "','" & NumberSold & "','" & (NumberSold * Price) & "','" & StaffName & "','" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Location is stored in ManufacturerAddress. GetLastManufacturerCode reads the highest existing
''' ManufacturerCode from this table.
''' </summary>
Public Function InsertManufacturer(ByRef MCode As String, ByRef MName As String, ByRef Location As String, ByRef UpBy As String, ByRef Update As Date) As String
    Return "INSERT INTO Industries (ManufacturerCode, ManufacturerName, ManufacturerAddress, UpdatedBy, UpDated) VALUES ('" & MCode & "','" & MName & "','" & Location & "','" & UpBy & "','" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Location is stored in VendorAddress and VSMS in VendorSMS. GetLastVendorCode reads the highest
''' existing VendorCode.
''' </summary>
Public Function InsertVendor(ByRef VCode As String, ByRef VName As String, ByRef Location As String, ByRef VSMS As String, ByRef UpBy As String, ByRef Update As Date) As String
    Return "INSERT INTO Vendors (VendorCode, VendorName, VendorAddress, VendorSMS, UpdatedBy, UpDated) VALUES ('" & VCode & "','" & VName & "','" & Location & "','" & VSMS & "','" & UpBy & "','" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Both DateBought and UpDated take their day from the arguments and their time from Now, so the
''' two timestamps share one time of day. The inflow queries filter on UpDated, not DateBought.
''' </summary>
Public Function InsertIncoming(ByRef ICode As String, ByRef Qty As String, ByRef UCP As Double, ByRef TCP As Double, ByRef NUP As String, ByRef Vendor As String, ByRef BuyBy As String, ByRef DateBuy As Date, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Incoming (ItemCode, QuantityBought, UnitCostPrice, TotalCostPrice, NewUnitPrice, VendorCode, BoughtBy, DateBought, UpdatedBy, UpDated) VALUES ('" & ICode & "','" & Qty & "','" & UCP & "','" & TCP & "','" & NUP & "','" & Vendor & "','" & BuyBy & "','" & DateBuy.Year & "-" & DateBuy.Month & "-" & DateBuy.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' ManufactureDate and ExpiryDate are stored with Now's time of day, not midnight. The same happens
''' in the first UpdateIndustryInf overload, but not in the second, which keeps the dates' own
''' times.
''' </summary>
Public Function InsertIndustryInfs(ByRef ICode As String, ByRef BatchNo As String, ByRef NafdacNo As String, ByRef ManDate As Date, ByRef ExpDate As Date, ByRef Storage As String, ByRef Warning As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO IndustryInf (ItemCode, BatchNumber, NafdacNumber, ManufactureDate, ExpiryDate, Storage, Warning, UpdatedBy, UpDated) VALUES ('" & ICode & "','" & BatchNo & "','" & NafdacNo & "','" & ManDate.Year & "-" & ManDate.Month & "-" & ManDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & ExpDate.Year & "-" & ExpDate.Month & "-" & ExpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & Storage & "','" & Warning & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function

''' <summary>
''' Creates the CurrentStock row that GetSpecificItem, GetLikeItems and GetAllItems require through
''' INNER JOINs. Without this row an item is missing from those results.
''' </summary>
Public Function InsertCurrentStock(ByRef ICode As String, ByRef NumInCur As Double, ByRef SLimit As Double, ByRef HowUpdated As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO CurrentStock (ItemCode, StockQty, StockLimit, HowUpdated, UpdatedBy, UpDated) VALUES ('" & ICode & "','" & NumInCur & "','" & SLimit & "','" & HowUpdated & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Qty is written unquoted. DateOut keeps its own time of day, while UpDated takes Now's time.
''' GetOutFlowByDate filters on DateOut; GetOutflow filters on UpDated.
''' </summary>
Public Function InsertOutflow(ByRef Icode As String, ByRef OMode As String, ByRef Qty As Double, ByRef DateOut As Date, ByRef UpBy As String, ByRef Update As Date) As String
    Return "INSERT INTO Outgoing (ItemCode, OutMode, Quantity, DateOut, UpdatedBy, UpDated) VALUES ('" & Icode & "','" & OMode & "'," & Qty & ",'" & DateOut.Year & "-" & DateOut.Month & "-" & DateOut.Day & " " & DateOut.Hour & ":" & DateOut.Minute & ":" & DateOut.Second & "','" & UpBy & "','" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
''' <summary>
''' Declared without a return type, so the string comes back as Object. Updated is built wholly from
''' Now, and VarCode must be a new code; GetMaxVCode reads the current highest one.
''' </summary>
Public Function InsertVariable(ByVal VarCode As String, ByVal VarName As String, ByVal VarValue As String, ByVal UpBy As String)
    Return "INSERT INTO `Variables` (`ConstantCode`, `ConstantName`, `ConstantValue`, `UpdatedBy`, `Updated`) VALUES ('" & VarCode & "','" & VarName & "','" & VarValue & "','" & UpBy & "','" & Now.Year & "-" & Now.Month & "-" & Now.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"
End Function
''' <summary>
''' The value list follows the column list exactly, including `Date` (filled from Today),
''' `PrivilegeString`, `Updated` and `UpdatedBy` at the end. EmployementDate and DateOfBirth get
''' Now's time of day. The password is stored as given, which is the form GetUserInf and UpdateUsers
''' compare against.
''' </summary>
Public Function InsertUser(ByRef SName As String, ByRef FName As String, ByRef UName As String, ByRef PWord As String, ByRef Sex As String, ByRef SLevel As String, ByRef Qual As String, ByRef HAddress As String, ByRef Religion As String, ByRef EDate As Date, ByRef DateOfBirth As Date, ByRef PNo1 As String, ByRef PNo2 As String, ByRef PrivInt As Integer, ByRef PrivString As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO `Users` (`Surname`, `FirstName`, `Username`, `Password`, `Sex`, `Level`, `Qualification`, `HomeAddress`, `Religion`, `EmployementDate`, `DateOfBirth`, `PhoneNumber1`, `PhoneNumber2`, `PrivilegeInt`,`Date`,`PrivilegeString`, `Updated`, `UpdatedBy`) VALUES ('" & SName & "','" & FName & "','" & UName & "','" & PWord & "','" & Sex & "','" & SLevel & "','" & Qual & "','" & HAddress & "','" & Religion & "','" & EDate.Year & "-" & EDate.Month & "-" & EDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & DateOfBirth.Year & "-" & DateOfBirth.Month & "-" & DateOfBirth.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & PNo1 & "','" & PNo2 & "','" & PrivInt & "','" & Today.Year & "-" & Today.Month & "-" & Today.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & PrivString & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "','" & UpBy & "')"
End Function
''' <summary>
''' CostPrice is derived as 70 percent of RPrice, so a retail price of 100 stores a cost of 70.
''' UpdatePrice with UpdateCost set to True is the way to store a different cost later.
''' </summary>
Public Function InsertPrices(ByRef ICode As String, ByRef RPrice As Double, ByRef WSPrice As Double, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "INSERT INTO Prices (ItemCode, Retailprice, CostPrice, WholesalePrice, UpdatedBy, UpDated) VALUES ('" & ICode & "','" & RPrice & "','" & (RPrice * 0.7) & "','" & WSPrice & "','" & UpBy & "','" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "')"

End Function
#End Region
#Region "Update"
''' <summary>
''' NumInCur is written unquoted, and UpDated is stored as the caller's string. Here the caller
''' decides the whole timestamp format, unlike the Date-based methods.
''' </summary>
Public Function UpdateNumInCurently(ByRef ICode As String, ByRef NumInCur As String, ByRef HowUp As String, ByRef UpBy As String, ByRef UpDated As String) As String
    Return "UPDATE CurrentStock SET  StockQty = " & NumInCur & ", HowUpdated = '" & HowUp & "', UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated & "' WHERE (ItemCode = '" & ICode & "')"
End Function
''' <summary>
''' Writes the same NxtPOSNo row as UpdatePOSNo, but stores Value unquoted and without treating 0
''' specially.
''' </summary>
Public Function UpdateNxtPOSNo(ByVal Value As Integer) As String
    Return "UPDATE  Variables SET   ConstantValue = " & Value & " WHERE        (ConstantName = 'NxtPOSNo')"

End Function
''' <summary>
''' Changes a user's name and password only when both the old username and the old password match. A
''' wrong old password therefore updates zero rows rather than raising an error.
''' </summary>
Public Function UpdateUsers(ByVal OUName As String, ByVal NUName As String, ByVal PWord As String, ByVal OPWord As String) As String
    Return "UPDATE Users SET  Username = '" & NUName & "', `Password` = '" & PWord & "' WHERE  (Username = '" & OUName & "') AND (`Password` = '" & OPWord & "')"

End Function
''' <summary>
''' Sets the manufacture and expiry dates, with Now's time of day, together with the batch number
''' and recorder. It leaves NafdacNumber, Storage and Warning as they were. It differs from the
''' nine-argument overload by parameter list only.
''' </summary>
Public Function UpdateIndustryInf(ByRef ICode As String, ByRef ManDate As Date, ByRef ExpDate As Date, ByRef BatchNo As String, ByRef UpBy As String, ByRef UpDated As Date) As String
    Return "UPDATE IndustryInf  SET  ManufactureDate = '" & ManDate.Year & "-" & ManDate.Month & "-" & ManDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "', ExpiryDate = '" & ExpDate.Year & "-" & ExpDate.Month & "-" & ExpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "',  BatchNumber = '" & BatchNo & "', UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated.Year & "-" & UpDated.Month & "-" & UpDated.Day & " " & UpDated.Hour & ":" & UpDated.Minute & ":" & UpDated.Second & "' WHERE (ItemCode = '" & ICode & "')"
End Function
''' <summary>
''' When UpdateCost is True, CostPrice is overwritten along with the retail and wholesale prices.
''' When it is False, the cost stored by InsertPrices or an earlier update is kept. UpDated keeps
''' the argument's full time.
''' </summary>
Public Function UpdatePrice(ByVal UpdateCost As Boolean, ByVal ICode As String, ByVal CostPrice As Double, ByVal RPrice As Double, ByVal WSPrice As Double, ByVal UpBy As String, ByVal UpDated As Date) As String
    If UpdateCost = True Then
        Return "UPDATE(Prices) SET  CostPrice = '" & CostPrice & "',RetailPrice = '" & RPrice & "', WholesalePrice = '" & WSPrice & "',   UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated.Year & "-" & UpDated.Month & "-" & UpDated.Day & " " & UpDated.Hour & ":" & UpDated.Minute & ":" & UpDated.Second & "' WHERE (ItemCode = '" & ICode & "')"

    ElseIf UpdateCost = False Then
        Return "UPDATE(Prices) SET  RetailPrice = '" & RPrice & "', WholesalePrice = '" & WSPrice & "',   UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated.Year & "-" & UpDated.Month & "-" & UpDated.Day & " " & UpDated.Hour & ":" & UpDated.Minute & ":" & UpDated.Second & "' WHERE (ItemCode = '" & ICode & "')"


    End If

End Function
''' <summary>
''' Rewrites name, category, generic and manufacturer codes for one ItemCode. ItemCode itself cannot
''' be changed here, and ISActive is left untouched.
''' </summary>
Public Function UpdateItem(ByRef ICode As String, ByRef IName As String, ByRef CCode As String, ByRef GCode As String, ByRef MCode As String, ByRef UpBy As String, ByRef UpDate As Date) As String
    Return "UPDATE Items  SET  ItemName = '" & IName & "', CategoryCode = '" & CCode & "', GenericCode = '" & GCode & "', ManufacturerCode = '" & MCode & "', UpdatedBy = '" & UpBy & "', UpDated = '" & UpDate.Year & "-" & UpDate.Month & "-" & UpDate.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "' WHERE (ItemCode = '" & ICode & "')"

End Function
''' <summary>
''' Changes only StockLimit, written unquoted. The limit feeds the StockQty &lt;= StockLimit checks
''' and GetOOSvalue.
''' </summary>
Public Function UpdateStockLimit(ByVal StockLimit As Double, ByVal ItemCode As String) As String
    Return "Update CurrentStock SET StockLimit = " & StockLimit & " Where ItemCode = '" & ItemCode & "'"

End Function
''' <summary>
''' When StockQty is 0, the Store column is left unchanged. Otherwise Store is set to StoreQty,
''' which is 0 if omitted. For example, StockQty 5 with no StoreQty also sets Store to 0.
''' </summary>
Public Function UpdateAllStock(ByVal ICode As String, ByVal StockQty As Double, ByVal UpBy As String, ByVal UpDated As Date, ByVal HowUp As String, Optional ByVal StoreQty As Double = 0) As String
    If StockQty = 0 Then
        Return "UPDATE(CurrentStock) SET  StockQty = " & StockQty & ", HowUpdated = '" & HowUp & "', UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated.Year & "-" & UpDated.Month & "-" & UpDated.Day & " " & UpDated.Hour & ":" & UpDated.Minute & ":" & UpDated.Second & "' WHERE (ItemCode = '" & ICode & "')"
    Else
        Return "UPDATE(CurrentStock) SET  StockQty = " & StockQty & ",Store = " & StoreQty & ", HowUpdated = '" & HowUp & "', UpdatedBy = '" & UpBy & "', UpDated = '" & UpDated.Year & "-" & UpDated.Month & "-" & UpDated.Day & " " & UpDated.Hour & ":" & UpDated.Minute & ":" & UpDated.Second & "' WHERE (ItemCode = '" & ICode & "')"


    End If
End Function
''' <summary>
''' Overwrites every industry field of the item. ManufactureDate, ExpiryDate and Updated keep the
''' exact times of the Dates passed in.
''' </summary>
Public Function UpdateIndustryInf(ByVal code As String, ByVal BNo As String, ByVal NNo As String, ByVal MDate As Date, ByVal EDate As Date, ByVal Storage As String, ByVal Warning As String, ByVal UpBy As String, ByVal Update As Date) As String
    Return "UPDATE IndustryInf SET  BatchNumber = '" & BNo & "', NafdacNumber = '" & NNo & "', ManufactureDate = '" & MDate.Year & "-" & MDate.Month & "-" & MDate.Day & " " & MDate.Hour & ":" & MDate.Minute & ":" & MDate.Second & "', ExpiryDate = '" & EDate.Year & "-" & EDate.Month & "-" & EDate.Day & " " & EDate.Hour & ":" & EDate.Minute & ":" & EDate.Second & "' , Storage = '" & Storage & "', Warning = '" & Warning & "' , UpdatedBy = '" & UpBy & "', Updated = '" & Update.Year & "-" & Update.Month & "-" & Update.Day & " " & Update.Hour & ":" & Update.Minute & ":" & Update.Second & "' WHERE ItemCode = '" & code & "'"

End Function
#End Region
#Region "Delete"
''' <summary>
''' Removes an activation code by the same key GetUnits reads. Deleting a code that does not exist
''' affects zero rows.
''' </summary>
Public Function DeleteCode(ByVal Code As String) As String
    Return "Delete From SMSCodes Where ActivateCodes = '" & Code & "'"
End Function

''' <summary>
''' Two statements. The first removes the generic. The second repoints its items to the literal code
''' GN00001, so items keep a GenericCode that the INNER JOIN on Generics in the detail queries can
''' still match, provided a GN00001 row exists.
''' </summary>
Public Function DeleteGenericName(ByVal Code As String) As String
    Return "Delete From Generics Where (GenericCode = '" & Code & "'); Update Items Set GenericCode = 'GN00001' Where (GenericCode = '" & Code & "')"
End Function
''' <summary>
''' Removes the item's rows from Items, Prices, CurrentStock and IndustryInf. Incoming, Outgoing and
''' DailySales rows for the code are kept, so the movement and sales queries still return them under
''' that code.
''' </summary>
Public Function DeleteItem(ByVal Code As String) As String
    Return "Delete From Items Where (ItemCode = '" & Code & "'); Delete From Prices Where (ItemCode = '" & Code & "'); Delete From CurrentStock Where (ItemCode = '" & Code & "'); Delete From IndustryInf Where (ItemCode = '" & Code & "');"
End Function
''' <summary>
''' Deletes the Users row by Username alone, with no password check, unlike UpdateUsers.
''' </summary>
Public Function DeleteStaff(ByVal Username As String) As String
    Return "Delete From Users Where (Username = '" & Username & "')"
End Function
''' <summary>
''' CID is concatenated unquoted into a numeric comparison on CustomerID, so it must be a number
''' written as text.
''' </summary>
Public Function DeleteCustomer(ByVal CID As String) As String

    Return "Delete From Customers Where (CustomerID = " & CID & ")"
End Function

#End Region
#Region "FILL DATASET"
#Region "Stock"
''' <summary>
''' Limits Incoming by DateBought and Outgoing by DateOut to FirstDate through LastDate, both
''' inclusive and with their full times. It outer-joins the movements onto every item, INNER JOINs
''' CurrentStock, then sums per ItemCode. Items without a CurrentStock row drop out. Items with no
''' movement in the range remain with NULL totals.
''' </summary>
Public Function DoStock(ByVal FirstDate As Date, ByVal LastDate As Date) As String
    Return "SELECT ItemCode, SUM(Quantity) AS TotalOut, SUM(QuantityBought) AS TotalIn, SUM(StockQty) AS CurrentStock  FROM  (SELECT   CurrentStock.ItemCode, CurrentStock.StockQty, CurrentStock.StockLimit, CurrentStock.HowUpdated, CurrentStock.UpdatedBy, CurrentStock.Updated, IOP.ItemsCode, IOP.ItemName, IOP.CategoryCode, IOP.GenericCode, IOP.BUpdatedBy, IOP.Updated AS Expr1, IOP.OutItemCode, IOP.OutMode, IOP.Quantity, IOP.DateOut, IOP.OutUpdatedBy, IOP.OutUpdated, IOP.BoughtBy, IOP.DateBought, IOP.QuantityBought FROM            (CurrentStock INNER JOIN (SELECT        ITINC.ItemsCode, ITINC.ItemName, ITINC.CategoryCode, ITINC.GenericCode, ITINC.UpdatedBy AS BUpdatedBy, ITINC.Updated,  ITINC.OutItemCode, ITINC.OutMode, ITINC.Quantity, ITINC.DateOut, ITINC.OutUpdatedBy, ITINC.OutUpdated, Incoming.BoughtBy, Incoming.DateBought, Incoming.QuantityBought FROM  ((SELECT        ItemCode, QuantityBought, UnitCostPrice, TotalCostPrice, NewUnitPrice, BoughtBy, VendorCode, DateBought, UpdatedBy, Updated FROM  Incoming Incoming_1 WHERE        (DateBought >= '" & FirstDate.Year & "-" & FirstDate.Month & "-" & FirstDate.Day & " " & FirstDate.Hour & ":" & FirstDate.Minute & ":" & FirstDate.Second & "' ) AND (DateBought <= '" & LastDate.Year & "-" & LastDate.Month & "-" & LastDate.Day & " " & LastDate.Hour & ":" & LastDate.Minute & ":" & LastDate.Second & "' )) Incoming RIGHT OUTER JOIN (SELECT        Items.ItemCode AS ItemsCode, Items.ItemName, Items.CategoryCode, Items.GenericCode, Items.ManufacturerCode, Items.UpdatedBy, Items.Updated, Outgoing.ItemCode AS OutItemCode, Outgoing.OutMode, Outgoing.Quantity,  Outgoing.DateOut, Outgoing.UpdatedBy AS OutUpdatedBy, Outgoing.Updated AS OutUpdated FROM (Items LEFT OUTER JOIN (SELECT        ItemCode, OutMode, Quantity, DateOut, UpdatedBy, Updated FROM            Outgoing Outgoing_1 WHERE        (DateOut >= '" & FirstDate.Year & "-" & FirstDate.Month & "-" & FirstDate.Day & " " & FirstDate.Hour & ":" & FirstDate.Minute & ":" & FirstDate.Second & "') AND (DateOut <= '" & LastDate.Year & "-" & LastDate.Month & "-" & LastDate.Day & " " & LastDate.Hour & ":" & LastDate.Minute & ":" & LastDate.Second & "')) Outgoing ON Items.ItemCode = Outgoing.ItemCode)) ITINC ON Incoming.ItemCode = ITINC.ItemsCode)) IOP ON  CurrentStock.ItemCode = IOP.ItemsCode)) Result GROUP BY ItemCode"

End Function
''' <summary>
''' StockDay is used as a table name. Every backquote in it is doubled, and the result is wrapped in
''' backquotes, so it stays one quoted identifier; for example, a`b becomes `a``b`.
''' </summary>
Public Function ViewStockByMonth(ByVal StockDay As String) As String
    Return "Select * From `" & StockDay.Replace("`", "``") & "`"

End Function
#End Region


#End Region

#End Region
    ''' <summary>
    ''' Uses five positional ? placeholders in column order, code, name, location, recorder and
    ''' time, which the caller must supply.
    ''' </summary>
    Public NewCategory As String = "INSERT INTO 'Categories' ('CategoryCode', 'CategoryName', Location', 'UpdatedBy', 'UpDated') VALUES (?, ?, ?, ?, ?)"
    ''' <summary>
    ''' Code and name pairs of PharmInf rows. The same column shapes in the next fields suit lists
    ''' that show a name and keep a code.
    ''' </summary>
    Public GetPharmInfs As String = "SELECT PharmaCode, ClinicalName  FROM PharmInf"
    Public GetCategories As String = "SELECT CategoryCode, CategoryName  FROM Categories"
    Public GetVendors As String = "SELECT VendorCode, VendorName FROM Vendors"
    ''' <summary>
    ''' The INNER JOINs mean an active item must have a CurrentStock row and a matching Generics row
    ''' to be listed.
    ''' </summary>
    Public GetAllItems As String = "SELECT  Items.ItemCode, Items.ItemName, Items.CategoryCode, Items.GenericCode, Items.ManufacturerCode, Items.UpdatedBy, Items.UpDated, IndustryInf.Storage, IndustryInf.Warning, Prices.Retailprice, CurrentStock.StockQty, CurrentStock.StockLimit, Categories.CategoryName, Industries.ManufacturerName, Generics.GenericName  FROM  ((((((Items INNER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN Industries ON Items.ManufacturerCode = Industries.ManufacturerCode) INNER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN IndustryInf ON Items.ItemCode = IndustryInf.ItemCode) WHERE Items.ISActive = 1"
    Public GetItems As String = "SELECT ItemCode, ItemName FROM Items WHERE Items.ISActive = 1"
    Public GetGenerics As String = "SELECT GenericCode, GenericName  FROM Generics"
    Public GetIndustries As String = "SELECT ManufacturerCode, ManufacturerName  FROM Industries"
    ''' <summary>
    ''' MAX on the code column returns one row. It holds NULL when Generics is empty, as do the
    ''' three MAX fields after it.
    ''' </summary>
    Public GetLastGenericCode As String = "Select MAX(GenericCode) from Generics"
    Public GetLastPharmInfCode As String = "Select MAX(PharmaCode) FROM PharmInf"
    Public GetLastManufacturerCode As String = "SELECT MAX(ManufacturerCode) FROM Industries"
    Public GetLastVendorCode As String = "SELECT MAX(VendorCode) FROM Vendors"
    ''' <summary>
    ''' Returns every column of every customer, unlike GetAllCustomers, which names its columns
    ''' explicitly.
    ''' </summary>
    Public GetCustomers As String = "SELECT * From Customers"
    ''' <summary>
    ''' All joins are outer, so every active item is listed even when its price, stock, generic or
    ''' pharmacology rows are missing.
    ''' </summary>
    Public GetGenItemInf As String = "SELECT  Items.ItemCode,Items.ItemName,Prices.CostPrice, Prices.WholesalePrice,Prices.RetailPrice, CurrentStock.StockQty, CurrentStock.StockLimit,  Generics.GenericName,Categories.CategoryName AS Category, PharmInf.ClinicalName, CurrentStock.UpDated, CurrentStock.HowUpdated FROM   (((((Items LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode)LEFT OUTER JOIN Prices ON Items.ItemCode = Prices.ItemCode) LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode)  LEFT OUTER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN PharmInf ON Generics.PharmaCode = PharmInf.PharmaCode) WHERE Items.ISActive = 1"
    ''' <summary>
    ''' Lists active items at or below their StockLimit. Items without a CurrentStock row are
    ''' dropped by the comparison, despite the LEFT OUTER JOIN.
    ''' </summary>
    Public GetOutOfStock As String = "SELECT Items.ItemName, CurrentStock.StockQty FROM (Items LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) WHERE (CurrentStock.StockQty <= CurrentStock.StockLimit) AND (Items.ISActive = 1) ORDER BY Items.CategoryCode"
    ''' <summary>
    ''' Every outflow posting of active items, with no date limit. The date-bounded versions are
    ''' GetOutflow and GetOutFlowByDate.
    ''' </summary>
    Public GetPosting As String = "SELECT  Items.ItemName, Categories.CategoryName, Outgoing.Quantity AS NumberPostedOut,Outgoing.OutMode, Outgoing.UpdatedBy, Outgoing.DateOut, Outgoing.UpDated FROM ((Items INNER JOIN Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) WHERE Items.ISActive = 1"
    ''' <summary>
    ''' Lists every active item with its StockQty. Items without a stock row show a NULL quantity.
    ''' </summary>
    Public GetNumberRemaining As String = "SELECT Items.ItemName, StockQty FROM Items LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode WHERE Items.ISActive = 1 "
    ''' <summary>
    ''' Every inflow of active items, with vendor and category names. It has the same shape as
    ''' GetIncomingBy but without the date range.
    ''' </summary>
    Public GetIncoming As String = "SELECT  Items.ItemName, Incoming.QuantityBought, Categories.CategoryName, Incoming.UnitCostPrice, Incoming.TotalCostPrice, Incoming.NewUnitPrice,     Incoming.BoughtBy, Vendors.VendorName, Incoming.UpdatedBy AS IncomedBY, Incoming.Updated AS TimeIncomed  FROM  Incoming LEFT OUTER JOIN     Vendors ON Incoming.VendorCode = Vendors.VendorCode LEFT OUTER JOIN    Items ON Incoming.ItemCode = Items.ItemCode LEFT OUTER JOIN    Categories ON Categories.CategoryCode = Items.CategoryCode WHERE Items.ISActive = 1"
    ''' <summary>
    ''' Reads FormerStockValue, TotalIn and ExpectedStockValue from StockSummary, joined per item.
    ''' These columns are NULL for items without a StockSummary row.
    ''' </summary>
    Public GetAllStock As String = "SELECT Items.ItemCode, Items.ItemName, Categories.CategoryName, CurrentStock.StockQty, Generics.GenericName, StockSummary.FormerStockValue, TotalIn, ExpectedStockValue FROM (((Items LEFT OUTER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) LEFT OUTER JOIN CurrentStock ON Items.ItemCode = CurrentStock.ItemCode) LEFT OUTER JOIN Generics ON Items.GenericCode = Generics.GenericCode) LEFT OUTER JOIN StockSummary ON Items.ItemCode = StockSummary.ItemCode WHERE Items.ISActive = 1"
    Public GetAllCustomers As String = "SELECT  CustomerID, CustomerName, AgeRange, Sex, SMSNumber, PhoneNumber2, ContactAddress, OfficeAddress, UpdatedBy, UpDated FROM  Customers"
    Public GetAllItemCodes As String = "Select ItemCode From Items WHERE Items.ISActive = 1"
    Public GetAllStaff As String = "Select * From Users"
    ''' <summary>
    ''' Builds a display name as Surname, a space, then FirstName. CONCAT gives NULL if either part
    ''' is NULL.
    ''' </summary>
    Public GetAllUsers As String = "Select CONCAT( `Surname` , ' ', `FirstName` ) AS Name, Username  From Users"
    ''' <summary>
    ''' Lists the MonthYear and StockDay pairs that InsertStock writes.
    ''' </summary>
    Public GetAllStockByMonth As String = "Select MonthYear, StockDay From Stock"
    Public GetApmts As String = "Select * From Appointments"
    ''' <summary>
    ''' Both joins are INNER, so a sale appears only if its item exists, is active and has a
    ''' matching category.
    ''' </summary>
    Public GetSales As String = "SELECT  Items.ItemName, DailySales.DayOfYear, DailySales.SaleCode, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost, DailySales.StaffName, DailySales.`Date`, Categories.CategoryName FROM  ((DailySales INNER JOIN Items ON DailySales.ItemCode = Items.ItemCode) INNER JOIN Categories ON Items.CategoryCode = Categories.CategoryCode) WHERE Items.ISActive = 1"
    Public GetCustomerPurchases As String = "SELECT CustomerName, NoOfItemSold, SaleCode, SaleType, DateSold, Credit, Debit, Purpose, Complaint FROM CustPurchases"
    ''' <summary>
    ''' The LEFT OUTER JOIN attaches CustomerName when a purchase shares the SaleCode; otherwise the
    ''' name is NULL.
    ''' </summary>
    Public GetSaleBy As String = "SELECT Items.ItemName, DailySales.DayOfYear, DailySales.SaleCode, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost, DailySales.StaffName,DailySales.`Date`, CustPurchases.CustomerName FROM            ((DailySales INNER JOIN Items ON DailySales.ItemCode = Items.ItemCode) LEFT OUTER JOIN CustPurchases ON DailySales.SaleCode = CustPurchases.SaleCode) WHERE Items.ISActive = 1"
    Public GetInOutItems As String = "SELECT Items.ItemCode, Items.ItemName, Incoming.QuantityBought, Incoming.DateBought AS DateIn, Outgoing.Quantity, Outgoing.DateOut, DailySales.NumberSold, DailySales.Date AS DateSold FROM     ((((Items LEFT OUTER JOIN  Incoming ON Items.ItemCode = Incoming.ItemCode) LEFT OUTER JOIN    Outgoing ON Items.ItemCode = Outgoing.ItemCode) LEFT OUTER JOIN     DailySales ON Items.ItemCode = DailySales.ItemCode) LEFT OUTER JOIN   Prices ON Items.ItemCode = Prices.ItemCode) WHERE Items.ISActive = 1"
    ''' <summary>
    ''' Reads the LstOpnDate variable that the UpdateLstOpnDate field writes.
    ''' </summary>
    Public GetLstOpnDate As String = "Select ConstantValue FROM Variables WHERE ConstantName = 'LstOpnDate' "
    Public GetExpDate As String = "Select ConstantValue FROM Variables WHERE ConstantName = 'ExpiryDate' "
    Public GetShopName As String = "Select ConstantValue FROM Variables WHERE ConstantName = 'Shop Name' "
    Public GetShopGenName As String = "Select ConstantValue FROM Variables WHERE ConstantName = 'Shop Generic Name' "
    ''' <summary>
    ''' Returns the highest ConstantCode, for choosing the VarCode passed to InsertVariable.
    ''' </summary>
    Public GetMaxVCode As String = "Select MAX(ConstantCode) From Variables"
    Public GetACodes As String = "Select ConstantValue From Variables WHERE ConstantName = 'ACodes'"
    ''' <summary>
    ''' Includes inactive items, since there is no ISActive condition. Rows are sorted by category,
    ''' then by name.
    ''' </summary>
    Public SelectAllDrugs As String = "Select * From Items ORDER BY CategoryCode ASC, ItemName ASC"
    Public SelectAllGenerics As String = "Select * From Generics"
    Public SelectAllIndustryInf As String = "Select * From IndustryInf"
    Public SelectAllPrices As String = "Select * From Prices"
    Public SelectAllStockQty As String = "Select * From CurrentStock"
    Public SelectAllIndustry As String = "Select * From Industries"
    ''' <summary>
    ''' A field initializer, so its timestamp is fixed when the Sqltexts instance is constructed,
    ''' not when the statement runs. An instance kept for a long time writes its creation time.
    ''' </summary>
    Public UpdateLstOpnDate As String = "Update Variables SET ConstantValue = '" & Today.Year & "-" & Today.Month & "-" & Today.Day & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second & "' WHERE ConstantName = 'LstOpnDate'"
    ''' <summary>
    ''' Every sale line with its item's name, category and cost. Unlike FillFinanceBySalesDate, it
    ''' has no date range and no ISActive condition.
    ''' </summary>
    Public FillFinance As String = "SELECT        dailysales.DayOfYear, dailysales.SaleCode, dailysales.ItemCode, dailysales.Price, dailysales.NumberSold, dailysales.TotalCost, dailysales.StaffName, dailysales.`Date`, items.ItemName, items.CategoryCode, dailysales.Cost FROM dailysales INNER JOIN  items ON dailysales.ItemCode = items.ItemCode"
    ''' <summary>
    ''' Prices and CurrentStock are INNER JOINs, so an active item lacking either row is not listed.
    ''' currentstock.StockQty is selected twice.
    ''' </summary>
    Public FillItems As String = "SELECT  items.ItemCode, items.ItemName, items.CategoryCode, items.GenericCode, items.ManufacturerCode, items.UpdatedBy, items.Updated, categories.CategoryName,  categories.Location, generics.GenericName, generics.GeneralUse, generics.AdultDosageByWeight, generics.ChildrenDosage, currentstock.StockQty, currentstock.StockQty, currentstock.StockLimit, currentstock.HowUpdated, currentstock.UpdatedBy AS `Quantiity Updated By`, industries.ManufacturerName, industryinf.BatchNumber, industryinf.NafdacNumber, industryinf.ManufactureDate, industryinf.ExpiryDate, industryinf.Storage, industryinf.Warning, pharminf.ClinicalName, pharminf.ChemicalConstituents, pharminf.Pharmacology, pharminf.Indications, pharminf.Contraindications, pharminf.MissedDose, pharminf.DrugInteraction, prices.CostPrice, prices.RetailPrice, prices.WholesalePrice FROM            items INNER JOIN  prices ON items.ItemCode = prices.ItemCode INNER JOIN currentstock ON items.ItemCode = currentstock.ItemCode LEFT OUTER JOIN categories ON items.CategoryCode = categories.CategoryCode LEFT OUTER JOIN  generics ON items.GenericCode = generics.GenericCode LEFT OUTER JOIN  industryinf ON items.ItemCode = industryinf.ItemCode LEFT OUTER JOIN industries ON items.ManufacturerCode = industries.ManufacturerCode LEFT OUTER JOIN  pharminf ON generics.PharmaCode = pharminf.PharmaCode WHERE Items.ISActive = 1"
    Public SelectAllUsers As String = "Select * From Users"
    Public SelectAllCategories As String = "Select * From Categories"
End Class
