''' <summary>
''' Field holder for a manufacturer's code, name and address, mapped to Industries rows.
''' </summary>
Public Class Manufacturer
    Public ManufacturerCode As String
    Public ManufacturerName As String
    Public ManufacturerAddress As String

    Public Updated As DateTime
    Public UpdatedBy As String

End Class
