Imports System.IO
Imports Xunit
Imports TalnoDor

''' <summary>Items, categories, generics, clinical entries, manufacturers, their search and deletion, from TalnoDor's main window.</summary>
Public Class ItemsTests
    ''' <summary>
    ''' One shared generator serves every test instance, and Random is not thread-safe, so Tag locks
    ''' it.
    ''' </summary>
    Private Shared ReadOnly Rnd As New Random()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reset runs before every test in the
    ''' class.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    ' Six capital letters no other test uses; codes made from it sort below the seed codes (PHI, GN, MN), so MAX() stays theirs.
    Private Shared Function Tag() As String
        SyncLock Rnd
            ' Each letter is ChrW(65 + 0..25), so it falls between "A" and "Z".
            Return New String(Enumerable.Range(0, 6).Select(Function(i) ChrW(65 + Rnd.Next(26))).ToArray())
        End SyncLock
    End Function

    ' Logs in and clicks the main window's button for the job; returns the form it opened.
    Private Shared Function Open(Of T As Form)(job As String) As T
        Dim main = Programs.StartTalnoDor()
        ' The job is matched against the exact text of the first Button among the children of the
        ' main window's first control; if no button has that text, First throws
        ' InvalidOperationException and the test fails here.
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = job).PerformClick())
        Return Ui.MyForm(Of T)()
    End Function

    Private Shared Sub SetText(form As Control, ParamArray pairs As String())
        Ui.Run(Sub()
                   ' Pairs alternate control name and text, so SetText(f, "A", "1", "B", "2") sets
                   ' A to "1" and B to "2"; an odd count makes pairs(i + 1) overrun the array on
                   ' the last name.
                   For i = 0 To pairs.Length - 1 Step 2
                       Ui.Find(Of Control)(form, pairs(i)).Text = pairs(i + 1)
                   Next
               End Sub)
    End Sub

    Private Shared Sub Choose(form As Control, combo As String, value As Object)
        ' Setting SelectedValue selects by the combo's value member, so callers pass codes such as
        ' an item or category code, not the shown names.
        Ui.Run(Sub() Ui.Find(Of ComboBox)(form, combo).SelectedValue = value)
    End Sub

    Private Shared Sub Check(form As Control, box As String, value As Boolean)
        Ui.Run(Sub() Ui.Find(Of CheckBox)(form, box).Checked = value)
    End Sub

    Private Shared Sub NewCategory(code As String)
        ' The category's name is "Cat " followed by its code, and AddsACategory checks its own row
        ' by that same pattern.
        Programs.Sql("INSERT INTO Categories (CategoryCode, CategoryName, Location, UpdatedBy, UpDated) VALUES (@0, @1, 'Shelf', 'admin', NOW())", code, "Cat " & code)
    End Sub

    ' An item "Item <tag>" of code "IT<tag>" in its own category, with the rows Add_New_Item writes for it.
    Private Shared Function NewItem(tag As String, Optional generic As String = "GN00001") As String
        Dim code = "IT" & tag
        NewCategory("C" & tag)
        Programs.NewItem(code, "Item " & tag, "C" & tag, 100, 70, 90, 50)
        ' The item is first written with GN00001, so only a different generic needs this extra
        ' update; the tag "ABCDEF" with generic "GAABCDEF" gives item ITABCDEF in category CABCDEF
        ' with GenericCode GAABCDEF.
        If generic <> "GN00001" Then Programs.Sql("UPDATE Items SET GenericCode = @1 WHERE ItemCode = @0", code, generic)
        Return code
    End Function

    Private Shared Function Events(text As String) As Integer
        ' The text may sit anywhere in EventName; tags hold only capital letters, so LIKE meets no
        ' % or _ from them.
        Return CInt(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE @0", "%" & text & "%"))
    End Function

    <Fact>
    Public Sub AddsANewItemWithPricesStockAndFactoryDetails()
        Dim t = Tag()
        NewCategory(t)
        Dim form = Open(Of Add_New_Item)("Add New Item")
        ' This answer is registered before the category is chosen, because choosing it is what is
        ' expected to bring up that question.
        Ui.Answer("This seems to be a new Category", "Yes")
        ' From no choice, as a user picks it: the new category may be the one already shown.
        Ui.Run(Sub() Ui.Find(Of ComboBox)(form, "CategoryComboBox").SelectedIndex = -1)
        Choose(form, "CategoryComboBox", t)
        ' For the tag "KQZMRB" the expected item code is "KZ00001": the first and third letters of
        ' the category code followed by 00001.
        Dim code = t(0) & t(2) & "00001"
        Assert.Equal(code, Ui.Find(Of TextBox)(form, "ItmCodTextBox").Text)
        SetText(form, "ItemNameTextBox", "Item " & t, "StockQtyTextBox", "40", "StockLimitTextBox", "4", "UnitPriceTextBox", "250",
                "WSPriceTextBox", "200", "StorageTextBox", "Cool place", "BatchNoTextBox", "BT1", "NafdacNoTextBox", "NF1")
        Check(form, "BatchCheckBox", False)
        Check(form, "NafdacCheckBox", False)
        Ui.Run(Sub()
                   Ui.Find(Of System.Windows.Forms.DateTimePicker)(form, "ManDateTimePicker").Value = Today.AddMonths(-2)
                   Ui.Find(Of System.Windows.Forms.DateTimePicker)(form, "ExpDateTimePicker").Value = Today.AddYears(2)
               End Sub)
        Ui.Answer("Succcesfully added A New Item")
        Ui.Click(form, "AddItemButton")
        Ui.AssertAllAnswered()
        ' The item must be stored under the new category with the given name, and the next checks
        ' find its rows in IndustryInf, CurrentStock and Prices.
        Assert.Equal(t, Programs.Scalar("SELECT CategoryCode FROM Items WHERE ItemCode = @0 AND ItemName = @1", code, "Item " & t))
        Assert.Equal("BT1", Programs.Scalar("SELECT BatchNumber FROM IndustryInf WHERE ItemCode = @0", code))
        Assert.Equal(40.0, CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", code)))
        Assert.Equal(200.0, CDbl(Programs.Scalar("SELECT WholesalePrice FROM Prices WHERE ItemCode = @0 AND RetailPrice = 250", code)))
        ' Exactly one event naming the new code must be logged for the addition.
        Assert.Equal(1, Events("Code " & code))
    End Sub

    <Fact>
    Public Sub AddNewItemRefusesAnEmptyNameAndAZeroStock()
        Dim t = Tag()
        Dim form = Open(Of Add_New_Item)("Add New Item")
        ' With nothing entered, the name check is expected to fail first; the stock is then tried
        ' as 0 and as the non-numeric "ten", each expected to be refused.
        Ui.Answer("Item Name not Valid")
        Ui.Click(form, "AddItemButton")
        SetText(form, "ItemNameTextBox", "Item " & t, "StockQtyTextBox", "0")
        Ui.Answer("Stock Quantity not Valid")
        Ui.Click(form, "AddItemButton")
        SetText(form, "StockQtyTextBox", "ten")
        Ui.Answer("Stock Quantity not Valid")
        Ui.Click(form, "AddItemButton")
        Ui.AssertAllAnswered()
        ' Scalar returns an object, so the expected count is written 0L to match the boxed 64-bit
        ' value COUNT(*) gives.
        Assert.Equal(0L, Programs.Scalar("SELECT COUNT(*) FROM Items WHERE ItemName = @0", "Item " & t))
    End Sub

    <Fact>
    Public Sub EditsAnItemMakesItUnavailableAndChangesItsCategory()
        Dim t = Tag(), t2 = Tag()
        Dim code = NewItem(t)
        NewCategory(t2)
        Dim form = Open(Of EditExistingItem)("Edit Existing Item")
        Choose(form, "ItemNameComboBox", code)
        ' AddItemButton is expected to load the chosen item, shown by its name and the retail
        ' price 100 that NewItem gave it.
        Ui.Click(form, "AddItemButton")
        Assert.Equal("Item " & t, Ui.Find(Of TextBox)(form, "ItemNameTextBox").Text)
        Assert.Equal("100", Ui.Find(Of TextBox)(form, "RtlPriceTextBox").Text)
        SetText(form, "ItemNameTextBox", "Renamed " & t, "RtlPriceTextBox", "120", "WSPriceTextBox", "95", "StockQtyTextBox", "60")
        Ui.Run(Sub() Ui.Find(Of System.Windows.Forms.DateTimePicker)(form, "ExpDateTimePicker").Value = Today.AddYears(3))
        Check(form, "BatchCheckBox", False)
        Check(form, "NafdacCheckBox", False)
        Check(form, "IsActiveCheckBox", False)
        Ui.Answer("Item Succesfully Updated")
        Ui.Click(form, "UpdateButton")
        Ui.AssertAllAnswered()
        ' The expiry date is compared as the text "yyyy-MM-dd" of DATE(ExpiryDate), so the time
        ' part of the stored value plays no role; IsActive was cleared, so False is expected.
        Assert.Equal(New Object() {"Renamed " & t, False, 120.0, 60.0, Today.AddYears(3).ToString("yyyy-MM-dd")},
                     {Programs.Scalar("SELECT ItemName FROM Items WHERE ItemCode = @0", code), Programs.Scalar("SELECT ISActive FROM Items WHERE ItemCode = @0", code),
                      Programs.Scalar("SELECT RetailPrice FROM Prices WHERE ItemCode = @0", code), Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", code),
                      Programs.Scalar("SELECT CAST(DATE(ExpiryDate) AS CHAR) FROM IndustryInf WHERE ItemCode = @0", code)})
        Check(form, "IsActiveCheckBox", True)
        Ui.Answer("Item Succesfully Updated")
        Ui.Click(form, "UpdateButton")
        ' Checking the box again and updating must set the item active once more.
        Assert.Equal(True, Programs.Scalar("SELECT ISActive FROM Items WHERE ItemCode = @0", code))
        ' Loading the item again and answering Yes to both questions moves it to the second, new
        ' category.
        Ui.Click(form, "AddItemButton")
        Ui.Answer("Change the Category", "Yes")
        Ui.Answer("This seems to be a new Category", "Yes")
        Choose(form, "CategoryComboBox", t2)
        ' As on adding, the new code is built from the first and third letters of the new category
        ' code plus 00001.
        Dim newCode = t2(0) & t2(2) & "00001"
        Assert.Equal(newCode, Ui.Find(Of TextBox)(form, "ItmCodTextBox").Text)
        Ui.Answer("Item Succesfully Updated")
        Ui.Click(form, "UpdateButton")
        Ui.AssertAllAnswered()
        Assert.Equal(t2, Programs.Scalar("SELECT CategoryCode FROM Items WHERE ItemCode = @0 AND ItemName = @1", newCode, "Renamed " & t))
        Assert.Equal(120.0, Programs.Scalar("SELECT RetailPrice FROM Prices WHERE ItemCode = @0", newCode))
        ' The item must now exist only under the new code with its name and retail price 120 kept,
        ' and no row may remain under the old code.
        Assert.Equal(0L, Programs.Scalar("SELECT COUNT(*) FROM Items WHERE ItemCode = @0", code))
    End Sub

    <Fact>
    Public Sub SearchesItemInformationByEveryMode()
        Dim t = Tag()
        ' A clinical entry and a generic tied to it give the item distinct texts to be found by
        ' each search mode.
        Programs.Sql("INSERT INTO PharmInf (PharmaCode, ClinicalName, Pharmacology, UpdatedBy, UpDated) VALUES (@0, @1, @2, 'admin', NOW())", "PA" & t, "Clin " & t, "Pharm " & t)
        Programs.Sql("INSERT INTO Generics (GenericCode, GenericName, PharmaCode, GeneralUse, AdultDosageByWeight, ChildrenDosage, UpdatedBy, UpDated) VALUES (@0, @1, @2, @3, 'One', 'Half', 'admin', NOW())", "GA" & t, "Gen " & t, "PA" & t, "Use " & t)
        Dim code = NewItem(t, "GA" & t)
        Dim form = Open(Of CheckItemInfo)("Check Item Information")
        Dim grid = Ui.Find(Of DataGridView)(form, "QuickInfDataGridView")
        ' The position of each search in this array is used as the SearchModeComboBox index: index
        ' 0 picks the item from NameComboBox, the others type generic name, clinical name, general
        ' use, pharmacology, item name and item code in that order.
        For Each search In {"", "Gen " & t, "Clin " & t, "Use " & t, "Pharm " & t, "Item " & t, code}
            Ui.Click(form, "ClearButtonX")
            ' The same array literal is rebuilt so Array.IndexOf gives the mode index of the
            ' current search.
            Ui.Run(Sub() Ui.Find(Of ComboBox)(form, "SearchModeComboBox").SelectedIndex = Array.IndexOf({"", "Gen " & t, "Clin " & t, "Use " & t, "Pharm " & t, "Item " & t, code}, search))
            If search = "" Then Choose(form, "NameComboBox", code) Else SetText(form, "NameTextBoxX", search)
            Ui.Click(form, "SearchButton")
            ' Every mode must return exactly one row, this item, since each search text carries
            ' the unique tag.
            Assert.Equal({code}, Ui.Run(Function() grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ItemCode").Value)).ToArray()))
        Next
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub SearchSaysWhenNoItemIsFound()
        Dim form = Open(Of CheckItemInfo)("Check Item Information")
        ' Index 5 is the item-name mode used in the loop above, and the text holds a fresh tag, so
        ' nothing can match.
        Ui.Run(Sub() Ui.Find(Of ComboBox)(form, "SearchModeComboBox").SelectedIndex = 5)
        SetText(form, "NameTextBoxX", "No such item " & Tag())
        Ui.Answer("No Item Found in Database")
        Ui.Click(form, "SearchButton")
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub AddsACategory()
        Dim t = Tag()
        NewItem(t)   ' EditExistingItem cannot open on an empty Items table
        Dim form = Open(Of EditExistingItem)("Edit Existing Item")
        Ui.OnForm("New_Category", Sub(f)
                                      SetText(f, "CodeTextBox", t, "NameTextBox", "Cat " & t, "LocationTextBox", "Shelf " & t)
                                      Ui.Click(f, "AddButton")
                                  End Sub)
        Ui.Answer("Are You Sure All Fields", "OK")
        Ui.Answer("Succcesfully added A NewCategory")
        ' The New_Category handler runs while AddCatButton's click is handled, so it fills in and
        ' submits that form before the expected messages are checked.
        Ui.Click(form, "AddCatButton")
        Ui.AssertAllAnswered()
        Assert.Equal("Shelf " & t, Programs.Scalar("SELECT Location FROM Categories WHERE CategoryCode = @0 AND CategoryName = @1", t, "Cat " & t))
        Assert.Equal(1, Events("CategoryCode " & t))
        ' The category combo on the edit form must be reloaded so that its table holds the new
        ' code.
        Assert.Contains(t, Ui.Run(Function() DirectCast(Ui.Find(Of ComboBox)(form, "CategoryComboBox").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("CategoryCode"))).ToList()))
    End Sub

    <Fact>
    Public Sub AddsAClinicalEntryAndAGenericDrugWithItsCode()
        Dim t = Tag()
        Dim form = Open(Of Add_New_Item)("Add New Item")
        Dim pharmaCode As String = Nothing
        ' The generic form's handler itself waits for the clinical form, which opens from
        ' AddPharmaNameButton inside it, so the two dialogs are handled in that nested order.
        Ui.OnForm("NewGenericDrug",
                  Sub(g)
                      Ui.OnForm("NewClinicalDrug",
                                Sub(c)
                                    SetText(c, "PharmaNameTextBox", "Clin " & t, "ChemConstituentTextBox", "Chem " & t, "IndicationsTextBox", "Ind " & t, "ContradictionsTextBox", "Contra " & t,
                                            "PhCologyTextBox", "Pharm " & t, "PharmaDoseTextBox", "Dose " & t, "CBNameTextBox", "Brand " & t, "CGNameTextBox", "Gen " & t)
                                    Ui.Click(c, "AddNewButtonX")
                                End Sub)
                      Ui.Answer("Are You Sure All Fields", "Yes")
                      Ui.Answer("PHI")
                      Ui.Answer("Succcesfully added A New Clinical Item")
                      Ui.Click(g, "AddPharmaNameButton")
                      ' The clinical code is made by the program, so it is read back by the
                      ' clinical name before the generic is tied to it.
                      pharmaCode = CStr(Programs.Scalar("SELECT PharmaCode FROM PharmInf WHERE ClinicalName = @0", "Clin " & t))
                      Choose(g, "PharmacologicalNameComboBox", pharmaCode)
                      ' The apostrophe in "Gen's" checks that quoting is handled: the name must be
                      ' stored with it intact, as asserted below.
                      SetText(g, "GenericNameTextBox", "Gen's " & t, "GenericUseTextBox", "Use " & t, "AdultDoseTextBox", "Adult " & t, "OtherInfoTextBox", "Other " & t)
                      Ui.Answer("Are You Sure All Fields", "OK")
                      Ui.Answer("Succcesfully added A New Generic Drug")
                      Ui.Click(g, "AddNewGButtonX")
                      Ui.Click(g, "CloseButtonX")
                  End Sub)
        ' MAX is read before the click, because the whole handler, including adding the generic,
        ' runs during that click.
        Dim lastCode = CStr(Programs.Scalar("SELECT MAX(GenericCode) FROM Generics"))
        Ui.Click(form, "NewGenericButton")
        Ui.AssertAllAnswered()
        Assert.Equal(New Object() {"Pharm " & t, "Ind " & t, "Brand " & t, "Dose " & t},
                     {Programs.Scalar("SELECT Pharmacology FROM PharmInf WHERE PharmaCode = @0", pharmaCode), Programs.Scalar("SELECT Indications FROM PharmInf WHERE PharmaCode = @0", pharmaCode),
                      Programs.Scalar("SELECT ComBName FROM PharmInf WHERE PharmaCode = @0", pharmaCode), Programs.Scalar("SELECT Dosage FROM PharmInf WHERE PharmaCode = @0", pharmaCode)})
        ' For a last code "GN00007", Substring(2) gives "00007", 7 + 1 = 8, and the expected new
        ' code is "GN00008".
        Dim nextCode = "GN" & (CInt(lastCode.Substring(2)) + 1).ToString("00000")
        Assert.Equal("Gen's " & t, Programs.Scalar("SELECT GenericName FROM Generics WHERE GenericCode = @0 AND PharmaCode = @1 AND GeneralUse = @2 AND OtherInfo = @3", nextCode, pharmaCode, "Use " & t, "Other " & t))
        ' The generic combo on the item form must list the new code once the generic form is
        ' closed.
        Assert.Contains(nextCode, Ui.Run(Function() DirectCast(Ui.Find(Of ComboBox)(form, "GenericNameComboBox").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("GenericCode"))).ToList()))
    End Sub

    <Fact>
    Public Sub ImportsDrugDescriptionsFromAFolderOfTaggedTexts()
        Dim t = Tag()
        Dim folder = Path.Combine(Programs.Documents, "drugs-" & t)
        For Each name In {"One" & t, "Two" & t}
            Directory.CreateDirectory(Path.Combine(folder, name))
            ' Each medicine gets a subfolder holding one text file named after it, its fields
            ' wrapped in tags such as BrandName and Dosage.
            File.WriteAllText(Path.Combine(folder, name, name & ".txt"),
                "<BrandName>Brand " & name & "</BrandName><GenericName>Gen " & name & "</GenericName><ClinicalName>Clin " & name & "</ClinicalName>" &
                "<Pharmacology>Pharm " & name & "</Pharmacology><Dosage>Dose " & name & "</Dosage><Indications>Ind " & name & "</Indications>")
        Next
        Ui.OnForm("DialogForm", Sub(f)
                                           ' The folder dialog is found by reflection as the first
                                           ' public or non-public instance field of the form whose
                                           ' value is a FolderBrowserDialog; setting DialogResult
                                           ' to OK then closes the form as if the user had
                                           ' confirmed.
                                           Dim dialog = f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).
                                               Select(Function(x) x.GetValue(f)).OfType(Of FolderBrowserDialog)().First()
                                           dialog.SelectedPath = folder
                                           f.DialogResult = DialogResult.OK
                                       End Sub)
        Open(Of Testing)("Import Drug Texts")
        Ui.AssertAllAnswered()
        For Each name In {"One" & t, "Two" & t}
            ' CONCAT_WS joins the five stored fields with "|", so a single comparison checks all
            ' of them, and only entries whose code starts with PHI count.
            Assert.Equal("Brand " & name & "|Gen " & name & "|Pharm " & name & "|Dose " & name & "|Ind " & name,
                         Programs.Scalar("SELECT CONCAT_WS('|', ComBName, ComGName, Pharmacology, Dosage, Indications) FROM PharmInf WHERE ClinicalName = @0 AND PharmaCode LIKE 'PHI%'", "Clin " & name))
        Next
    End Sub

    <Fact>
    Public Sub AddsAManufacturer()
        Dim t = Tag()
        Dim form = Open(Of Add_New_Item)("Add New Item")
        Ui.OnForm("NewManufacturer", Sub(f)
                                         SetText(f, "NameTextBox", "Maker " & t, "LocationTextBox", "Town " & t)
                                         Ui.Click(f, "AddButton")
                                     End Sub)
        Ui.Answer("Are You Sure All Fields", "OK")
        Ui.Answer("Succcesfully added A New Manufacturer")
        Ui.Click(form, "NewManButton")
        Ui.AssertAllAnswered()
        Dim code = CStr(Programs.Scalar("SELECT ManufacturerCode FROM Industries WHERE ManufacturerName = @0 AND ManufacturerAddress = @1", "Maker " & t, "Town " & t))
        ' The code the program gives a manufacturer must be MN followed by digits, and exactly one
        ' event must name it.
        Assert.Matches("^MN\d+$", code)
        Assert.Equal(1, Events("Manufacturer of Code " & code))
        Assert.Contains(code, Ui.Run(Function() DirectCast(Ui.Find(Of ComboBox)(form, "ManComboBox").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ManufacturerCode"))).ToList()))
    End Sub

    <Fact>
    Public Sub ChangesTheIndustryInformationOfSeveralItems()
        Dim codes = {NewItem(Tag()), NewItem(Tag())}
        Dim form = Open(Of ChangeIndustry_Inf)("Change Industry Information")
        Dim grid = Ui.Find(Of DataGridView)(form, "QuickInfDataGridView")
        For Each code In codes
            ' Each search is expected to add its item to the grid, so after both the grid holds
            ' two rows.
            Choose(form, "NameComboBox", code)
            Ui.Click(form, "SearchButton")
        Next
        Ui.Run(Sub()
                   For Each row As DataGridViewRow In grid.Rows
                       ' Each row's batch number is set to "New " plus its own item code, so each
                       ' can be checked apart after the update.
                       row.Cells("BatchNumber").Value = "New " & CStr(row.Cells("ItemCode").Value)
                   Next
               End Sub)
        Ui.Answer("Industry Information Of : 2 Items Updated")
        Ui.Click(form, "UpdateButton")
        Ui.AssertAllAnswered()
        For Each code In codes
            Assert.Equal("New " & code, Programs.Scalar("SELECT BatchNumber FROM IndustryInf WHERE ItemCode = @0", code))
            ' This event text has no space between ItemCode and the code.
            Assert.Equal(1, Events("ItemCode" & code))
        Next
    End Sub

    <Fact>
    Public Sub DeletesAnItemAGenericAStaffMemberAndACustomer()
        Dim t = Tag()
        Dim code = NewItem(t)
        ' The tag with "G" added gives a second item, such as ITABCDEFG, that uses the generic
        ' deleted below.
        Dim ofGeneric = NewItem(t & "G", "GA" & t)
        Programs.Sql("INSERT INTO Generics (GenericCode, GenericName, PharmaCode, GeneralUse, AdultDosageByWeight, ChildrenDosage, UpdatedBy, UpDated) VALUES (@0, @1, 'PHI0001', 'Use', 'One', 'Half', 'admin', NOW())", "GA" & t, "Gen " & t)
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, PrivilegeInt) VALUES (@0, 'Staff', @0, 'x', 1)", "u" & t)
        Programs.Sql("INSERT INTO Customers (CustomerName, UpdatedBy, UpDated) VALUES (@0, 'admin', NOW())", "Cust " & t)
        Dim customer = Programs.Scalar("SELECT CustomerID FROM Customers WHERE CustomerName = @0", "Cust " & t)
        Dim form = Open(Of DeleteDBObject)("Delete from Database")
        ' Each tuple holds the radio button, the value to pick and the word in the success
        ' message; the values go through CObj so that the customer ID, an Object from Scalar, fits
        ' the same tuple type.
        For Each pick In {("ItemRadioButton", CObj(code), "Item"), ("GenericRadioButton", CObj("GA" & t), "Generic Name"), ("StaffRadioButton", CObj("u" & t), "Staff"), ("CustomerRadioButton", customer, "Customer")}
            Ui.Run(Sub() Ui.Find(Of RadioButton)(form, pick.Item1).Checked = True)
            Choose(form, "DeleteComboBox", pick.Item2)
            Ui.Answer("Are you sure you want to delete", "Yes")
            Ui.Answer(pick.Item3 & " Succesfully Deleted!")
            Ui.Click(form, "DeleteButton")
        Next
        Ui.AssertAllAnswered()
        ' Five counts are added in one query, so any leftover item, price, generic, user or
        ' customer makes the sum nonzero.
        Assert.Equal(0L, Programs.Scalar("SELECT (SELECT COUNT(*) FROM Items WHERE ItemCode = @0) + (SELECT COUNT(*) FROM Prices WHERE ItemCode = @0) + (SELECT COUNT(*) FROM Generics WHERE GenericCode = @1) + (SELECT COUNT(*) FROM Users WHERE Username = @2) + (SELECT COUNT(*) FROM Customers WHERE CustomerID = @3)", code, "GA" & t, "u" & t, customer))
        Assert.Equal(1, Events("ItemCode" & code))
        ' Deleting the generic must leave the item that used it pointing at GN00001 again, not
        ' removed.
        Assert.Equal("GN00001", Programs.Scalar("SELECT GenericCode FROM Items WHERE ItemCode = @0", ofGeneric))
    End Sub

    <Fact>
    Public Sub DeleteSaysNotFoundWhenNothingMatches()
        Dim code = NewItem(Tag())
        Dim form = Open(Of DeleteDBObject)("Delete from Database")
        Choose(form, "DeleteComboBox", code)
        ' The rows go after the combo has picked the item, so the form still offers a code the
        ' database no longer holds, and delete is expected to report Not Found.
        Programs.Sql("DELETE FROM Items WHERE ItemCode = @0", code)
        Programs.Sql("DELETE FROM Prices WHERE ItemCode = @0", code)
        Programs.Sql("DELETE FROM CurrentStock WHERE ItemCode = @0", code)
        Programs.Sql("DELETE FROM IndustryInf WHERE ItemCode = @0", code)
        Ui.Answer("Are you sure you want to delete", "Yes")
        Ui.Answer("Not Found")
        Ui.Click(form, "DeleteButton")
        Ui.AssertAllAnswered()
    End Sub
End Class
