''' <summary>
''' Field holder for batch, dates, storage and warning details, copied between IndustryInf rows and
''' a Drug.
''' </summary>
Public Class IndustryInformation
    Public IBatchNumber As String
    Public INafdacNumber As String
    Public IManufactureDate As Date
    Public IExpiryDate As Date
    Public IStorage As String
    Public IWarning As String
    Public Updated As DateTime
    Public UpdatedBy As String
End Class
