Imports MySql.Data.MySqlClient

Public Class CheckItemInfo
    ''' <summary>
    ''' Holds the connection string from the application settings. The constructor that takes a
    ''' string replaces it before Load runs. Each adapter Fill below opens and closes this
    ''' connection itself.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim ADA As MySqlDataAdapter
    ''' <summary>
    ''' Shared by every search. Fill adds rows to the same "Items" table, so results from successive
    ''' searches build up until ClearButtonX_Click or SearchItem clears the set.
    ''' </summary>
    Dim ds As New DataSet
    Dim Items As New DataTable
    ''' <summary>
    ''' Filled once at Load and kept outside ds, so clearing ds leaves the item list in NameComboBox
    ''' intact.
    ''' </summary>
    Dim CbxItems As New DataTable
    Private queries As New Sqltexts

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>For a program that keeps the connection string in its own settings: CyvoBex's item search.</summary>
    Public Sub New(ByVal ConString As String)
        ' Calling the parameterless constructor first runs InitializeComponent. Only after that is
        ' the connection string swapped, so Load and every search use the caller's database.
        Me.New()
        Acon.ConnectionString = ConString
    End Sub

    Private Sub Check_If_Available_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loads the full item list into the combo box. Its ItemCode value is what search mode 0
        ' passes to GetSpecificItem.
        ADA = New MySqlDataAdapter(queries.GetItems, Acon)
        ADA.Fill(CbxItems)
        NameComboBox.DataSource = CbxItems
        NameComboBox.DisplayMember = "ItemName"
        NameComboBox.ValueMember = "ItemCode"
    End Sub

    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        ' The search mode decides the query. Index 0 looks up the item code chosen in
        ' NameComboBox. Indexes 1 to 6 match the typed text against GenericName, ClinicalName,
        ' GeneralUse, Pharmacology, BrandName or ItemCode in that order. Any other index runs no
        ' query.
        If Me.SearchModeComboBox.SelectedIndex = 0 Then
            ' With nothing chosen, no query runs. Control still reaches the row-count check at the
            ' end.
            If Me.NameComboBox.SelectedValue Is Nothing Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetSpecificItem(CStr(Me.NameComboBox.SelectedValue)), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        ElseIf Me.SearchModeComboBox.SelectedIndex = 1 Then
            ' Empty text skips the query, and the same holds for modes 2 to 6. A failed query is
            ' reported by message box, and the grid keeps its earlier rows.
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "GenericName"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

        ElseIf Me.SearchModeComboBox.SelectedIndex = 2 Then
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "ClinicalName"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        ElseIf Me.SearchModeComboBox.SelectedIndex = 3 Then
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "GeneralUse"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        ElseIf Me.SearchModeComboBox.SelectedIndex = 4 Then
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "Pharmacology"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        ElseIf Me.SearchModeComboBox.SelectedIndex = 5 Then
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "BrandName"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        ElseIf Me.SearchModeComboBox.SelectedIndex = 6 Then
            If Me.NameTextBoxX.Text = "" Then
            Else
                Try
                    ADA = New MySqlDataAdapter(queries.GetLikeItems(Me.NameTextBoxX.Text, "ItemCode"), Acon)
                    ADA.Fill(ds, "Items")
                    Items = ds.Tables("Items")
                    QuickInfDataGridView.DataSource = Items

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        ' This counts the rows in the grid, not the rows of the latest query. It can therefore be
        ' satisfied by rows left from an earlier search, and it also runs when no query was made
        ' or the query failed.
        If Me.QuickInfDataGridView.RowCount < 1 Then
            MsgBox("No Item Found in Database", MsgBoxStyle.Exclamation, "Item Search")
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If Me.QuickInfDataGridView.CurrentRow IsNot Nothing Then
            ' The grid is bound to the Items table, so this removes the row from the in-memory
            ' table only. No adapter update is issued here, so the database is not changed.
            Me.QuickInfDataGridView.Rows.RemoveAt(Me.QuickInfDataGridView.CurrentRow.Index)
        End If
    End Sub

    Private Sub QuickInfDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles QuickInfDataGridView.CellContentClick
        If Me.QuickInfDataGridView.RowCount > 0 Then
            ' Each placeholder number picks a cell by position in the args list below, so the
            ' labels depend on the query's column order. For example, {12} shows cell 12 as
            ' Generic Name and {8} shows cell 8 as the stock quantity. Cell 3 is passed but has no
            ' placeholder.
            Dim getstr As String = "Item Code:        {0}" & vbCrLf & "Brand Name:        {1}" & vbCrLf & "Generic Name:        {12}" & vbCrLf & "CurrentStock Quantity:        {8}" & vbCrLf & "Stock Limit:        {9}" & vbCrLf & "Retail Price:        {6}" & vbCrLf & "Wholesale Price:        {7}" & vbCrLf & "Category:        {10}" & vbCrLf & "Manufacturer Name:        {11}" & vbCrLf & "Manufacture Date:        {13}" & vbCrLf & "Expiry Date:        {14}" & vbCrLf & "Item was Last Updated By:        {2}" & vbCrLf & "Warning:        {5}" & vbCrLf & "Storage:        {4}" & vbCrLf & "Nafdac Number:        {15}" & vbCrLf & "Batch Number:        {16}"
            ' Seventeen values are passed, cells 0 to 16. The highest placeholder, {16}, must stay
            ' below this count or String.Format throws a FormatException.
            Dim str As String = String.Format(getstr, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(0).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(1).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(2).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(3).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(4).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(5).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(6).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(7).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(8).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(9).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(10).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(11).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(12).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(13).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(14).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(15).Value, Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(16).Value)
            MsgBox(str, MsgBoxStyle.Information, CStr(Me.QuickInfDataGridView.Rows(e.RowIndex).Cells(1).Value) & "Item Summary")
        End If
    End Sub

    Private Sub ClearButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButtonX.Click
        ' Clears every row in ds, which empties the grid bound to Items. It does not clear the
        ' combo box list.
        ds.Clear()
    End Sub

    Private Sub SearchModeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchModeComboBox.SelectedIndexChanged
        ' Mode 0 picks from the loaded item list, and every other mode uses free text. This
        ' matches how SearchButton_Click reads its input.
        If Me.SearchModeComboBox.SelectedIndex = 0 Then
            Me.NameComboBox.Visible = True
            Me.NameTextBoxX.Visible = False
        Else
            Me.NameComboBox.Visible = False
            Me.NameTextBoxX.Visible = True
        End If
    End Sub

    Private Sub ViewItemActivityHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewItemActivityHistoryToolStripMenuItem.Click
        Try
            Dim activities As New Views
            ' With no current row, reading CurrentRow throws. The exception is caught below and
            ' its message shown.
            activities.GetItemActivity(CStr(QuickInfDataGridView.CurrentRow.Cells("ItemCode").Value))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>The code of the item chosen in the grid, "" when none is.</summary>
    Public ReadOnly Property Code() As String
        Get
            ' Guards against an empty grid or no selection, so callers get "" instead of an
            ' exception.
            If QuickInfDataGridView.CurrentRow Is Nothing Then Return ""
            Return CStr(QuickInfDataGridView.CurrentRow.Cells("ItemCode").Value)
        End Get
    End Property

    ''' <summary>Lists the items whose brand name is like Text; False, after saying so, when there are none.</summary>
    Public Function SearchItem(ByVal Text As String) As Boolean
        ' Clearing first means only this search's results are shown. This is unlike
        ' SearchButton_Click, which keeps earlier rows. Exceptions from Fill are not caught here
        ' and reach the caller.
        ds.Clear()
        ADA = New MySqlDataAdapter(queries.GetLikeItems(Text, "BrandName"), Acon)
        ADA.Fill(ds, "Items")
        Items = ds.Tables("Items")
        QuickInfDataGridView.DataSource = Items
        ' Checks the table's own row count after the fresh fill, so the result reflects this
        ' search alone.
        If Items.Rows.Count < 1 Then
            MsgBox("No Item Found in Database", MsgBoxStyle.Exclamation, "Item Search")
            Return False
        End If
        Return True
    End Function

    Private Sub QuickInfDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles QuickInfDataGridView.CellDoubleClick
        ' Modal is True only when the form was opened with ShowDialog. Setting DialogResult then
        ' closes it with OK, and the caller can read Code. RowIndex -1 is the header row, so
        ' double-clicking it does nothing.
        If Modal And e.RowIndex >= 0 Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
