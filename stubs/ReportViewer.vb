' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control of Microsoft Report
' Viewer, which no registry serves for .NET Framework with its rendering): RefreshReport shows
' the rows of the local report's first data source in a grid, under a title naming the report;
' Reset clears the report. .rdlc layouts are not rendered.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    ''' <summary>A named source of rows for a report (a DataTable, BindingSource, list ...).</summary>
    Public Class ReportDataSource
        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Me.Value = dataSourceValue
        End Sub

        Public Property Name As String = ""
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    ''' <summary>The report processed locally: its data sources and which .rdlc it names.</summary>
    Public Class LocalReport
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String
        Public Property ReportPath As String
    End Class

    Public Class ReportViewer
        Inherits Control

        Private ReadOnly _title As Label
        Private ReadOnly _grid As DataGridView
        Private _localReport As New LocalReport

        Public Sub New()
            _grid = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                           .AllowUserToDeleteRows = False, .AutoGenerateColumns = True,
                                           .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
            _title = New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft}
            Controls.Add(_grid)
            Controls.Add(_title)
            Size = New Size(400, 250)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ''' <summary>The grid that shows the report's rows.</summary>
        Public ReadOnly Property Grid As DataGridView
            Get
                Return _grid
            End Get
        End Property

        ''' <summary>Shows the rows of the first data source.</summary>
        Public Sub RefreshReport()
            Dim report As String = If(_localReport.ReportEmbeddedResource, _localReport.ReportPath)
            If _localReport.DataSources.Count = 0 Then
                _grid.DataSource = Nothing
                _title.Text = If(report, "")
                Return
            End If
            Dim ds As ReportDataSource = _localReport.DataSources(0)
            _title.Text = If(String.IsNullOrEmpty(report), "", report & ": ") & ds.Name
            _grid.DataSource = Nothing
            ' Mono's grid keeps the columns of a BindingSource's earlier list: make them anew.
            _grid.Columns.Clear()
            _grid.DataSource = ds.Value
        End Sub

        ''' <summary>Drops the report (a new, empty LocalReport) and clears the grid.</summary>
        Public Sub Reset()
            _localReport = New LocalReport
            _grid.DataSource = Nothing
            _title.Text = ""
        End Sub
    End Class

End Namespace
