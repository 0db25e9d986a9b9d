Imports MySql.Data.MySqlClient

''' <summary>
''' Form for registering a new stock item. Loading fills the lookup combo boxes. Choosing a category
''' proposes an item code through GetNewCode. Assign checks every input and copies it into the
''' public fields. AddItemButton_Click then writes the item, its batch and licence details, its
''' starting stock and its prices in one transaction, and logs an event afterwards.
''' </summary>
Public Class Add_New_Item

    'Public Declarations for Results Outside the Form
    Public ItemName As String
    ''' <summary>
    ''' Filled by GetNewCode when the category changes, and then read back again from the item code
    ''' box in Assign, so any code the user typed by hand wins.
    ''' </summary>
    Public NewItemCode As String
    Public GenericCode As String
    Public CategoryCode As String
    Public Warning As String
    Public ManufacturerCode As String

    ''' <summary>
    ''' Assign only checks that this is numeric, so zero or a negative wholesale price is accepted.
    ''' </summary>
    Public WSPrice As Double

    Public ManDate As Date 'holds manufacture date
    Public ExpDate As Date 'holds expiry date
    Public BatchNo As String 'holds Batch Number
    Public NafdacNo As String 'holds Nafdac Register Number
    Public Storage As String 'holds storage details of item
    ''' <summary>
    ''' Assign accepts only values above 0.1, so "0.1" is rejected and "0.2" is accepted.
    ''' </summary>
    Public StockQty As Double 'holds (initial stock) qantity of type newly registered to shop
    ''' <summary>
    ''' Kept as text even though Assign requires it to be numeric and above 0.1.
    ''' </summary>
    Public UnitPrice As String 'holds item unit price  as specified by shop
    Public StockLimit As Double 'hold the value of the minimum quantity to sell
    ''' <summary>
    ''' Loading sets this to True.
    ''' </summary>
    Public Add As Boolean 'if value is false then this screen is being called to edit

    'local declarations
    Dim Queries As New Sqltexts
    ''' <summary>
    ''' One connection is shared by every method here; each database step opens it if needed, and
    ''' the Finally blocks close it again.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' One command object is reused for every statement, so each step overwrites CommandText, and
    ''' the insert path also sets and clears Transaction on it.
    ''' </summary>
    Dim Acom As New MySqlCommand
    Dim ADA As MySqlDataAdapter
    ''' <summary>
    ''' The lookup tables are kept as fields so they stay bound as combo data sources; each fill
    ''' clears its table first so rows are not duplicated.
    ''' </summary>
    Dim Categories As New DataTable
    Dim Generics As New DataTable
    Dim Industries As New DataTable
    Dim Items As New DataTable
    ''' <summary>
    ''' Stays False until every combo box is bound, so the SelectedIndexChanged events fired by
    ''' binding do not trigger code generation.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Add_New_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loading()
        CategoryComboBox.Enabled = True
    End Sub

    Public Sub Loading()
        Try
            ' Copies the signed-in user from settings into variables defined outside this form;
            ' StaffUserName is the name written with every event and error log row.
            StaffName = My.Settings.Surname & " " & My.Settings.Firstname
            StaffUserName = My.Settings.Username
            StaffPassword = My.Settings.Password
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString
            StaffLoggedIn = False
            ' Must be set before any query runs; the adapters are given the connection directly,
            ' but every ExecuteScalar and ExecuteNonQuery relies on this.
            Acom.Connection = Acon
            FillItemsCombo()
            FillcategoriesCombo()
            FillGenericsCombo()
            FillManufacturerCombo()
            Me.BackColor = Color.Aqua
            ' Set after the fills, so a failed fill skips it and category changes never generate
            ' codes.
            Loaded = True
            Add = True

        Catch MyEx As MySqlException
            MsgBox("connection to sever disconnected")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FillItemsCombo()
        Try

            ADA = New MySqlDataAdapter(Queries.GetAllItems, Acon)
            Items.Clear()
            ADA.Fill(Items)
            ItemNameComboBox.DataSource = Items
            ItemNameComboBox.DisplayMember = "ItemName"
            ' Item names are shown with their category code as the value.
            ItemNameComboBox.ValueMember = "CategoryCode"
        Catch MyEx As MySqlException
            MsgBox("connection to sever disconnected")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates inputs in a fixed order and stops at the first failure with a message, returning
    ''' False. Passing checks write the public fields as they go, so a failed run leaves earlier
    ''' fields updated. Some checks ask Yes/No and fall back to default codes or "NYS" instead of
    ''' failing.
    ''' </summary>
    Private Function Assign() As Boolean
        'This function assigns the data from the fields and validates it
        'assigns itemname and verifies if correct
        If ItemNameTextBox.Text <> "" Then
            ItemName = ItemNameTextBox.Text
        Else
            MsgBox("Item Name not Valid", , "Data Input Error")
            Return False
        End If

        ' AndAlso short-circuits, so the comparison with 0.1 only runs on text that IsNumeric has
        ' accepted, and non-numeric text cannot raise a conversion error here.
        If (StockQtyTextBox.Text <> "") AndAlso IsNumeric(StockQtyTextBox.Text) AndAlso (StockQtyTextBox.Text > 0.1) Then
            StockQty = StockQtyTextBox.Text
        Else
            MsgBox("Stock Quantity not Valid", , "Data Input Error")
            Return False
        End If

        If (StockLimitTextBox.Text <> "") AndAlso IsNumeric(StockLimitTextBox.Text) AndAlso (StockLimitTextBox.Text > 0.1) Then
            StockLimit = StockLimitTextBox.Text
        Else
            MsgBox("Stock Limit not Valid", , "Data Input Error")
            Return False
        End If

        If (UnitPriceTextBox.Text <> "") AndAlso IsNumeric(UnitPriceTextBox.Text) AndAlso (UnitPriceTextBox.Text > 0.1) Then
            UnitPrice = UnitPriceTextBox.Text
        Else
            MsgBox("Unit Price not Valid", , "Data Input Error")
            Return False
        End If

        If WSPriceTextBox.Text <> "" AndAlso IsNumeric(WSPriceTextBox.Text) Then
            WSPrice = WSPriceTextBox.Text
        Else
            MsgBox("Wholesale Price not Valid", , "Data Input Error")
            Return False
        End If


        If ItmCodTextBox.Text <> "" Then
            NewItemCode = ItmCodTextBox.Text
        Else
            MsgBox("Item Code not Valid", , "Data Input Error")
            Return False
        End If

        'assigns and verifies storage data
        If StorageTextBox.Text <> "" Then
            Storage = StorageTextBox.Text
        Else
            MsgBox("Storage Input not Valid", , "Data Input Error")
            Return False
        End If

        ' Warning is optional; when the box is empty the field keeps whatever value it already
        ' held.
        If WarningTextBox.Text <> "" Then
            Warning = WarningTextBox.Text
        End If


        ' Checks the displayed text rather than SelectedValue, so any non-empty text passes and
        ' CategoryCode takes whatever SelectedValue holds.
        If CategoryComboBox.Text <> "" Then
            CategoryCode = CategoryComboBox.SelectedValue
        Else
            MsgBox("Warning Input not Valid for Categories", , "Data Input Error")
            Return False
        End If

        ' When no generic is selected and the user agrees, the fixed code GN00001 is used instead.
        If GenericNameComboBox.SelectedValue IsNot Nothing Then
            GenericCode = GenericNameComboBox.SelectedValue
        Else
            Select Case MsgBox("Item has no Generic Name Set  Continue?", MsgBoxStyle.YesNo, "Data Input Error")
                Case MsgBoxResult.No
                    Return False
            End Select
            GenericCode = "GN00001"
        End If

        If ManComboBox.SelectedValue IsNot Nothing Then
            ManufacturerCode = ManComboBox.SelectedValue
        Else
            Select Case MsgBox("Item has no Manufacturer Name Set.  Continue?", MsgBoxStyle.YesNo, "Data Input Error")
                Case MsgBoxResult.No
                    Return False
            End Select
            ManufacturerCode = "MN0001"
        End If

        'Verifies Manufacuring and expiry date
        Dim MaxExpTime As New TimeSpan(1560, 0, 0, 0)
        If (Today - ManDateTimePicker.Value).Days < MaxExpTime.Days Then
            ManDate = ManDateTimePicker.Value
        Else

            MsgBox("Item Should Have Expired about: " & CInt(((Today - ManDateTimePicker.Value).Days) / 365) & " Years ago," & ControlChars.NewLine & "Please Manufacturing date is too Old")
            Return False
        End If

        ' The expiry date must be more than 90 whole days ahead; 90 days or fewer only asks for
        ' confirmation, and Yes still keeps the chosen date.
        Dim MinExpTime As New TimeSpan(90, 0, 0, 0)
        Dim ExpToday As New TimeSpan
        ExpToday = ExpDateTimePicker.Value - Today
        If ExpToday.Days > MinExpTime.Days Then
            ExpDate = ExpDateTimePicker.Value
        Else
            Select Case MsgBox("Item Will soon Please Expiry date is too Near!" & ControlChars.NewLine & "Still Add Item?", MsgBoxStyle.YesNo, "Input Validation")
                Case MsgBoxResult.Yes
                    ExpDate = ExpDateTimePicker.Value
                Case MsgBoxResult.No
                    Return False
            End Select
        End If
        ' A checked box means the item has no batch number; after confirmation the placeholder
        ' "NYS" is stored. An unchecked box with an empty text box asks before using the same
        ' placeholder.
        If BatchCheckBox.Checked Then
            Select Case MsgBox("No Batch Number box is Checked(True),  Continue Without Setting?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.No
                    Return False
                Case MsgBoxResult.Yes
                    BatchNo = "NYS"
            End Select
        ElseIf BatchCheckBox.Checked = False Then
            If BatchNoTextBox.Text <> "" Then
                BatchNo = BatchNoTextBox.Text
            Else
                Select Case MsgBox("Please Set Item Batch Number, else Check the Box Before It!" & ControlChars.NewLine & _
                                   "Do You want to Continue without Setting It?", MsgBoxStyle.YesNo, "Data Input Error")
                    Case MsgBoxResult.No
                        Return False
                    Case MsgBoxResult.Yes
                        BatchNo = "NYS"
                End Select

            End If
        Else
            BatchNo = "NYS"
        End If
        ' Same rule as the batch number: a checked box or an empty box that the user confirms
        ' stores "NYS".
        If NafdacCheckBox.Checked Then
            Select Case MsgBox("No Nafdac Number box is Checked(True),  Continue Without Setting?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.No
                    Return False
                Case MsgBoxResult.Yes
                    NafdacNo = "NYS"
            End Select

        ElseIf NafdacCheckBox.Checked = False Then
            If NafdacNoTextBox.Text <> "" Then
                NafdacNo = NafdacNoTextBox.Text
            Else
                Select Case MsgBox("Please Set Item Nafdac Number, else Check the Box Before It!" & ControlChars.NewLine & _
                                   "Do You want to Continue without Setting It?", MsgBoxStyle.YesNo, "Data Input Error")
                    Case MsgBoxResult.No
                        Return False
                    Case MsgBoxResult.Yes
                        NafdacNo = "NYS"
                End Select

            End If
        Else
            NafdacNo = "No Nafdac Number"
        End If

        Return True

    End Function

    'Some Combobox Methods

    Private Sub FillGenericsCombo()
        ADA = New MySqlDataAdapter(Queries.GetGenerics, Acon)
        Generics.Clear()
        ADA.Fill(Generics)
        GenericNameComboBox.DataSource = Generics
        GenericNameComboBox.DisplayMember = "GenericName"
        GenericNameComboBox.ValueMember = "GenericCode"
    End Sub
    Private Sub FillcategoriesCombo()
        ADA = New MySqlDataAdapter(Queries.GetCategories, Acon)
        Categories.Clear()
        ADA.Fill(Categories)
        CategoryComboBox.DataSource = Categories
        CategoryComboBox.DisplayMember = "CategoryName"
        CategoryComboBox.ValueMember = "CategoryCode"
    End Sub
    Private Sub FillManufacturerCombo()
        ADA = New MySqlDataAdapter(Queries.GetIndustries, Acon)
        Industries.Clear()
        ADA.Fill(Industries)
        ManComboBox.DataSource = Industries
        ManComboBox.DisplayMember = "ManufacturerName"
        ManComboBox.ValueMember = "ManufacturerCode"
    End Sub

    'Function to Generate New Code for Items
    Private Function GetNewCode(ByVal CategoryCode As String) As String
        Dim temp1, temp2 As String
        Dim Position As Integer
        Dim NewCode As String

        Try
            Acom.CommandText = Queries.GetlastitemCode(CategoryCode)
            If Acon.State <> ConnectionState.Open Then
                Acon.Open()
            End If
            ' DBNull means the category has no items yet. Yes builds a code from the first and
            ' third characters of the category code, so ABC gives AC00001; a category code shorter
            ' than three characters raises an exception, which is handled below. No falls through
            ' to return "".
            If Acom.ExecuteScalar Is DBNull.Value Then
                Select Case MsgBox("This seems to be a new Category" & ControlChars.NewLine & _
                                   "Do you want to Enter a Starting code or Autogenerate" & ControlChars.NewLine & _
                                   "If to Autogenerate Click Yes; Please View Documentaion on how to form a  unique Code", MsgBoxStyle.YesNo, "Input Validation")
                    Case MsgBoxResult.Yes
                        NewCode = CategoryCode(0) & CategoryCode(2) & "00001"
                        Return NewCode
                End Select

            ElseIf Acom.ExecuteScalar IsNot DBNull.Value Then 'code to generate number
                'extract a digit
                temp1 = Acom.ExecuteScalar

                'find the first digit
                While Position <> temp1.Length
                    If IsNumeric(temp1.Substring(Position, 1)) Then
                        Exit While
                    End If
                    Position += 1
                End While
                'pad it out with zeros
                temp1 = temp1.Substring(0, Position) & 1 & temp1.Substring(Position)
                'increment it
                temp2 = CInt(temp1.Substring(Position)) + 1
                'chop off its inserted 1
                temp2 = temp2.Substring(1)
                'attach it to category codes
                temp2 = temp1.Substring(0, Position) & temp2
                'set function to return string
                NewCode = temp2
                Return NewCode
            End If
        Catch ex As Exception
            ' Shows and logs the error through InsertError; the inner Try swallows any failure of
            ' the logging itself.
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try

            MsgBox(" Cannot AutoGenerate Restart Application", , ex.ToString())

        Finally
            Try
                Acon.Close()
            Catch exx As Exception
            End Try
        End Try
        ' Reached when the user declines to autogenerate or an exception occurred, so callers
        ' receive an empty code.
        Return ""
    End Function

    'Buttons and Triggers Click Events
    Private Sub AddItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemButton.Click
        Dim msg, Eventdescription As String
        ' Nothing is written unless every check in Assign passes; the items combo is still
        ' refreshed below in either case.
        If Assign() Then
            Try

                Acom.CommandText = Queries.InsertNewItem(NewItemCode, ItemName, CategoryCode, GenericCode, ManufacturerCode, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                ' The item, batch and licence details, starting stock and prices share NewItemCode
                ' and are written inside one transaction, so either all four rows are kept or none
                ' are.
                Acom.Transaction = Acon.BeginTransaction()
                Acom.ExecuteNonQuery()
                Acom.CommandText = Queries.InsertIndustryInfs(NewItemCode, BatchNo, NafdacNo, ManDate, ExpDate, Storage, Warning, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
                Acom.CommandText = Queries.InsertCurrentStock(NewItemCode, StockQty, StockLimit, "Starting Stock Amount", StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
                Acom.CommandText = Queries.InsertPrices(NewItemCode, UnitPrice, WSPrice, StaffUserName, Date.Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
                Acom.Transaction.Commit()
                ' Cleared after commit so the event insert below and any error insert run outside
                ' the finished transaction, and so the catch block does not roll back an already
                ' committed transaction.
                Acom.Transaction = Nothing
                ' Resets the code, name, generic, manufacturer, dates and text defaults; the
                ' quantity, limit, price and category inputs keep their values.
                ClearAll()
                msg = "You have Succcesfully added A New Item to your Shop Inventory" & vbCr & "Item Code = : " & NewItemCode & vbCr & "Item Name = : " & ItemName
                MsgBox(msg)
                LastAToolStripStatusLabel.Text = ItemName
                Eventdescription = "Added NewItem of Name " & ItemName & " & Code " & NewItemCode
                ' Logged after the commit, so if this insert fails the catch runs, but the item
                ' rows are already saved and no rollback happens.
                Acom.CommandText = Queries.InsertEvent(Eventdescription, StaffUserName, Date.Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

            Catch ex As Exception
                Try
                    ' Transaction is Nothing when the failure happened before BeginTransaction or
                    ' after the commit, so the rollback is only tried when one is open.
                    If Acom.Transaction IsNot Nothing Then
                        Acom.Transaction.Rollback()
                    End If
                Catch exr As Exception
                End Try
                Acom.Transaction = Nothing
                Try
                    MsgBox(ex.Message, , "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception
                End Try
            Finally
                Try
                    Acon.Close()
                Catch ex3 As Exception
                End Try
            End Try
        End If

        ' Runs after every click, whether the insert succeeded, failed or was stopped by
        ' validation.
        FillItemsCombo()

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Select Case MsgBox("Are You Sure You Want To Close this Wiindow?", vbYesNo, "Close Window")
            Case vbYes
                Me.Close()
        End Select
    End Sub

    Private Sub CategoryComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryComboBox.SelectedIndexChanged
        ' Ignored until Loading finishes, because binding the data source raises this event while
        ' the combo boxes are still being filled.
        If Loaded Then
            Try
                CategoryCode = CategoryComboBox.SelectedValue
                If CategoryCode IsNot DBNull.Value And CategoryCode <> "" Then
                    ' Any category change overwrites the item code box, discarding a code the user
                    ' typed by hand.
                    NewItemCode = GetNewCode(CategoryCode)
                    ItmCodTextBox.Text = NewItemCode
                End If
            Catch ex As Exception
                Try
                    MsgBox(ex.Message, , "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception

                Finally
                    Try
                        If Acon.State = ConnectionState.Open Then
                            Acon.Close()
                        End If
                    Catch ex3 As Exception
                    End Try
                End Try
            End Try

        End If
    End Sub

    Private Sub AddCatButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCatButton.Click
        Dim res As DialogResult
        ' New_Category is used through its default form instance; the category list is only
        ' refilled when that dialog returns OK.
        New_Category.Location = AddCatButton.Location
        res = New_Category.ShowDialog
        If res = DialogResult.OK Then
            FillcategoriesCombo()

        Else
            MsgBox("No New category Added")
        End If
    End Sub

    Private Sub NewGenericButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGenericButton.Click
        ' The generic list is refilled however the dialog closed, so additions always show up.
        NewGenericDrug.Location = NewGenericButton.Location
        NewGenericDrug.ShowDialog()
        NewGenericDrug.Hide()
        FillGenericsCombo()
    End Sub

    Private Sub NewManButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewManButton.Click
        ' The manufacturer list is refilled however the dialog closed.
        NewManufacturer.ShowDialog()
        FillManufacturerCombo()
    End Sub

    Public Sub ClearAll()
        ItmCodTextBox.Text = ""
        ItemNameTextBox.Text = ""
        ' Setting SelectedIndex to 0 needs the generic and manufacturer lists to have at least one
        ' row; an empty list raises an exception here.
        GenericNameComboBox.SelectedIndex = 0
        ManComboBox.SelectedIndex = 0
        ManDateTimePicker.Value = Today
        ' The default expiry date is two years ahead, which clears the 90-day check in Assign.
        ExpDateTimePicker.Value = Today.AddYears(2)
        BatchNoTextBox.Text = "NYS"
        NafdacNoTextBox.Text = "NYS"
        StorageTextBox.Text = "Keep In a Cool and Dry Place"
        WarningTextBox.Text = "Keep Out Of the Reach Of Children"

    End Sub


    ''' <summary>
    ''' Uses the same Assign validation, then runs a single UpdateItem statement without a
    ''' transaction; the batch, stock and price values are checked but not written.
    ''' </summary>
    Private Sub EditItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Assign() Then
            Try

                Acom.CommandText = Queries.UpdateItem(NewItemCode, ItemName, CategoryCode, GenericCode, ManufacturerCode, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

                ClearAll()
                Dim msg As String = "You have Succcesfully Updated An New Item In your Shop Inventory" & vbCr & "Item Code = : " & NewItemCode & vbCr & "Item Name = : " & ItemName
                MsgBox(msg)
                LastAToolStripStatusLabel.Text = ItemName
                ' The event text records the category code, not the item code.
                Acom.CommandText = Queries.InsertEvent("Updated an Item New Category of Code " & CategoryCode, StaffUserName, Date.Now)
                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()

            Catch ex As Exception
                Try
                    MsgBox(ex.Message, , "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception
                End Try

            Finally
                Try
                    Acon.Close()
                Catch ex3 As Exception
                End Try

            End Try
        End If

    End Sub

    Private Sub ItemNameTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemNameTextBox.LostFocus
        'function capitalises the first letter
        Dim Str1 As String = ItemNameTextBox.Text
        ' Exits on an empty box, because Chars(0) and Substring(1) need at least one character.
        If ItemNameTextBox.Text = "" Then
            Exit Sub

        End If
        ' Upper-cases only the first character and leaves the rest unchanged, so "paracetamol"
        ' becomes "Paracetamol".
        ItemNameTextBox.Text = UCase(ItemNameTextBox.Text.ToUpperInvariant.Chars(0)) & Str1.Substring(1)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opened without waiting for it to close, so this form stays usable while it is open.
        CheckItemInfo.Show()
    End Sub

End Class
