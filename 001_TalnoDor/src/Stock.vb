''' <summary>
''' Holds stock quantity, store and limit values with their update details.
''' </summary>
Public Class Stock
    Public StockQty As Double
    Public Store As Double
    Public StockLimit As Double
    Public HowUpdated As String
    Public Updated As Date
    Public UpdatedBy As String

End Class
