' Declares the controls and private state of a point-of-sale window built on BgForm1: DotNetBar
' buttons, text boxes, a picture box, and a DataGridViewX whose eight text columns hold item
' serial number, code, name, price, quantity sold, total, category and cost price. Alongside the
' controls it holds MySQL connection, command and adapter fields, arrays of item details,
' DataTables and a PrintDocument.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PointOfSale
    Inherits TalnoDor.BgForm1

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so that Handles clauses in the class can bind to their events;
    ''' assigning a new object to one of these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents AddtoCartButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CostPrice1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewItemButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents WSPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SoldDataGridView As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ItemSerialNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantitySold As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCostt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryCodd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private to PointOfSale and start as Nothing, zero or False until
    ''' code assigns them.
    ''' </summary>
    Dim ADA As MySqlDataAdapter
    Dim SCon As MySqlConnection
    Dim freeBoolean As Boolean
    Dim SaleMode As Integer
    Dim NumberOfItemsSelectedG As Integer
    Dim rows As Integer
    Dim SN As Integer
    Dim SaleType, SCode, FrmName, DDir As String
    Dim SaleNo As Integer
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until ReDim or assignment, so indexing one first
    ''' raises a NullReferenceException.
    ''' </summary>
    Dim ItemCodes, ItemNames, CategoryCodes, CostPrices As String()
    Dim Quantities(), Prices(), Totals() As Double
    Dim rowIndex, columnIndex As Integer
    Dim counterR, counterC As Integer
    Dim TotalCost As Double
    Dim Medicort As Double
    Dim BS() As BindingSource
    Dim Acom As MySqlCommand
    Dim Acon As MySqlConnection
    Dim Queries As Sqltexts
    ''' <summary>
    ''' Each DataTable is only declared here; New must run before rows or columns are added.
    ''' </summary>
    Dim Items, Customers, Sold As System.Data.DataTable
    Dim PrintSales As PrintDocument
    Dim dsd As System.Data.DataTable
    Dim SellingCart As System.Data.DataTable
End Class
