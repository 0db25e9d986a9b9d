Imports MySql.Data.MySqlClient
Public Class Inflow

    ''' <summary>
    ''' Queries supplies the SQL text for every database step here; each step assigns one of its
    ''' results to Acom.CommandText before executing.
    ''' </summary>
    Private Queries As New Sqltexts

    ''' <summary>
    ''' Acon is the one connection shared by every method of the form; each step opens it only when
    ''' it is not already open, so the methods can run in any order without tracking connection
    ''' state.
    ''' </summary>
    Private Acon As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' Acom is reused for every statement and has its CommandText replaced at each step;
    ''' Incoming_Load binds it to Acon, which must happen before any Execute call.
    ''' </summary>
    Private Acom As New MySqlCommand
    ''' <summary>
    ''' ADA is replaced by a new adapter in each Fill method, so it holds only the most recent
    ''' query.
    ''' </summary>
    Private ADA As New MySqlDataAdapter
    ''' <summary>
    ''' Items, Vendors and Users back the three combo boxes; each Fill method clears its table
    ''' before refilling, so reloading after adding an item or vendor does not duplicate rows.
    ''' </summary>
    Private Items As New DataTable
    Private Vendors As New DataTable
    Private Users As New DataTable
    Private Sub EnterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterButton.Click
        'Sub Enter Button
        '---------------------------------------------
        'first checks if the fields are empty and display an error dialog forr that
        'else checks if the text in the fields is numeric and displays an error dialog if otherwise
        'else if the fields are numeric it save the contents of the fields to database
        'if the saving is successful it displays a succesful dailog and clear the fields
        'if the save is unsuccesful it displays a unsuccesful dialog
        Dim TotalCost As Double, ManDate, ExpDate As Date, BatchNo As String
        'check if the fields are empty
        Dim ItemName As String = ItmNameComboBox.Text, ItemCode As String = CType(ItmNameComboBox.SelectedValue, String)
        If AmountPurchasedTextBox.Text <> "" And TotalCostTextBox.Text <> "" And UnitPriceTextBox.Text <> "" And NewUnitPriceTextBox.Text <> "" And CType(VendorComboBox.SelectedValue, String) <> "" Then

            'check if the text in the fields is numeric
            Dim Quantity As Double, DateBought As Date, UnitPrice As Double, NewUnitPrice As Double, Vendor As String, WSalePrice As Double
            ' Val reads only the leading numeric part of the text and gives 0 for text that does
            ' not start with a number, so "abc" fails this test while "12kg" is read as 12 and
            ' passes; values of 0.1 or less are also rejected.
            If Val(AmountPurchasedTextBox.Text) > 0.1 And Val(TotalCostTextBox.Text) > 0.1 And Val(UnitPriceTextBox.Text) > 0.1 And Val(NewUnitPriceTextBox.Text) > 0.1 Then
                'if all inputed values are numeric and the necessary fields are filled then save to database
                Quantity = Val(AmountPurchasedTextBox.Text)
                TotalCost = Val(TotalCostTextBox.Text)
                UnitPrice = CDbl(UnitPriceTextBox.Text)
                NewUnitPrice = Val(NewUnitPriceTextBox.Text)
                ' The wholesale price is not part of the checks above; when the box is empty, Val
                ' gives 0.
                WSalePrice = Val(Me.WSalePriceTextBox.Text)
                DateBought = Me.DateDateTimePicker.Value
                Vendor = CType(Me.VendorComboBox.SelectedValue, String)
                ManDate = Me.ManDateTimePicker.Value
                ExpDate = Me.ExpDateTimePicker.Value
                BatchNo = Me.BatchNoTextBox.Text
                Dim Message As String
                Try

                    ' The incoming record is written to the database at once, while the stock,
                    ' price and batch updates wait until Income processes the grid row added
                    ' below; concatenating with "" passes Quantity as text.
                    Acom.CommandText = Queries.InsertIncoming(ItemCode, "" & Quantity, UnitPrice, TotalCost, NewUnitPrice, Vendor, WhoBoughtComboBox.Text, DateBought, StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    ' The values must stay in the grid's column order, because Income reads them
                    ' back by column name and, for the item name, by index 1.
                    IncomingDataGridViewX.Rows.Add(ItemCode, ItemName, Quantity, TotalCost, UnitPrice, NewUnitPrice, WSalePrice, WhoBoughtComboBox.Text, Vendor, ManDate, ExpDate, BatchNo, DateBought)

                    Acom.CommandText = Queries.InsertEvent(("Incomed New Item" & ItemCode), StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()

                    Message = "You have Succcesfully Incomed and Item" & vbCr & "Item Code = : " & ItemCode & vbCr & "Item Name = : " & ItemName
                    ' ItemName is escaped with MySqlHelper.EscapeString because it is embedded in
                    ' the SQL text of the event message.
                    Acom.CommandText = Queries.InsertEvent(("INCOMED AN ITEM OF NAME " & MySqlHelper.EscapeString(ItemName) & " & ItemCode " & ItemCode) _
                                                           , StaffUserName, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                    MsgBox(Message)
                Catch ex As Exception
                    ' Errors are shown to the user and then written to the error log; the empty
                    ' Catch keeps a failure while logging from raising a second exception.
                    Try
                        MsgBox(ex.Message, , "User Error")

                        Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)

                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()


                    Catch

                    Finally

                        ' Here the connection is closed only after an error; after a successful
                        ' save it stays open, and later steps reuse it because they open it only
                        ' when it is closed.
                        Try
                            If Acon.State = ConnectionState.Open Then
                                Acon.Close()
                            End If
                        Catch ex2 As Exception

                        End Try
                    End Try
                End Try
            Else
                MsgBox("Type in Correct Value in all Feilds")
            End If
        Else
            MsgBox("Please Check Again and make sure All Feilds are Filled")
        End If

    End Sub
    ''' <summary>
    ''' Reads the current stock for one item code with a scalar query; Income calls it for each
    ''' queued row before computing the new quantity.
    ''' </summary>
    Private Function NumberInStock(ByRef Code As String) As Double
        Try
            Acom.CommandText = Queries.GetNumberRemainingBy(Code)
            If Acon.State <> ConnectionState.Open Then
                Acon.Open()
            End If
            ' CType turns a Nothing result into 0, while a DBNull value or a failed query ends up
            ' in the Catch.
            Dim NumberRemaining As Double = CType((Acom.ExecuteScalar), Double)
            Return NumberRemaining

        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")

                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)

                If Acon.State <> ConnectionState.Open Then
                    Acon.Open()
                End If
                Acom.ExecuteNonQuery()
            Catch
            End Try

            MsgBox(ex.Message)
            ' NaN is returned so that Income can tell a failed lookup apart from a real stock of
            ' zero.
            Return Double.NaN
        Finally

            ' The Finally block closes the connection whether the lookup succeeds or fails, so
            ' Income always finds Acon closed and reopens it before starting its transaction.
            Try
                If Acon.State = ConnectionState.Open Then
                    Acon.Close()
                End If
            Catch ex2 As Exception

            End Try

        End Try
    End Function
    ''' <summary>
    ''' Walks the queued grid rows in order; for each one it reads the current stock, adds the
    ''' incoming amount, and then runs six statements in a single transaction: stock quantity, price
    ''' and batch data, each followed by an event record. The loop stops at the first row that
    ''' fails.
    ''' </summary>
    Private Sub Income()
        ' Num is captured once, which is sound because no rows are removed while the loop runs.
        Dim Num As Integer = Me.IncomingDataGridViewX.Rows.Count
        If Num < 1 Then
            MsgBox("No Item To be Incomed In", MsgBoxStyle.Exclamation)
        Else
            Dim Counter As Integer = 0, Done As Boolean = True
            While Counter <> Num
                Dim ItemName, ItemCode As String
                ItemCode = CType(Me.IncomingDataGridViewX.Rows(Counter).Cells("ItemCodeCol").Value, String)
                ItemName = CType(Me.IncomingDataGridViewX.Rows(Counter).Cells(1).Value, String)
                Dim AmountIncoming, UnitPrice, TotalCost, NewNumber, OldNumber As Double
                AmountIncoming = CDbl(Me.IncomingDataGridViewX.Rows(Counter).Cells("AmountIncomingCol").Value)
                UnitPrice = CDbl(Me.IncomingDataGridViewX.Rows(Counter).Cells("UnitCostPriceCol").Value)
                TotalCost = CDbl(Me.IncomingDataGridViewX.Rows(Counter).Cells("TotalCostPriceCol").Value)
                OldNumber = NumberInStock(ItemCode)
                If Double.IsNaN(OldNumber) Then
                    Done = False
                    Exit While
                End If
                ' For example, with OldNumber 40 and AmountIncoming 15, NewNumber is 55.
                NewNumber = OldNumber + AmountIncoming
                Dim ManDate, ExpDate As Date, BatchNo As String
                ManDate = CDate(Me.IncomingDataGridViewX.Rows(Counter).Cells("ManDateCol").Value)
                ExpDate = CDate(Me.IncomingDataGridViewX.Rows(Counter).Cells("ExpDateCol").Value)
                BatchNo = CType(Me.IncomingDataGridViewX.Rows(Counter).Cells("BatchNo").Value, String)
                ' This test is true only when AmountIncoming is positive; a row with zero or a
                ' negative amount is skipped without an error, and the loop still moves on and
                ' counts it as done.
                If NewNumber > OldNumber Then
                    Try

                        Acom.CommandText = Queries.UpdateNumInCurently(ItemCode, CStr(NewNumber), "Incoming", StaffUserName, CType(Date.Now, String))
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        ' The transaction begins before the first ExecuteNonQuery, so all six
                        ' statements for a row commit together or roll back together.
                        Acom.Transaction = Acon.BeginTransaction()
                        Acom.ExecuteNonQuery()

                        Acom.CommandText = Queries.InsertEvent("Updated the Stock Quantity for " & ItemCode & MySqlHelper.EscapeString(ItemName) & " during Inflow", _
                                                                StaffUserName, Date.Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()

                        ' The last price argument is TotalCost multiplied by the R2W setting; for
                        ' example, with TotalCost 300 and R2W 0.9 it is 270.
                        Acom.CommandText = Queries.UpdatePrice(True, ItemCode, UnitPrice, TotalCost, (TotalCost * My.Settings.R2W), StaffUserName, Date.Now())
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()

                        Acom.CommandText = Queries.InsertEvent("Updated the Price for " & ItemCode & MySqlHelper.EscapeString(ItemName) & " during Inflow to " & TotalCost _
                                                                    , StaffUserName, Date.Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()

                        ' CDate(CStr(...)) converts each date to text and back again using the
                        ' current culture.
                        Acom.CommandText = Queries.UpdateIndustryInf(ItemCode, CDate(CStr(ManDate)), CDate(CStr(ExpDate)), BatchNo, StaffUserName, _
                                                                     Date.Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()

                        Acom.CommandText = Queries.InsertEvent("Updated the Industry Inf For for " & ItemCode & MySqlHelper.EscapeString(ItemName), StaffUserName, Date.Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        ' Commit runs only after all six statements have succeeded; clearing
                        ' Transaction afterwards keeps later commands on Acom from being attached
                        ' to a finished transaction.
                        Acom.Transaction.Commit()
                        Acom.Transaction = Nothing

                    Catch ex As Exception
                        Try
                            ' Rollback sits in its own Try so that a failure during rollback
                            ' cannot hide the original exception.
                            Acom.Transaction.Rollback()
                        Catch exr As Exception
                        End Try
                        Acom.Transaction = Nothing
                        Try
                            MsgBox(ex.Message, , "User Error")

                            ' Because Transaction was cleared above, the error record is written
                            ' outside the rolled-back transaction.
                            Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)

                            If Acon.State <> ConnectionState.Open Then
                                Acon.Open()
                            End If
                            Acom.ExecuteNonQuery()


                        Catch

                        End Try
                        Done = False
                        ' Counter still holds the index of the failing row; a NaN from
                        ' NumberInStock also exits before Counter is incremented.
                        Exit While
                    Finally
                        ' The connection is closed after every row, whether it succeeded or
                        ' failed, so the next call to NumberInStock opens it again.
                        Try
                            Acon.Close()
                        Catch ex2 As Exception

                        End Try
                    End Try
                End If
                Counter += 1
            End While
            If Done Then
                Dim Message As String = "Item Incomed Succesfully"
                MsgBox(Message)
                IncomingDataGridViewX.Rows.Clear()
            Else
                ' On failure, the first Counter rows, which were committed, are removed, leaving
                ' the failing row and every row after it queued; for example, with 5 rows and a
                ' failure at index 2, rows 0 and 1 are removed and 3 rows remain.
                For Removed As Integer = 1 To Counter
                    IncomingDataGridViewX.Rows.RemoveAt(0)
                Next
                MsgBox("Not All Items Were Incomed", MsgBoxStyle.Exclamation)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Unit price is total cost divided by amount, and the new unit price adds the markup
    ''' percentage from PInTextBox; for example, 600 / 20 gives 30, and a markup of 25 gives 30 *
    ''' 0.25 + 30 = 37.5.
    ''' </summary>
    Private Sub TotalCostTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalCostTextBox.LostFocus
        'Sub TotalCostTextBox_LostFocus
        '------------------------------------------
        'if the textbox is empty nothing happens
        'else checks if both text box and amountsold are numeric fields 
        'else display an error dialog
        'if both text and amt is numeric the unitprice is calculated and
        'new unit and wholesale unit is calculated
        If TotalCostTextBox.Text <> "" And AmountPurchasedTextBox.Text <> "" Then
            If Val(TotalCostTextBox.Text) > 0 And Val(AmountPurchasedTextBox.Text) > 0 Then
                UnitPriceTextBox.Text = CStr(Val(TotalCostTextBox.Text) / Val(AmountPurchasedTextBox.Text))
                Try

                    ' Dividing the text in PInTextBox by 100 coerces it to a number; text that is
                    ' not numeric throws, the exception is caught, and the new unit price stays
                    ' unchanged.
                    Me.NewUnitPriceTextBox.Text = CStr((Val(PInTextBox.Text / 100)) * Val(UnitPriceTextBox.Text) + Val(UnitPriceTextBox.Text))
                Catch ex As Exception

                End Try
            Else
                MsgBox("Please Input a valid Value in Amount Sold")
            End If
        Else
            MsgBox("Please Input a valid Value in Amount Sold")
        End If
    End Sub
    Private Sub NewUnitPriceTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewUnitPriceTextBox.LostFocus
        'sub NewUnitPriceTextBox_LostFocus
        '----------------------------------------------
        'Calculate the percentage of the new Unit price and display it
        Try
            ' This is the inverse of the markup formula; for example, a unit price of 30 and a new
            ' unit price of 37.5 give 100 * 7.5 / 30 = 25. When the unit price is empty, the
            ' Double division by zero gives Infinity or NaN rather than an exception.
            Me.PInTextBox.Text = CStr((100 * (Val(NewUnitPriceTextBox.Text) - Val(UnitPriceTextBox.Text))) / Val(UnitPriceTextBox.Text))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Inflow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any rows still queued when the form closes are applied through Income, and the caller
        ' receives DialogResult Yes.
        If IncomingDataGridViewX.RowCount > 0 Then
            Income()
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If

    End Sub

    Private Sub Incoming_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The command is bound to the connection, and the staff fields used in every event and
        ' error record are loaded from settings before the combo boxes are filled.
        Acom.Connection = Acon
        StaffName = My.Settings.Surname & " " & My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
        StaffLoggedIn = False
        FillItemCombo()
        FillVendorCombo()
        FillUsersCombo()

    End Sub
    Private Sub FillItemCombo()
        Try
            Items.Clear()
            ADA = New MySqlDataAdapter(Queries.GetItems, Acon)
            ADA.Fill(Items)
            ' With DisplayMember and ValueMember set, the combo's Text gives the item name and
            ' SelectedValue gives the item code, both of which EnterButton_Click reads.
            ItmNameComboBox.DataSource = Items
            ItmNameComboBox.DisplayMember = "ItemName"
            ItmNameComboBox.ValueMember = "ItemCode"

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    Private Sub FillUsersCombo()
        Try
            Users.Clear()
            ADA = New MySqlDataAdapter(Queries.GetAllUsers, Acon)
            ADA.Fill(Users)
            ' WhoBoughtComboBox.Text, which is the Name column, is what goes into the incoming
            ' record and the grid row.
            WhoBoughtComboBox.DataSource = Users
            WhoBoughtComboBox.DisplayMember = "Name"
            WhoBoughtComboBox.ValueMember = "Username"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub FillVendorCombo()
        Try
            ADA = New MySqlDataAdapter(Queries.GetVendors, Acon)
            Vendors.Clear()
            ADA.Fill(Vendors)
            VendorComboBox.DataSource = Vendors
            VendorComboBox.DisplayMember = "VendorName"
            ' VendorComboBox.SelectedValue gives the vendor code, which EnterButton_Click checks
            ' for emptiness and stores.
            VendorComboBox.ValueMember = "VendorCode"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Income()
        ' DialogResult is set to Yes whatever the result of Income; on a form shown modally,
        ' setting it closes the form, and FormClosing then retries any rows that are left.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Removing a row before Income runs keeps its stock, price and batch updates from being
        ' applied, but the incoming record that EnterButton_Click already wrote stays in the
        ' database.
        Me.IncomingDataGridViewX.Rows.RemoveAt(Me.IncomingDataGridViewX.CurrentRow.Index)

    End Sub

    Private Sub NewItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewItemButton.Click
        Add_New_Item.ShowDialog()
        ' The item list is refilled after the dialog closes, so a newly added item can be selected
        ' straight away.
        FillItemCombo()
    End Sub

    Private Sub NewVendorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewVendorButton.Click
        NewVendor.ShowDialog()
        ' The vendor list is refilled after the dialog closes, so a new vendor can be selected
        ' straight away.
        FillVendorCombo()
    End Sub

    Private Sub AmountPurchasedTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountPurchasedTextBox.GotFocus
        ' The derived price fields are cleared whenever the amount is re-entered;
        ' TotalCostTextBox_LostFocus then recalculates them from the new amount.
        TotalCostTextBox.Text = ""
        UnitPriceTextBox.Text = ""
        NewUnitPriceTextBox.Text = ""
    End Sub

    Private Sub PInTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PInTextBox.LostFocus
        Try
            ' This uses the same markup formula as TotalCostTextBox_LostFocus, so editing the
            ' percentage updates the new unit price.
            Me.NewUnitPriceTextBox.Text = CStr((Val(PInTextBox.Text / 100)) * Val(UnitPriceTextBox.Text) + Val(UnitPriceTextBox.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WSalePriceTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles WSalePriceTextBox.GotFocus
        Try
            ' The wholesale price is suggested as the new unit price times R2W each time the box
            ' gains focus; for example, 37.5 * 0.9 gives 33.75, and the user can overwrite it
            ' afterwards.
            Me.WSalePriceTextBox.Text = CStr(Val(Me.NewUnitPriceTextBox.Text) * My.Settings.R2W)
        Catch ex As Exception

        End Try
    End Sub
End Class
