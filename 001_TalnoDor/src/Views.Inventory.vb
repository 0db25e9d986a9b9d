' Fills one grid on the inventory form with results from MySQL queries whose SQL text comes from
' Queries. Each view method starts a thread running Wait, fills the "Items" table of the shared
' dataset ds through a new adapter on the shared connection Acon, binds that table to
' ViewAllDataGridView through Viewing, and then aborts the thread. ds, ADA and Viewing are shared,
' so each call replaces the grid's previous contents. Load binds the shared command to the
' connection, runs the category and item loaders, and copies the staff details from settings.
Imports MySql.Data.MySqlClient
Imports System.Threading


Partial Public Class Views
    Inherits TalnoDor.BgForm2

    Public WithEvents ViewAllDataGridView As DevComponents.DotNetBar.Controls.DataGridViewX

    Private Sub Views_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Ties the shared command to the shared connection before the two loaders run.
            Acom.Connection = Acon

            LoadCategories()
            LoadItems()
            Comboloaded = False
            ' Builds the staff name as surname, one space, then first name.
            StaffName = My.Settings.Surname + " " + My.Settings.Firstname
            StaffPassword = My.Settings.Password
            StaffUserName = My.Settings.Username
            StaffPrivilegeInt = My.Settings.PrivilegeInt
            StaffPrivilegeString = My.Settings.PrivilegeString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Sub ViewAllItems()
        ' Wait runs on its own thread only while the query blocks this thread, because the Abort
        ' at the end of the method stops it.
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()

        ' Clear removes rows but keeps the columns, so Fill adds new rows to the existing "Items"
        ' table and appends any columns it does not already have.
        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetGenItemInf, Acon)

        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")


        ViewAllDataGridView.DataSource = Viewing

        ' Null cells display as "0", so an item with no value in a column shows 0 instead of a
        ' blank.
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub

    Sub ViewAllItemsByCategory()
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()

        ds.Clear()
        ' The code in column 0 of Category is read at the combo's selected index, so the rows of
        ' Category must be in the same order as the combo items.
        ADA = New MySqlDataAdapter(Queries.GetCategoryItems(Category(ChooseCategryComboBoxItem.SelectedIndex, 0)), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")

        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub


    Sub ViewCurrentStockByCategory()
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()

        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetCategoryCurrentStock(Category(ChooseCategryComboBoxItem2.SelectedIndex, 0)), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")

        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub


    Sub ViewAllCurrentStock()
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()


        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetNumberRemaining, Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")


        ViewAllDataGridView.DataSource = Viewing

        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub


    Sub ViewNonAvailable()
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()

        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetOutOfStock, Acon)
        ' If Fill throws here, the grid is bound again to whatever table Viewing already held.
        Try

            ADA.Fill(ds, "Items")
            Viewing = ds.Tables("Items")
        Catch ex As Exception
            MsgBox(ex.Message + "   " + ex.ToString)
        End Try


        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()

    End Sub

    Sub ViewOutFlow(ByVal LDate As DateTime, ByVal HDate As DateTime, ByVal CategoryCode As String, ByVal ItemCode As String)
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()


        ds.Clear()
        ADA = New MySqlDataAdapter(Queries.GetOutflow(LDate, HDate, CategoryCode, ItemCode), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")

        ViewAllDataGridView.DataSource = Viewing
        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub


    Sub ViewInflow(ByVal LDate As DateTime, ByVal HDate As DateTime, ByVal CategoryCode As String, ByVal ItemCode As String)
        Dim thread As New Thread(AddressOf Wait)
        thread.Start()

        ' Here, unlike the other views, only the rows of Viewing are emptied, and its columns are
        ' dropped so that Fill rebuilds them from the inflow query.
        Viewing.Clear()
        If ViewAllDataGridView.Columns.Count > 1 Then
            ' The number of removals comes from the grid, so four grid columns give y = 3 and four
            ' RemoveAt(0) calls.
            Dim y As Integer = ViewAllDataGridView.Columns.Count - 1
            For i As Integer = 0 To y
                Viewing.Columns.RemoveAt(0)
            Next
            ViewAllDataGridView.Refresh()
        End If

        ADA = New MySqlDataAdapter(Queries.GetInflow(LDate, HDate, CategoryCode, ItemCode), Acon)
        ADA.Fill(ds, "Items")
        Viewing = ds.Tables("Items")
        ViewAllDataGridView.DataSource = Viewing

        ViewAllDataGridView.RowsDefaultCellStyle.NullValue = "0"
        thread.Abort()
    End Sub

End Class
