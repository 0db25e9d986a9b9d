''' <summary>
''' Field holder for a generic profile, copied to and from Generics rows by DrugDatabase.
''' </summary>
Public Class GenericName
    Public GenericCode As String
    Public GenericName As String
    Public Pharmacology As String
    Public GeneralUse As String
    Public AdultDose As String
    Public ChildrenDose As String

    Public Updated As DateTime
    Public UpdatedBy As String

End Class
