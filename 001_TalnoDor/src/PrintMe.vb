Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D


Partial Public Class PrintMe
    Inherits PrintDocument

    ''' <summary>
    ''' Column count from the sale constructor, converted implicitly from its string argument.
    ''' </summary>
    Private hait As Integer
    Private prntFont As Font
    Private prntPaperSize As PaperSize
    Private prntPrinterName As String
    Private prntString As String
    Private prntHeader As String
    Private prntFooter As String
    Private prntCashier As String
    Private PrntSaleDateTime As Date
    Private prntCustomer As String
    Private prntLogo As Bitmap
    Private prntXL As Single = 0
    Private prntYL As Single = 0
    ''' <summary>
    ''' Starts as a fresh empty grid; the sale constructor and the grid-only path replace it with
    ''' the caller's grid.
    ''' </summary>
    Private prntDataGrid As DataGridView = New DataGridView
    ''' <summary>
    ''' Row count of the sale grid, taken once at construction, so rows added to the grid later are
    ''' not counted here.
    ''' </summary>
    Dim GHRow As Long
    Private prntMarginedPaperSize As PaperSize
    Private prntThankYouMessage As String
    Private prntIsString As Boolean
    Private prntIsDatagrid As Boolean
    Private TotalCost As Double
    Private TotalPaid As Double
    Private Balance As Double

    Dim NextRow As Integer = 0
    Private pos As Long
    Private PageNo As Integer
    Private hasMorePages As Boolean = False

    ''' <summary>
    ''' Builds a sale receipt; TotalCost, TotalPaid and NoOfColumns arrive as strings and are
    ''' converted implicitly to the Double and Integer fields.
    ''' </summary>
    Sub New(ByVal Name As String, ByVal Cashier As String, ByVal CustomerName As String, ByVal NoOfColumns As String, ByVal TotalCost As String, ByVal TotalPaid As String, ByVal SaleCode As String, ByVal SaleDateTime As Date, ByVal PrinterName As String, ByVal SalesDGV As System.Windows.Forms.DataGridView)
        MyBase.New()
        prntHeader = Name
        prntCashier = Cashier
        prntCustomer = CustomerName
        Me.TotalCost = TotalCost
        Me.TotalPaid = TotalPaid
        ' Balance is paid minus cost, so change due comes out positive: paid "50" and cost "42.5"
        ' give 7.5.
        Me.Balance = Me.TotalPaid - Me.TotalCost
        hait = NoOfColumns
        prntString = SaleCode
        PrntSaleDateTime = SaleDateTime
        PrinterSettings.PrinterName = PrinterName
        ' Sale receipts set both mode flags, while the other constructor sets at most one.
        Me.prntIsDatagrid = True
        Me.prntIsString = True

        prntDataGrid = SalesDGV
        GHRow = prntDataGrid.RowCount

        ' Each PrintPage event raised during printing is routed to PrintMe_PrintPage.
        AddHandler PrintPage, AddressOf PrintMe_PrintPage
    End Sub

    Sub New(ByVal PaperSize As PaperSize, ByVal MarginedPaperSize As PaperSize, ByVal Header As String, ByVal Footer As String, ByVal ThankYouMessage As String, ByVal PrinterName As String, ByVal PrintFont As Font, ByVal Logo As System.Drawing.Image, Optional ByVal DataGridToPrint As DataGridView = Nothing, Optional ByVal StringToPrint As String = Nothing)

        MyBase.New()

        PrinterSettings.PrinterName = PrinterName

        ' A string with no grid selects string mode and a grid with no string selects grid mode;
        ' if both or neither are passed, no branch runs, so only the printer name and handler are
        ' set and both flags stay False.
        If DataGridToPrint Is Nothing = True And StringToPrint Is Nothing = False Then

            Me.prntPaperSize = PaperSize

            Me.prntMarginedPaperSize = MarginedPaperSize

            Me.prntHeader = Header

            ' In string mode the thank-you message is appended to the footer after a line break
            ' and is also kept on its own.
            Me.prntFooter = Footer & vbCrLf & ThankYouMessage

            Me.prntThankYouMessage = ThankYouMessage

            Me.prntPrinterName = PrinterName

            Me.prntFont = PrintFont

            Me.prntLogo = Logo

            Me.prntString = StringToPrint

            Me.prntIsDatagrid = False

            Me.prntIsString = True

        ElseIf DataGridToPrint Is Nothing = False And StringToPrint Is Nothing = True Then

            ' Only grid mode applies the paper size to the document's default page settings.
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

        AddHandler PrintPage, AddressOf PrintMe_PrintPage
    End Sub

End Class
