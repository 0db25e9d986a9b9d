''' <summary>
''' Field holder for cost, retail and wholesale prices, mapped to Prices rows.
''' </summary>
Public Class Price
    Public CostPrice As Double
    Public RetailPrice As Double
    Public WholesalePrice As Double
    Public Updated As DateTime
    Public UpdatedBy As String

End Class
