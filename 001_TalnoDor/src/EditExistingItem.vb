Imports MySql.Data.MySqlClient

''' <summary>
''' Form for editing an existing drug item. Loading binds the item picker to the drug binding source
''' and fills the category, generic and manufacturer combos from MySQL, and Current copies the
''' selected row into the input controls. Saving or updating runs AssignToObject, which validates
''' through Assign and copies the controls back into the current Drug. The drug database then writes
''' the item and is refilled, and the binding position is saved and restored so the same row index
''' is shown again. The Loaded flag controls the category handler, which regenerates the item code
''' only after the user has picked an item with AddItemButton. The dialogs that add categories,
''' generics or manufacturers refill the combos and reload the current row when they close.
''' </summary>
Public Class EditExistingItem
#Region "Global Class Variables"
    ''' <summary>
    ''' Working values set during validation and category changes. Assign writes GenericCode and
    ''' ManufacturerCode as fallbacks, ExpDate when a near expiry is confirmed, and NafdacNo when
    ''' one is typed. The category handler sets CategoryCode and NewItemCode.
    ''' </summary>
    Public ItemName As String
    Public NewItemCode As String
    Public GenericCode As String
    Public CategoryCode As String
    Public Warning As String
    Public ManufacturerCode As String
    Public ManDate As Date
    Public ExpDate As Date
    Public BatchNo As String
    Public NafdacNo As String
    Public Storage As String
    Public StockQty As Double
    Public StockLimit As Double
    Public UnitPrice As String
    Public Add As Boolean
#End Region

#Region "Local SQL variables"
    Dim Queries As New Sqltexts
    ''' <summary>
    ''' One connection serves the combo fills and the event and error logging. The logging paths
    ''' open it only when it is not already open and close it in Finally blocks.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' The command is attached to Acon in Loading, so Loading must run before any logging uses it.
    ''' </summary>
    Dim Acom As New MySqlCommand
    ''' <summary>
    ''' Reassigned by each Fill...Combo method with that combo's query.
    ''' </summary>
    Dim ADA As MySqlDataAdapter

#End Region

