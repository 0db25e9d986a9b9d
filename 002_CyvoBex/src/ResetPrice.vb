Imports MySql.Data.MySqlClient
''' <summary>
''' Lets staff pick an item, see its current retail and wholesale prices, and replace them. Each
''' successful reset is written to the database, recorded as an event and appended as a row to the
''' on-screen grid.
''' </summary>
Public Class ResetPrice
    ''' <summary>
    ''' Counts the resets done since this form opened and numbers the grid rows, starting at 1.
    ''' </summary>
    Private SN As Integer
    Private Queries As New Sqltexts
    Private Acon As New MySqlConnection(My.Settings.OriginalConString)
    Private Acom As New MySqlCommand
    Private ADA As New MySqlDataAdapter
    Private Items As New DataTable
    Private Prices As New DataTable
    Private Vendors As New DataTable
    ''' <summary>
    ''' Stays False until Load has bound the combo and copied the staff settings. Selection-change
    ''' events raised while the DataSource is being assigned therefore do nothing.
    ''' </summary>
    Private Loaded As Boolean
    Public StaffName As String
    Public StaffUserName As String
    Public StaffPassword As String
    Public StaffPrivilegeInt As Integer
    Public StaffPrivilegeString As String
    Public StaffLoggedIn As Boolean
    ''' <summary>
    ''' Loads the item list into Items and binds the combo so that SelectedValue is ItemCode and the
    ''' text is ItemName. On failure it shows the message and tries to log it; errors while logging
    ''' are swallowed. The connection is closed in every case.
    ''' </summary>
    Private Sub FillCombo()
        Try
            ADA = New MySqlDataAdapter(Queries.GetItems, Acon)
            Items.Clear()
            ADA.Fill(Items)
            Me.ItemNameComboBox.DataSource = Items
            Me.ItemNameComboBox.DisplayMember = "ItemName"
            Me.ItemNameComboBox.ValueMember = "ItemCode"
        Catch ex As Exception
            Try
                MsgBox(ex.Message, , "User Error")
                ' Error logging reuses the shared Acom, replacing whatever command text it held.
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

    Private Sub ResetPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be set before any code path calls ExecuteNonQuery on Acom.
        Acom.Connection = Acon
        Call FillCombo()
        StaffName = My.Settings.Surname & " " & My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
        StaffLoggedIn = False
        Loaded = True
        ' Binding changed the selection while Loaded was still False, so this explicit call is
        ' what shows the first item's prices.
        ItemNameComboBox_SelectedIndexChanged(ItemNameComboBox, EventArgs.Empty)
    End Sub

    Private Sub ItemNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemNameComboBox.SelectedIndexChanged
        ' Runs only after Load has finished and while an item is selected.
        If ItemNameComboBox.SelectedValue IsNot Nothing And Loaded Then
            Try
                Dim ItemCode As String = ItemNameComboBox.SelectedValue
                ADA = New MySqlDataAdapter(Queries.GetPrice(ItemCode), Acon)
                Prices.Clear()
                ADA.Fill(Prices)
                ' Only the first returned row is read. If GetPrice returns no rows, Rows(0) throws
                ' and the Catch path reports and logs the error.
                Dim OldRPrice As Double = Prices.Rows(0).Item("RetailPrice")
                Dim OldWPrice As Double = Prices.Rows(0).Item("WholesalePrice")
                Me.oldRPriceTextBoxX.Text = OldRPrice
                Me.OldWPriceTextBoxX.Text = OldWPrice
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

    Private Sub ResetButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButtonX.Click
        ' A new retail price is required and its Val must exceed 0.1. For example, "0.05" or "abc"
        ' (Val gives 0) is silently ignored. The wholesale box is not checked, and an empty one
        ' gives 0.
        If ItemNameComboBox.SelectedValue IsNot Nothing And Loaded And Me.NewrtlPriceTextBoxX.Text <> "" And Val(Me.NewrtlPriceTextBoxX.Text) > 0.1 Then
            Try
                Dim ItemCode As String = ItemNameComboBox.SelectedValue
                Dim ItemName As String = ItemNameComboBox.Text
                Dim NewRPrice As Double = Val(Me.NewrtlPriceTextBoxX.Text)
                Dim NewWsPrice As Double = Val(Me.NewWsPriceTextBoxX.Text)
                Acom.CommandText = Queries.UpdatePrice(False, ItemCode, 0, NewRPrice, NewWsPrice, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
                ' The event text takes the old retail price from the text box, as loaded when the
                ' item was selected, not from a fresh query.
                Acom.CommandText = Queries.InsertEvent("Reset ItemPrice of ItemCode" & ItemCode & " & ItemName " & ItemName & "--" & Me.oldRPriceTextBoxX.Text & " to " & NewRPrice, StaffUserName, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
                ' Incremented only after both commands succeed, so grid numbers count completed
                ' resets.
                SN += 1
                Me.ViewResetDataGridViewX.Rows.Add(SN, ItemCode, ItemName, Me.oldRPriceTextBoxX.Text, NewRPrice, Me.OldWPriceTextBoxX.Text, NewWsPrice)
                ' The old-price boxes are not refreshed and keep the pre-reset values until the
                ' item is selected again.
                Me.NewrtlPriceTextBoxX.Text = ""
                Me.NewWsPriceTextBoxX.Text = ""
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
    ''' <summary>
    ''' Only empties the grid. SN is not reset, so numbering continues from the last reset.
    ''' </summary>
    Private Sub ClearButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButtonX.Click
        Me.ViewResetDataGridViewX.Rows.Clear()
    End Sub
End Class
