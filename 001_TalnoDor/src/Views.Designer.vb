Partial Class Views
    Inherits TalnoDor.BgForm2

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim Queries As New Sqltexts
    Dim Acon As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySql.Data.MySqlClient.MySqlCommand
    Dim ADA As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim Items, Vendors, ItemC As New DataTable
    Dim ds As New DataSet
    Dim Viewing As New DataTable
    Dim Stock, ViewStock, Vdt As New DataTable
    Dim VDA As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim Category(22, 2) As String
    Dim DTAllItems As New DSAllItemsSummary.ItemsDataTable
    Dim DSAllItems As New DSAllItemsSummary
    Dim DSVariables As New DSAllItemsSummary
    Dim ItemsBindingSource As New BindingSource
    Dim VariablesBindingSource As New BindingSource
    Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource
    Dim ReportDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource
    Dim TAFinance As New DataTable
    Dim DTFinance As New FinancialRecord.DailySalesDataTable
    Dim FinanceBindingSource As New BindingSource
    Dim ReportDataSource3 As New Microsoft.Reporting.WinForms.ReportDataSource
    Dim ReportDataSource4 As New Microsoft.Reporting.WinForms.ReportDataSource
    Dim StockBindingSource As New BindingSource
    Dim TA As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim StockDT As New Stocks.StockDataTable
    Dim IDT As New Inflows.InflowDataTable
    Dim ODT As New Outflows.OutflowDataTable

End Class