#Region "Local Data variables"
    Dim EditBS As New BindingSource
    Dim Categories As New DataTable
    Dim Generics As New DataTable
    Dim Industries As New DataTable
    Dim Items As New DataTable
    ''' <summary>
    ''' Supplies the binding source, the current Drug object and the update and refill calls used
    ''' throughout the form.
    ''' </summary>
    Dim Drugs As New DrugDatabase
    ''' <summary>
    ''' False during form load and after an update, and set True by AddItemButton.
    ''' CategoryComboBox_SelectedValueChanged acts only while it is True, so changes made while
    ''' controls are being filled never prompt.
    ''' </summary>
    Dim Loaded As Boolean
#End Region

#Region "Local Methods"

    ''' <summary>
    ''' Holds the item code that was shown before a category change replaced it with a newly
    ''' generated one.
    ''' </summary>
    Public FormerCode As String

    ''' <summary>
    ''' Copies the staff details from settings, wires the command to the connection, and binds the
    ''' item picker with ItemName shown and ItemCode as value. It then fills the three lookup combos
    ''' so that the SelectedValue assignments in AssignToControls have rows to match when
    ''' DrugForm_Load calls Current.
    ''' </summary>
    Public Sub Loading()
        StaffName = My.Settings.Surname + " " + My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
        StaffLoggedIn = False
        Acom.Connection = Me.Acon
        Me.ItemNameComboBox.DataSource = Me.Drugs.DrugBindingSource
        Me.ItemNameComboBox.DisplayMember = "ItemName"
        Me.ItemNameComboBox.ValueMember = "ItemCode"
        Me.FillcategoriesCombo()
        Me.FillGenericsCombo()
        Me.FillManufacturerCombo()
        Me.BackColor = Color.Aqua
        Add = True
    End Sub

    'Sub for checking and assigning variables to ensure validity and EPI DATA
    Private Function Assign() As Boolean
        'verify Item Name
        If Me.ItemNameTextBox.Text <> "" Then Else MsgBox("Item Name not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Stock Quantity Value
        If Me.StockQtyTextBox.Text <> "" Then Else MsgBox("Stock Quantity not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Stock Limit Value
        If Me.StockLimitTextBox.Text <> "" Then Else MsgBox("Stock Quantity not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Unit Price Value
        If Me.RtlPriceTextBox.Text <> "" Then Else MsgBox("Unit Price not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Item Code
        If Me.ItmCodTextBox.Text <> "" Then Else MsgBox("Item Code not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Storage Information
        If Me.StorageTextBox.Text <> "" Then Else MsgBox("Storage Input not Valid", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Category name selection is made
        If Me.CategoryComboBox.Text <> "" Then Else MsgBox("Warning Input not Valid for Categories", MsgBoxStyle.OkOnly, "Data Input Error") : Return False

        'verify Generic Name selection is made
        If Me.GenericNameComboBox.SelectedValue IsNot Nothing Then
        Else
            ' If the user continues with no generic selected, GN00001 becomes the fallback.
            ' AssignToObject uses it only when SelectedValue is still Nothing.
            If MsgBox("Item has no Generic Name Set  Continue?", MsgBoxStyle.YesNo, "Data Input Error") = MsgBoxResult.No Then Return False Else Me.GenericCode = "GN00001"
        End If

        'verify Manufacturer selection is made
        If Me.ManComboBox.SelectedValue IsNot Nothing Then
        Else
            ' If the user continues with no manufacturer selected, MN0001 is stored in
            ' ManufacturerCode as the fallback.
            If MsgBox("Item has no Manufacturer Name Set.  Continue?", MsgBoxStyle.YesNo, "Data Input Error") = MsgBoxResult.No Then Return False Else Me.ManufacturerCode = "MN0001"
        End If

        'verify Manufacturing date is valid
        Dim ExpSum As New TimeSpan(1560, 0, 0, 0)
        ' Rejects a manufacturing date 1560 or more days before today. For example, a date 1600
        ' days back fails, and the message reports CInt(1600 / 365) = 4 years.
        If (Today - Me.ManDateTimePicker.Value).Days >= ExpSum.Days Then
            MsgBox("Item Should Have Expired about: " + CStr(CInt((Today - Me.ManDateTimePicker.Value).Days / 365)) + " Years ago," _
                   & vbNewLine + "Please Manufacturing date is too Old")
            Return False
        End If

        'verify Expiry date is valid
        ExpSum = New TimeSpan(90, 0, 0, 0)
        ' Diff counts the whole days until expiry. At 90 days or fewer, including dates already
        ' past where Days is negative, the user must confirm. For example, an expiry 30 days ahead
        ' gives 30 <= 90 and a prompt.
        Dim Diff As TimeSpan = Me.ExpDateTimePicker.Value - Today
        If Diff.Days <= ExpSum.Days Then
            If MsgBox("Item Will soon Please Expiry date is too Near!" + vbNewLine + "Still Add Item?", MsgBoxStyle.YesNo, "Input Validation") = MsgBoxResult.No Then
                Return False
            Else
                ' ExpDate is recorded only on this confirmed near-expiry path.
                Me.ExpDate = Me.ExpDateTimePicker.Value
            End If
        End If

        'Verify Batch Number
        If Me.BatchCheckBox.Checked = True Then
            ' A checked box means the item deliberately has no batch number, and the user is asked
            ' to confirm that.
            If MsgBox("No Batch Number box is Checked(True),  Continue Without Setting?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
        ElseIf Me.BatchCheckBox.Checked = False Then
            ' With the box unchecked, a typed batch number passes here. The text itself is copied
            ' later by AssignToObject.
            If Me.BatchNoTextBox.Text <> "" Then
            Else
                If MsgBox("Please Set Item Batch Number, else Check the Box Before It!" + vbNewLine + _
                          "Do You want to Continue without Setting It?", MsgBoxStyle.YesNo, "Data Input Error") = MsgBoxResult.No Then Return False
            End If

        Else : Me.BatchNo = "No Batch Number"
        End If
        'Verify Nafdac Number
        If Me.NafdacCheckBox.Checked = True Then
            ' The Nafdac check follows the same pattern as the batch check: a checked box means no
            ' number, and the user confirms.
            If MsgBox("No Nafdac Number box is Checked(True),  Continue Without Setting?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
        ElseIf Me.NafdacCheckBox.Checked = False Then
            If Me.NafdacNoTextBox.Text <> "" Then
                ' A typed Nafdac number is kept in NafdacNo as well as being copied into the drug
                ' by AssignToObject.
                Me.NafdacNo = Me.NafdacNoTextBox.Text
            Else
                If MsgBox("Please Set Item Nafdac Number, else Check the Box Before It!" + vbNewLine + _
                          "Do You want to Continue without Setting It?", MsgBoxStyle.YesNo, "Data Input Error") = MsgBoxResult.No Then Return False
            End If
        End If
        ' Reached only when every check passed or the user accepted each prompt.
        Return True
    End Function

    'Sub to fill the Generic Name combobox with records
    Private Sub FillGenericsCombo()
        Me.ADA = New MySqlDataAdapter(Me.Queries.GetGenerics, Me.Acon)
        ' Cleared before Fill so that refilling after a new generic is added replaces the rows
        ' instead of appending them. GenericCode is the value that AssignToControls matches.
        Me.Generics.Clear()
        Me.ADA.Fill(Me.Generics)
        Me.GenericNameComboBox.DataSource = Me.Generics
        Me.GenericNameComboBox.DisplayMember = "GenericName"
        Me.GenericNameComboBox.ValueMember = "GenericCode"
    End Sub

    'Sub to fill the Category combobox with records
    Private Sub FillcategoriesCombo()
        Me.ADA = New MySqlDataAdapter(Me.Queries.GetCategories, Me.Acon)
        ' Cleared for the same reason as Generics. The CategoryCode value is read by
        ' AssignToObject and by the category handler to generate codes.
        Me.Categories.Clear()
        Me.ADA.Fill(Me.Categories)
        Me.CategoryComboBox.DataSource = Me.Categories
        Me.CategoryComboBox.DisplayMember = "CategoryName"
        Me.CategoryComboBox.ValueMember = "CategoryCode"
    End Sub

    'Sub to fill Manufacturer combobox with records
    Private Sub FillManufacturerCombo()
        Me.ADA = New MySqlDataAdapter(Me.Queries.GetIndustries, Me.Acon)
        ' The manufacturer table backs ManComboBox, whose SelectedValue Assign checks before
        ' offering the MN0001 fallback.
        Me.Industries.Clear()
        Me.ADA.Fill(Me.Industries)
        Me.ManComboBox.DataSource = Me.Industries
        Me.ManComboBox.DisplayMember = "ManufacturerName"
        Me.ManComboBox.ValueMember = "ManufacturerCode"
    End Sub
#End Region

#Region "Add New Category Button Click"
    Private Sub AddCatButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCatButton.Click
        ' Opens the category dialog at the button's position.
        New_Category.Location = Me.AddCatButton.Location

        Dim result As DialogResult = New_Category.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim wasLoaded As Boolean = Me.Loaded
            ' Loaded is cleared while the combo is rebound, because rebinding raises
            ' SelectedValueChanged and would otherwise prompt for a code change. The previous
            ' value is restored afterwards.
            Me.Loaded = False
            Me.FillcategoriesCombo()
            ' The position is saved before FillDataSet reloads the items and then restored, so
            ' Current shows the same row index after the refill.
            Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
            Me.Drugs.FillDataSet()
            Me.Drugs.DrugBindingSource.Position = temp
            Me.Current(temp)
            Me.Loaded = wasLoaded
        Else : MsgBox("No New category Added")
        End If
    End Sub
#End Region

#Region "Add New Generic Name Button Click"
    ''' <summary>
    ''' Refreshes the generics and the current row whatever the dialog returns. Loaded is left as it
    ''' is.
    ''' </summary>
    Private Sub NewGenericButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGenericButton.Click
        NewGenericDrug.Location = Me.NewGenericButton.Location
        NewGenericDrug.ShowDialog()
        NewGenericDrug.Hide()
        Me.FillGenericsCombo()
        Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
        Me.Drugs.FillDataSet()
        Me.Drugs.DrugBindingSource.Position = temp
        Me.Current(temp)
    End Sub
#End Region

#Region "Add New Manufacturer Button Click"
    ''' <summary>
    ''' Like the generic button, this refreshes the manufacturers and the current row whatever the
    ''' dialog result.
    ''' </summary>
    Private Sub NewManButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewManButton.Click
        NewManufacturer.ShowDialog()
        Me.FillManufacturerCombo()
        Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
        Me.Drugs.FillDataSet()
        Me.Drugs.DrugBindingSource.Position = temp
        Me.Current(temp)

    End Sub
#End Region

#Region "Itemname lost focus to capitalize"
    Private Sub ItemNameTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemNameTextBox.LostFocus
        Dim Temp As String = Me.ItemNameTextBox.Text
        If Me.ItemNameTextBox.Text = "" Then
        Else
            ' Upper-cases only the first character and keeps the rest, so "paracetamol" becomes
            ' "Paracetamol". Empty text is skipped because indexing character 0 of an empty string
            ' would throw.
            Me.ItemNameTextBox.Text = UCase(Me.ItemNameTextBox.Text.ToUpperInvariant()(0)) + Temp.Substring(1)
        End If
    End Sub
#End Region

#Region "Form Load and Current subs"
    Private Sub DrugForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading must come first so the combos are filled before Current selects values in them.
        ' The navigator then shares the drug binding source, row 0 is shown, and Loaded stays
        ' False.
        Me.Loading()
        Me.BindingNavigator1.BindingSource = Me.Drugs.DrugBindingSource
        Me.Current(0)
        Me.CloseEnabled = False
        Me.Loaded = False
    End Sub

    ''' <summary>
    ''' Points the drug database at the given row, refreshes its selection, and copies the current
    ''' object into the controls. If the object is not a Drug, TryCast returns Nothing and the
    ''' member access in AssignToControls throws, which ends in the generic error message.
    ''' </summary>
    Public Sub Current(ByRef Position As Integer)
        Try
            Me.Drugs.currentRowIndex = Position
            Me.Drugs.SelectOtherRows(Nothing, True)
            Me.AssignToControls(TryCast(Me.Drugs.GetCurrentObject, Drug))
        Catch ex As Exception
            MsgBox("Unspecified Error")
        End Try
    End Sub
