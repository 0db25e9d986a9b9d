''' <summary>
''' Groups one drug's code, name, category, manufacturer, active flag and update stamp with its
''' generic name, price, stock and industry objects; the constructor sets only those related
''' objects, the manufacturer and IsActive.
''' </summary>
Public Class Drug
    Public DrugCode As String
    Public DrugName As String
    Public NewCode As String
    Public DrugIndustryInf As IndustryInformation
    Public DrugGenericName As GenericName
    Public DrugPrice As Price
    Public DrugStock As Stock
    Public CategoryCode As String
    Public Manufacturer As Manufacturer
    Public IsActive As Boolean
    Public Updated As Date
    Public UpdatedBy As String

    Public Sub New(ByVal G As GenericName, ByVal P As Price, ByVal S As Stock, ByVal I As IndustryInformation, ByVal M As Manufacturer, ByVal IsActive As Boolean)
        DrugGenericName = G
        DrugPrice = P
        DrugStock = S
        DrugIndustryInf = I
        Manufacturer = M
        Me.IsActive = IsActive
    End Sub
End Class
