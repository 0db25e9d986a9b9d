' Handles the POS form's ribbon and start-menu events and defines a print document for receipts
' and reports. The sales summary grid switches between a summary source and one sale's line items
' pulled from MySQL, and menu actions that change settings or indexes are gated by the staff
' privilege level and privilege codes. The start button fills gallery buttons with files from a
' folder for the current day. PrintMe receives everything it prints through its constructors,
' which set its fields and attach the PrintPage handler, so the print data must be supplied before
' printing starts.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.DataGridView
Imports System.Collections.ObjectModel
Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' After a Yes confirmation, replaces the grid's data source with the line items of the sale in
    ''' the current row, joining DailySales to Items for the item names.
    ''' </summary>
    Private Sub CSalesSummaryDataGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CSalesSummaryDataGridView.CellContentDoubleClick
        If MsgBox("Do you want to Load this Sales", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "View Sales") = MsgBoxResult.Yes Then
            Dim Save As New DataTable
            Try
                ' The column lookup by name throws ArgumentException when the grid has no SaleCode
                ' column, for example while it already shows line items.
                Dim CurrentSales As String = CSalesSummaryDataGridView.CurrentRow.Cells("SaleCode").Value
                ' SaleCode goes in as a parameter, not as text joined into the SQL.
                ADA = New MySqlDataAdapter("SELECT Items.ItemName, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost,DailySales.StaffName From DailySales INNER JOIN Items ON DailySales.ItemCode = Items.ItemCode WHERE SaleCode = @SaleCode", Acon)
                ADA.SelectCommand.Parameters.AddWithValue("@SaleCode", CurrentSales)
                ADA.Fill(Save)
                CSalesSummaryDataGridView.DataSource = Save

            Catch ax As ArgumentException
                ' A second double-click, on a grid that now shows line items, lands here and sets
                ' the grid back to dsd, so double-clicks toggle between the two views.
                CSalesSummaryDataGridView.DataSource = dsd
            Catch ex As Exception
                MsgBox(ex.Message)
                ' The status bar gets the full exception text, including the stack trace, while
                ' the message box shows only the message.
                StatusLabel.Text = ex.ToString
            End Try
        End If
    End Sub

    Private Sub CSalesSummaryDataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CSalesSummaryDataGridView.CellContentClick

    End Sub

    Private Sub ButtonItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        Close()
    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        ' And binds tighter than Or, so this reads (level >= 7 and code P022 held) or level > 10.
        ' A level of 8 without P022 is refused, and a level of 11 passes without any code.
        If StaffPrivilegeInt >= 7 And StaffPrivilegeString.IndexOf("P022") >= 0 Or StaffPrivilegeInt > 10 Then
            ApplicationSettings.ShowDialog()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" + Chr(13) + "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub Office2007StartButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSStartButton.Click
        Try
            ' Day-of-year and year are joined as digits with no separator, so day 36 is followed
            ' directly by the four-digit year to form the folder name.
            Dim dir As String = DDir & "\" & Today.DayOfYear & Today.Year
            ' GetFiles throws if the folder does not exist, and the empty Catch then leaves the
            ' gallery buttons unchanged.
            Dim myFiles As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(dir)
            ' Up to nine files, at positions 0 to 8, fill
            ' ButtonItem01 to ButtonItem09.
            For n As Integer = 0 To Math.Min(myFiles.Count, 9) - 1
                If n < 10 Then
                    ' The button shows only the file name, and its tooltip holds the full path.
                    GalleryContainer1.SubItems("ButtonItem0" & (n + 1)).Text = My.Computer.FileSystem.GetName(myFiles(n))
                    GalleryContainer1.SubItems("ButtonItem0" & (n + 1)).Tooltip = myFiles(n)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NewSalesButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSalesButtonItem.Click
        SetSales()
    End Sub

    Private Sub OpenSalesButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSalesButtonItem.Click
        ' The chosen path goes straight to PrintSale, and Cancel does nothing.
        OpenFileDialog1.InitialDirectory = DDir
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintSale(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub CloseButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButtonItem.Click
        Close()
    End Sub

    Private Sub ResetIndexButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetIndexButtonItem.Click
        If StaffPrivilegeInt >= 10 And StaffPrivilegeString.IndexOf("P029") >= 0 Or StaffPrivilegeInt > 10 Then
            ResetIndex()
        Else
            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" + Chr(13) + "Please See TalnoDor Administrator", MsgBoxStyle.Exclamation, "TalnoDor Task Restrictions")
        End If
    End Sub

    Private Sub WSPrintButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WSPrintButtonX.Click
        ' Prints only when both totals are filled in and SellOnlyButton is enabled. The 6 becomes
        ' PrintMe's NoOfColumns, and CStr(Now) is converted back to a Date.
        If TotalCostTextBox.Text <> "" And TotalPaidTextBox.Text <> "" And SellOnlyButton.Enabled = True Then
            PrintSalesInvoice(My.Settings.ShopName & " " & My.Settings.GenericName, StaffUserName, CustomerTextBox.Text, 6, TotalCostTextBox.Text, TotalPaidTextBox.Text, SCode, CStr(Now), My.Settings.WSPrinterName, SellingCartDataGridView)
        End If
    End Sub

    Private Sub Quantity1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quantity1TextBox.TextChanged

    End Sub

    Private Sub Price1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Price1TextBox.TextChanged
    End Sub

    Private Sub SearchButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButtonItem.Click
        ' A match opens the Check dialog, and the code it returns selects that item in the combo
        ' box. No match clears the search box for a new search.
        If Check.SearchItem(Trim(SearchTextBoxItem.Text)) = True Then
            ' And evaluates both sides, so Check.Code is read even when the dialog was cancelled.
            If Check.ShowDialog = Windows.Forms.DialogResult.OK And Check.Code <> "" Then
                ItemName1ComboBox.SelectedValue = Check.Code
                Quantity1TextBox.Focus()
            End If
        Else
            SearchTextBoxItem.Text = ""
            SearchTextBoxItem.Focus()
        End If
    End Sub

End Class

Partial Public Class PrintMe
    Inherits PrintDocument
    Dim hait As Integer
    Dim prntFont As System.Drawing.Font
    Dim prntPaperSize As System.Drawing.Printing.PaperSize
    Dim prntPrinterName As String
    Dim prntString As String
    Dim prntHeader As String
    Dim prntFooter As String
    Dim prntCashier As String
    Dim PrntSaleDateTime As Date
    Dim prntCustomer As String
    Dim prntLogo As Bitmap
    Dim prntXL As Single = 0
    Dim prntYL As Single = 0
    ''' <summary>
    ''' Replaced by the caller's grid in the constructors that take one.
    ''' </summary>
    Dim prntDataGrid As New DataGridView
    Dim GHRow As Long
    Dim prntMarginedPaperSize As System.Drawing.Printing.PaperSize
    Dim prntThankYouMessage As String
    Dim prntIsString As Boolean
    Dim prntIsDatagrid As Boolean
    Dim TotalCost As Double
    Dim TotalPaid As Double
    Dim Balance As Double
    ''' <summary>
    ''' Row cursor for printing, starting at the first row.
    ''' </summary>
    Dim NextRow As Integer = 0
    Dim prntPos As Long
    Dim PageNo As Integer
    Dim hasMorePages As Boolean = False

    ''' <summary>
    ''' Builds an invoice print job. TotalCost, TotalPaid and NoOfColumns arrive as strings and are
    ''' converted implicitly, so text that is not numeric throws InvalidCastException. GHRow records
    ''' the grid's row count at construction, so rows added later are not counted.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal Cashier As String, ByVal CustomerName As String, ByVal NoOfColumns As String, ByVal TotalCost As String, ByVal TotalPaid As String, ByVal SaleCode As String, ByVal SaleDateTime As Date, ByVal PrinterName As String, ByVal SalesDGV As DataGridView)
        MyBase.New()
        prntHeader = Name
        prntCashier = Cashier
        prntCustomer = CustomerName
        Me.TotalCost = TotalCost
        Me.TotalPaid = TotalPaid
        Balance = Balance
        hait = NoOfColumns
        prntString = SaleCode
        PrntSaleDateTime = SaleDateTime
        Me.PrinterSettings.PrinterName = PrinterName
        prntIsDatagrid = True
        prntIsString = True
        prntDataGrid = SalesDGV
        GHRow = prntDataGrid.RowCount
        ' Without this handler, Print would raise PrintPage with nothing drawing the page.
        AddHandler PrintPage, AddressOf PrintMe_PrintPage
    End Sub
    ''' <summary>
    ''' Exactly one of DataGridToPrint or StringToPrint must be given. If both or neither are
    ''' passed, only the printer name is set and every other field keeps its default.
    ''' </summary>
    Sub New(ByVal PaperSize As System.Drawing.Printing.PaperSize, ByVal MarginedPaperSize As System.Drawing.Printing.PaperSize, ByVal Header As String, ByVal Footer As String, ByVal ThankYouMessage As String, ByVal PrinterName As String, ByVal PrintFont As System.Drawing.Font, ByVal Logo As System.Drawing.Image, Optional ByVal DataGridToPrint As DataGridView = Nothing, Optional ByVal StringToPrint As String = Nothing)
        MyBase.New()
        Me.PrinterSettings.PrinterName = PrinterName
        ' String mode stores the paper size but does not apply it to DefaultPageSettings, and it
        ' appends the thank-you message to the footer on a new line.
        If DataGridToPrint Is Nothing And Not StringToPrint Is Nothing Then
            Me.prntPaperSize = PaperSize
            Me.prntMarginedPaperSize = MarginedPaperSize
            prntHeader = Header
            Me.prntFooter = Footer & vbCrLf & ThankYouMessage
            Me.prntThankYouMessage = ThankYouMessage
            Me.prntPrinterName = PrinterName
            Me.prntFont = PrintFont
            Me.prntLogo = Logo
            Me.prntString = StringToPrint
            Me.prntIsDatagrid = False
            Me.prntIsString = True
        ElseIf Not DataGridToPrint Is Nothing And StringToPrint Is Nothing Then
            ' Grid mode applies the paper size to the page settings and keeps the footer and the
            ' thank-you message separate.
            Me.DefaultPageSettings.PaperSize = PaperSize
            Me.prntPaperSize = PaperSize
            Me.prntMarginedPaperSize = MarginedPaperSize
            Me.prntHeader = Header
            Me.prntFooter = Footer
            Me.prntThankYouMessage = ThankYouMessage
            Me.prntPrinterName = PrinterName
            Me.prntFont = PrintFont
            Me.prntLogo = Logo
            Me.prntDataGrid = DataGridToPrint
            Me.prntIsDatagrid = True
            Me.prntIsString = False
        End If
        ' Attached in every branch, including when neither print source was supplied.
        AddHandler PrintPage, AddressOf PrintMe_PrintPage
    End Sub

End Class
