' Declares the POS ribbon form's controls and its class-level fields for staff session details,
' MySQL access objects and sale-in-progress state. No methods appear here, so every field keeps
' its type default (Nothing, 0 or False) until other parts of the partial class assign it.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere in the partial class can bind to these controls
    ''' with Handles clauses; renaming a field breaks those clauses.
    ''' </summary>
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExportButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PrintButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LeftCuSumPanel As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents SoldDataGridViewX As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripProgressBar As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ButtonItem01 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem02 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem03 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem04 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem05 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem06 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem07 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem08 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem09 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintCSalesButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents WSPrintButtonX As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SearchTextBoxItem As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents SearchButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer

#Region "Variables and Objects Declaration on Class level"
    ''' <summary>
    ''' These staff fields are Public, so other forms can read or overwrite them directly; they stay
    ''' Nothing until assigned.
    ''' </summary>
    Public StaffName As String
    Public StaffUserName As String
    Public StaffPassword As String

    ''' <summary>
    ''' Privilege is held both as an Integer and as a String in two independent fields, so nothing
    ''' here keeps them in step.
    ''' </summary>
    Public StaffPrivilegeInt As Integer
    Public StaffPrivilegeString As String

    ''' <summary>
    ''' A Boolean field defaults to False, so the form starts out not logged in until code sets
    ''' this.
    ''' </summary>
    Public StaffLoggedIn As Boolean

    ''' <summary>
    ''' The adapter and connection start as Nothing; using either before assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Private ADA As MySqlDataAdapter
    Private SCon As MySqlConnection
    ''' <summary>
    ''' Dim at class level makes this field Private, the same as the fields declared around it.
    ''' </summary>
    Dim freeBoolean As Boolean
    ''' <summary>
    ''' The numeric sale counters and indexes start at 0.
    ''' </summary>
    Private NumberOfItemsSelectedG As Integer
    Private rows As Integer
    Private SaleType As String
    Private SCode As String
    Private FrmName As String
    Private SaleNo As Integer
    Private rowIndex As Integer
    Private columnIndex As Integer
    Private counterR As Integer
    Private counterC As Integer
    Private TotalCost As Double
    Private Medicort As Double

    ''' <summary>
    ''' The three DataTables are Nothing until created, so code must create them before adding rows
    ''' or binding them to a grid.
    ''' </summary>
    Private dsd As DataTable
    Private SellingCart As DataTable
    Private formerdatasource As DataTable
#End Region

End Class
