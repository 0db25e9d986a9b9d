Imports MySql.Data.MySqlClient
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Public Class Transfer
    ''' <summary>
    ''' Only the update in TransferButton_Click opens and closes this connection itself; the
    ''' adapters are handed it closed, so each Fill opens and closes it on its own.
    ''' </summary>
    Private Acon As MySqlConnection = New MySqlConnection(My.Settings.OriginalConString)
    Private Acom As New MySqlCommand
    Private ADA As MySqlDataAdapter
    Private ds As New DataSet
    Private Items As New DataTable
    Private CbxItems As New DataTable ' used for autocompletebox
    Private queries As New Sqltexts
    ''' <summary>
    ''' While this is False, NameComboBox_SelectedIndexChanged returns at once, so rebinding the
    ''' combo does not query stock for half-built selections.
    ''' </summary>
    Private loaded As Boolean
    Private StockDataTable As New DataTable
    ''' <summary>
    ''' These are the quantities cached from the last selection, and TransferButton_Click computes
    ''' the new totals from them, so they must be refreshed after every update.
    ''' </summary>
    Private StoreQty, Department1Qty As Double
    ''' <summary>
    ''' Set to 1 on load, which is the only case that writes to the database; 0 exits early, and 2
    ''' does nothing but still reloads.
    ''' </summary>
    Private Mode As Integer
    Private Sub LoadFromDB()
        ' The current ItemCode is kept so the selection can be restored once the list is refilled.
        Dim Code As Object = NameComboBox.SelectedValue
        CbxItems.Clear()
        loaded = False
        ADA = New MySqlDataAdapter(queries.GetItems, Acon)
        ADA.Fill(CbxItems)
        NameComboBox.DataSource = CbxItems
        NameComboBox.DisplayMember = "ItemName"
        NameComboBox.ValueMember = "ItemCode"
        If Code IsNot Nothing Then NameComboBox.SelectedValue = Code
        loaded = True
    End Sub

    Private Sub Transfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Acom.Connection = Acon
        Mode = 1
        LoadFromDB()

        StaffName = My.Settings.Surname + " " + My.Settings.Firstname
        StaffUserName = My.Settings.Username
        StaffPassword = My.Settings.Password
        StaffPrivilegeInt = My.Settings.PrivilegeInt
        StaffPrivilegeString = My.Settings.PrivilegeString
        StaffLoggedIn = False

    End Sub

    Private Sub NameComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameComboBox.SelectedIndexChanged
        If loaded = False Then Return
        ADA = New MySqlDataAdapter(queries.SelectAllStockQty, Acon)
        ' FillSchema gives the table its primary key, which Rows.Find needs; if the code has no
        ' stock row, Find returns Nothing and the indexing below throws.
        ADA.FillSchema(StockDataTable, SchemaType.Source)
        StockDataTable.Clear()
        ADA.Fill(StockDataTable)
        NumberComboBox.Items.Clear()
        StoreQty = StockDataTable.Rows.Find(NameComboBox.SelectedValue)("Store")
        Department1Qty = StockDataTable.Rows.Find(NameComboBox.SelectedValue)("Department1")
        ' The loop variable takes Double from StoreQty, so a stock of 3.5 lists 1, 2 and 3, while
        ' a stock below 1 leaves the list empty.
        For i = 1 To StoreQty
            NumberComboBox.Items.Add(i)
        Next
        ' Preselects the largest quantity; on an empty list this sets -1, which the transfer guard
        ' rejects.
        NumberComboBox.SelectedIndex = NumberComboBox.Items.Count - 1
    End Sub

    Private Sub TransferButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferButton.Click
        If NumberComboBox.SelectedIndex < 0 Then Return

        Select Case Mode
            Case 0
                Exit Sub
            Case 1
                Dim newStoreQty, newDepartment1Qty As Double
                ' With 10 in store, 2 in Department1 and 4 chosen, the new totals are 6 and 6.
                newStoreQty = StoreQty - NumberComboBox.SelectedItem
                newDepartment1Qty = Department1Qty + NumberComboBox.SelectedItem
                Acom.CommandText = queries.UpdateAllStock(NameComboBox.SelectedValue, newDepartment1Qty, StaffUserName, Now, "Transfer", newStoreQty)
                ' The Finally closes the connection even when the update throws, but the exception
                ' still propagates and the grid row is skipped.
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Try
                    Acom.ExecuteNonQuery()
                Finally
                    Acon.Close()
                End Try
                TransferDataGridViewX1.Rows.Add(NameComboBox.Text, StoreQty, Department1Qty, newStoreQty, newDepartment1Qty)
            Case 2
        End Select

        LoadFromDB()
        ' Called directly because restoring the same SelectedValue may not raise the event, and
        ' the cached quantities must be reread.
        NameComboBox_SelectedIndexChanged(NameComboBox, EventArgs.Empty)
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            Dim PageSize, LabelSize As New System.Drawing.Printing.PaperSize
            Dim FontSize As Integer = 25
            Dim RCaption, Footer As String

            ' InputBox returns an empty string on Cancel, so the caption then holds only the shop
            ' line.
            RCaption = (My.Settings.ShopName + " " + My.Settings.GenericName + vbCrLf + InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)"))
            Footer = " This Report was Printed By " + StaffName + " on " + Now

            PageSize.Height = 1160
            PageSize.Width = 820
            ' These are 98% of the page, in hundredths of an inch: 1160 gives 1137 and 820 gives
            ' 804 after CInt rounding.
            LabelSize.Height = CInt(PageSize.Height * 0.98)
            LabelSize.Width = CInt(PageSize.Width * 0.98)

            Dim PrReports As New PrintDialog

            If PrReports.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim newpagesize As PaperSize = New PaperSize("POS", 827, 1169)

            Dim PageM As New PrintMe(PageSize, LabelSize, RCaption, Footer, StaffName, PrReports.PrinterSettings.PrinterName, printFont(FontSize, Drawing.FontStyle.Regular, 5), My.Resources.Resources.teadof, Me.TransferDataGridViewX1, Nothing)
            PageM.Print()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' The family is picked by index into the installed families, so this throws if fewer exist;
    ''' size is in pixels, and 255 is the GDI character set.
    ''' </summary>
    Public Function printFont(ByVal size As Double, ByVal Fstyle As FontStyle, ByVal fFamily As Integer) As Font
        Dim fAvailableFonts As New System.Drawing.Text.InstalledFontCollection
        Return New Font(FontFamily.Families(fFamily), CSng(size), Fstyle, GraphicsUnit.Pixel, 255)
    End Function

End Class
