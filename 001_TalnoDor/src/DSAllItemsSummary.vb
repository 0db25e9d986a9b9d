''' <summary>
''' The data set behind the all-items report: its Items table is filled by Sqltexts.FillItems.
''' </summary>
Public Class DSAllItemsSummary
    Inherits DataSet

    Public Sub New()
        DataSetName = "DSAllItemsSummary"
        Tables.Add(New ItemsDataTable)
        Tables.Add("Variables")
    End Sub

    Public Class ItemsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Items")
        End Sub
    End Class
End Class