#End Region

#Region "Moving Data Between controls and an drug object"
    Private Sub AssignToControls(ByRef TheDrug As Drug)
        With TheDrug
            ' Setting this SelectedValue raises the category handler, which does nothing while
            ' Loaded is False. AddItemButton and the update path call Current while Loaded is
            ' False.
            Me.CategoryComboBox.SelectedValue = .CategoryCode
            Me.ItemNameTextBox.Text = .DrugName
            Me.ItmCodTextBox.Text = .DrugCode
            Me.WSPriceTextBox.Text = .DrugPrice.WholesalePrice
            Me.RtlPriceTextBox.Text = .DrugPrice.RetailPrice
            Me.StockQtyTextBox.Text = .DrugStock.StockQty
            Me.StockLimitTextBox.Text = .DrugStock.StockLimit
            Me.GenericNameComboBox.SelectedValue = .DrugGenericName.GenericCode
            Me.StorageTextBox.Text = .DrugIndustryInf.IStorage
            Me.WarningTextBox.Text = .DrugIndustryInf.IWarning
            Me.ManDateTimePicker.Value = .DrugIndustryInf.IManufactureDate
            Me.ExpDateTimePicker.Value = .DrugIndustryInf.IExpiryDate
            Me.BatchNoTextBox.Text = .DrugIndustryInf.IBatchNumber
            Me.NafdacNoTextBox.Text = .DrugIndustryInf.INafdacNumber
            If .IsActive = True Then
                Me.IsActiveCheckBox.Checked = True
            ElseIf .IsActive = False Then
                Me.IsActiveCheckBox.Checked = False
            Else : Me.IsActiveCheckBox.Checked = False
            End If
        End With
    End Sub

    Private Function AssignToObject(ByRef TheDrug As Drug) As Boolean
        ' Nothing is copied unless validation passes. The CDbl conversions throw on text that is
        ' not numeric, and Save and Update catch this and show the message.
        If Assign() Then
            With TheDrug
                .CategoryCode = CType(Me.CategoryComboBox.SelectedValue, String)
                ' Takes the code from the textbox, which may have been regenerated by a category
                ' change.
                .NewCode = Me.ItmCodTextBox.Text
                .DrugName = Me.ItemNameTextBox.Text
                .DrugPrice.WholesalePrice = CDbl(Me.WSPriceTextBox.Text)
                .DrugPrice.RetailPrice = CDbl(Me.RtlPriceTextBox.Text)
                .DrugStock.StockQty = CDbl(Me.StockQtyTextBox.Text)
                .DrugStock.StockLimit = CDbl(Me.StockLimitTextBox.Text)
                ' Uses the selected generic, or the GN00001 fallback that Assign stored when none
                ' was selected.
                .DrugGenericName.GenericCode = If(Me.GenericNameComboBox.SelectedValue IsNot Nothing, CType(Me.GenericNameComboBox.SelectedValue, String), Me.GenericCode)
                .DrugIndustryInf.IStorage = Me.StorageTextBox.Text
                .DrugIndustryInf.IWarning = Me.WarningTextBox.Text
                .DrugIndustryInf.IManufactureDate = Me.ManDateTimePicker.Value
                .DrugIndustryInf.IExpiryDate = Me.ExpDateTimePicker.Value
                .DrugIndustryInf.IBatchNumber = Me.BatchNoTextBox.Text
                .DrugIndustryInf.INafdacNumber = Me.NafdacNoTextBox.Text
                If Me.IsActiveCheckBox.Checked = True Then
                    .IsActive = True
                ElseIf Me.IsActiveCheckBox.Checked = False Then
                    .IsActive = False
                Else : .IsActive = False
                End If
            End With
            Return True
        End If
        Return False
    End Function
