Imports MySql.Data.MySqlClient
''' <summary>
''' Lets the user collect items into a grid, view and edit each item's industry information, then
''' write every grid row back to the database with one event log entry per row. Load fills the item
''' combo box and binds the shared command to the shared connection. Search adds the chosen item's
''' rows to one table in a shared DataSet, which is the grid's data source. Update walks the grid,
''' running an update and then an event insert for each row. All SQL text comes from Sqltexts.
''' </summary>
Public Class ChangeIndustry_Inf
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySqlCommand
    Dim ADA As MySqlDataAdapter
    Dim ds As New DataSet
    Dim Items As New DataTable
    Dim CbxItems As New DataTable
    Dim queries As New Sqltexts

    Private Sub Check_If_Available_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ADA = New MySqlDataAdapter(queries.GetItems, Acon)
        ADA.Fill(CbxItems)
        NameComboBox.DataSource = CbxItems
        NameComboBox.DisplayMember = "ItemName"
        NameComboBox.ValueMember = "ItemCode"

        ' The command is bound to the connection only here, so UpdateButton_Click depends on Load
        ' having run first.
        Acom.Connection = Acon
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If QuickInfDataGridView.CurrentRow Is Nothing Then Exit Sub
        ' This only removes the row from the grid, so Update no longer sends it; no database
        ' command runs here.
        QuickInfDataGridView.Rows.RemoveAt(QuickInfDataGridView.CurrentRow.Index)
    End Sub

    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        Try
            For Each Row As DataGridViewRow In QuickInfDataGridView.Rows
                ' The duplicate check compares the selected ItemCode with each grid row before the
                ' null check below.
                If NameComboBox.SelectedValue = CStr(Row.Cells("ItemCode").Value) Then
                    MsgBox("Item Already in List Below")
                    Exit Sub
                End If
            Next

            If NameComboBox.SelectedValue Is Nothing Then Exit Sub
            Try
                ADA = New MySqlDataAdapter(queries.GetIndustryInf(CStr(NameComboBox.SelectedValue)), Acon)
                ' Fill reuses the "Items" table each time, so a new search adds rows to those
                ' already shown rather than replacing them.
                ADA.Fill(ds, "Items")
                Items = ds.Tables("Items")
                QuickInfDataGridView.DataSource = Items
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sorry")
        End Try
    End Sub

    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        ' Counts only updates that changed at least one record. For example, three grid rows where
        ' one ItemCode matches nothing in the database give 2.
        Dim QueriesRan As Integer
        Try
        For Each Row As DataGridViewRow In QuickInfDataGridView.Rows
            Acom.CommandText = queries.UpdateIndustryInf(CStr(Row.Cells("ItemCode").Value), CStr(Row.Cells("BatchNumber").Value), _
                                      CStr(Row.Cells("NafdacNumber").Value), ConvertToRealDate(Row.Cells("ManufactureDate").Value), _
                                      ConvertToRealDate(Row.Cells("ExpiryDate").Value), CStr(Row.Cells("Storage").Value), _
                                      CStr(Row.Cells("Warning").Value), My.Settings.Username, Now)
            ' The connection opens on first use and stays open across rows. Finally closes it even
            ' when a query throws, and with no Catch the exception still reaches the caller.
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            If Acom.ExecuteNonQuery > 0 Then
                QueriesRan += 1
            End If
            ' The event is logged for every row, whether or not its update changed anything.
            Acom.CommandText = queries.InsertEvent("Edited IndustryInformation of ItemCode" & Row.Cells("ItemCode").Value & " & ItemName " & Row.Cells("ItemName").Value, My.Settings.Username, Now)
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            Acom.ExecuteNonQuery()
        Next
        MsgBox("Industry Information Of : " & QueriesRan & " Items Updated")
        Finally
        Acon.Close()
        End Try
    End Sub
End Class
