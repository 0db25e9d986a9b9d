' Holds the state of a point-of-sale ribbon form, including fixed-size item arrays, a MySQL
' connection and command, data tables, and a print document. The constructor builds the designer
' controls, and Dispose releases the designer's component container before the base form.
Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer

    Private RibbonPanels(3) As DevComponents.DotNetBar.PanelEx
    Dim Summary As String = ""
    Public Admin As Boolean = False


    Dim SaleMode As Integer = 0
    Dim SN As Integer = 1
    Private DDir As String = My.Settings.DocumentsPath


    ''' <summary>
    ''' With an upper bound of 10, each array has eleven slots, indexed 0 through 10.
    ''' </summary>
    Private ItemCodes(10) As String
    Private ItemNames(10) As String
    Private Quantities(10) As Double
    Private CategoryCodes(10) As String
    Private CostPrices(10) As String
    Private Prices(10) As Double
    Private Totals(10) As Double
    Private BS(10) As BindingSource


    Private Acom As New MySql.Data.MySqlClient.MySqlCommand
    Private Acon As New MySql.Data.MySqlClient.MySqlConnection
    Dim Queries As New Sqltexts
    Dim Items As New DataTable
    Dim Customers As New DataTable
    Dim Sold As New DataTable
    Dim Discount As Double = 0
    Dim PrintSales As New Printing.PrintDocument
    ''' <summary>
    ''' It is built from the connection-string setting when the form instance is created.
    ''' </summary>
    Dim Check As New CheckItemInfo(My.Settings.OriginalConString)
    Dim Searhed As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base form dispose even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