#End Region

#Region "Save button Buttons Click"
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Try
            Dim Updated As Boolean = False
            Dim Drug As Drug
            Drug = CType(Me.Drugs.GetCurrentObject, Drug)
            ' The drug is written only if validation and UpdateCurrent both succeed, and
            ' UpdateDataSet then pushes the change. Any failure leaves Updated False and shows the
            ' input error.
            If Me.AssignToObject(Drug) Then
                If Me.Drugs.UpdateCurrent(Drug) = True Then
                    Me.Drugs.UpdateDataSet()
                    Updated = True
                End If
            End If
            If Updated = True Then
                Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
                Me.Drugs.FillDataSet()
                Me.Drugs.DrugBindingSource.Position = temp
                Me.Current(temp)
            Else : MsgBox("Input Error, Please Check All Feilds")
            End If
        Catch ex As MySqlException
            ' A MySqlException is reported as a lost connection. Other exceptions show their own
            ' message.
            MsgBox("connection to sever disconnected")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddNewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewButton.Click
        Try
            ' After the modal add dialog closes, the items are refilled so a new item appears, and
            ' the position is kept.
            Add_New_Item.ShowDialog()
            Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
            Me.Drugs.FillDataSet()
            Me.Drugs.DrugBindingSource.Position = temp
            Me.Current(temp)
        Catch mye As MySqlException
            MsgBox("connection to sever disconnected")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemButton.Click
        Try
            ' The selected row is loaded before Loaded is set True, so the category assignment
            ' during loading does not prompt. Category changes made after this point offer to
            ' regenerate the code.
            Me.Current(Me.Drugs.DrugBindingSource.Position)
            Me.ItemNameTextBox.Focus()
            Me.Loaded = True
        Catch mye As MySqlException
            MsgBox("connection to sever disconnected")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Dim x As MsgBoxResult
        x = MsgBox("Are You Sure You Want To Close this Wiindow?", MsgBoxStyle.YesNo, "Close Window")
        ' Closes only on a Yes answer.
        If x = MsgBoxResult.Yes Then Me.Close()
    End Sub

    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Dim Updated As Boolean = False
        Dim Drug As Drug
        Try
        Drug = CType(Me.Drugs.GetCurrentObject, Drug)
        If Me.AssignToObject(Drug) Then
            If Me.Drugs.UpdateCurrent(Drug) = True Then
                Me.Drugs.UpdateDataSet()
                ' Loaded is reset so the refresh below does not prompt. The user must press
                ' AddItemButton again before category changes regenerate codes.
                Me.Loaded = False
                'Inserting Item Events
                Try
                    ' Records the edit with the drug's name and code, the staff user name and the
                    ' current time.
                    Me.Acom.CommandText = Me.Queries.InsertEvent("Edited ExistingItemInformation of ItemName" + Drug.DrugName + " and ItemCode " + Drug.DrugCode, Me.StaffUserName, Now)
                    If Me.Acon.State <> ConnectionState.Open Then Me.Acon.Open()
                    Me.Acom.ExecuteNonQuery()
                Catch ex As Exception
                    Try
                        ' If the event insert fails, its exception is written as an error row
                        ' instead. A failure while doing that is ignored.
                        Me.Acom.CommandText = Me.Queries.InsertError(Me.StaffUserName, ex.Message, ex.StackTrace, Now)
                        If Me.Acon.State <> ConnectionState.Open Then Me.Acon.Open()
                        Me.Acom.ExecuteNonQuery()
                    Catch ex2 As Exception
                    End Try
                Finally
                    Try
                        If Me.Acon.State = ConnectionState.Open Then
                            ' The Finally block closes the shared connection whether logging
                            ' succeeded or not.
                            Me.Acon.Close()
                        End If
                    Catch ex As Exception
                    End Try
                End Try
                ' Set even when logging failed, so a failed log does not report the successful
                ' update as an input error.
                Updated = True
            End If
        End If
            If Updated Then
                Dim temp As Integer = Me.Drugs.DrugBindingSource.Position
                Me.Drugs.FillDataSet()
                Me.Drugs.DrugBindingSource.Position = temp
                MsgBox("Item Succesfully Updated", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)
                ' Returns focus to the item picker after the success message and before the row is
                ' reloaded.
                Me.ItemNameComboBox.Focus()
                Me.Current(temp)
            Else : MsgBox("Input Error, Please Check All Feilds")
            End If
        Catch mye As MySqlException
            MsgBox("connection to sever disconnected")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Item Name Combo Selected index Change"
    Private Sub ItemNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemNameComboBox.SelectedIndexChanged
        ' Choosing an item moves focus to AddItemButton, which loads that item into the controls.
        Me.AddItemButton.Focus()
    End Sub

