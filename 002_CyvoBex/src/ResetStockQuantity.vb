''' <summary>
''' Lets staff pick an item, see its current stock and set a new stock quantity, logging each reset
''' and listing it in a grid on the form. Load ties the shared command to the shared connection,
''' fills the item list, copies staff details from settings, sets Loaded and then runs the selection
''' handler once so the first item's stock shows. Each database step opens the shared connection
''' only if it is not already open and closes it in Finally. On failure the message is shown and an
''' error row is written through the same command, and any error during that logging is ignored.
''' </summary>
Public Class ResetStockQuantity
    Dim SN As Integer
    Dim Queries As New Sqltexts
    Dim Acon As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySql.Data.MySqlClient.MySqlCommand
    Dim ADA As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim Items As New DataTable
    Dim Vendors As New DataTable
    Dim Loaded As Boolean
#Region "Staff"
    Public StaffName, StaffUserName, StaffPassword, StaffPrivilegeString As String
    Public StaffPrivilegeInt As Integer
    Public StaffLoggedIn As Boolean
#End Region
    Private Sub FillCombo()
        Try
            ADA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.GetItems, Acon)
            ADA.Fill(Items)
            Items.Clear()
            ADA.Fill(Items)
            ' Setting DataSource can raise SelectedIndexChanged before Load has set Loaded, so the
            ' handler's guard skips that early call.
            ItemNameComboBox.DataSource = Items
            ItemNameComboBox.DisplayMember = "ItemName"
            ItemNameComboBox.ValueMember = "ItemCode"
        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch ex2 As Exception

            End Try
        Finally
            Try
                Acon.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub
    Private Sub ResetStockQuantity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Acom.Connection = Acon
        FillCombo()
        StaffName = My.Settings.Surname & " " & My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
        StaffLoggedIn = False
        Loaded = True
        ItemNameComboBox_SelectedIndexChanged(ItemNameComboBox, EventArgs.Empty)
    End Sub

    Private Sub ItemNameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ItemNameComboBox.SelectedIndexChanged
        ' Both conditions are always evaluated because And does not short-circuit. Loaded keeps
        ' the stock query from running before Load has finished wiring the command.
        If ItemNameComboBox.SelectedValue IsNot Nothing And Loaded Then
            Try
                Dim ItemCode As String = ItemNameComboBox.SelectedValue
                Acom.CommandText = Queries.GetNumberRemainingBy(ItemCode)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                ' The scalar is converted to Double. If the conversion fails, the error path below
                ' is taken and the text box keeps its old value.
                Dim Result As Double = Acom.ExecuteScalar
                CurrentStockTextBoxX.Text = Result
            Catch ex As Exception
                Try
                    MsgBox(ex.Message, , "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception

                End Try
            Finally
                Try
                    Acon.Close()
                Catch ex As Exception
                End Try
            End Try
        End If
    End Sub

    Private Sub ResetButtonX_Click(sender As Object, e As EventArgs) Handles ResetButtonX.Click
        ' Val reads the leading number, so "5" passes, while "0.1", "0.05" and "abc" (Val gives 0)
        ' are all rejected and nothing happens. Text such as "12abc" passes this test (Val gives
        ' 12), but converting it to Double below throws and is reported as an error.
        If ItemNameComboBox.SelectedValue IsNot Nothing And Loaded And Not ResetTextBoxX.Text = "" And Val(ResetTextBoxX.Text) > 0.1 Then
            Try
                Dim ItemCode As String = ItemNameComboBox.SelectedValue
                Dim ItemName As String = ItemNameComboBox.Text
                Dim ResetStock As Double = ResetTextBoxX.Text
                ' The update and the event insert are separate statements. If the event insert
                ' fails, the stock update has already run and no grid row is added.
                Acom.CommandText = Queries.UpdateNumInCurently(ItemCode, ResetStock, "By Reset", StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
                Acom.CommandText = Queries.InsertEvent("Reseting of ItemPrice of ItemCode" & ItemCode & " & ItemName " & ItemName, My.Settings.Username, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
                ' SN counts resets made while this form is open. Clearing the grid does not reset
                ' it, so numbering continues from the last value.
                SN = SN + 1
                ' The grid row takes the stock shown before the reset from the text box, which is
                ' not re-queried afterwards.
                ViewResetDataGridViewX.Rows.Add(SN, ItemCode, ItemName, CurrentStockTextBoxX.Text, ResetStock)
            Catch ex As Exception
                Try
                    MsgBox(ex.Message, , "User Error")
                    Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then Acon.Open()
                    Acom.ExecuteNonQuery()
                Catch ex2 As Exception

                End Try
            Finally
                Try
                    Acon.Close()
                Catch ex As Exception
                End Try
            End Try
        End If
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ViewResetDataGridViewX.Rows.Clear()
    End Sub
End Class