#End Region

#Region "Category Selection changed by user"
    Private Sub CategoryComboBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryComboBox.SelectedValueChanged
        ' Ignores changes made while the controls are being filled. After the user confirms, the
        ' current code is kept in FormerCode.
        If Me.Loaded Then
            If MsgBox("Change the Category Of This Item?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Editing Category") = MsgBoxResult.No Then
            Else
                Me.FormerCode = Me.ItmCodTextBox.Text
                Try
                    Me.CategoryCode = CType(Me.CategoryComboBox.SelectedValue, String)
                    If Not Me.CategoryCode Is DBNull.Value And Not Me.CategoryCode = "" Then
                        ' Generates a new item code for the chosen category and shows it, provided
                        ' a non-empty code is selected.
                        Me.NewItemCode = CodeGen.GetNewCode(Me.CategoryCode)
                        Me.ItmCodTextBox.Text = Me.NewItemCode
                    End If
                Catch ex As Exception
                    Try
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "User Error")
                        ' Failures are shown to the user and logged as error rows, and the Finally
                        ' block closes the connection.
                        Me.Acom.CommandText = Me.Queries.InsertError(Me.StaffUserName, ex.Message, ex.StackTrace, Now)
                        If Me.Acon.State <> ConnectionState.Open Then Me.Acon.Open()
                        Me.Acom.ExecuteNonQuery()
                    Catch ex2 As Exception
                    Finally
                        Try
                            If Me.Acon.State = ConnectionState.Open Then
                                Me.Acon.Close()
                            End If
                        Catch ex3 As Exception
                        End Try
                    End Try
                End Try
            End If
        End If
    End Sub
#End Region
End Class
