''' <summary>
''' Holds one staff member's personal, contact, login, privilege and employment details as public
''' fields, which StaffDatabase copies to and from a database row, with dates as Date and most other
''' values as strings.
''' </summary>
Public Class Staff
    Public Surname As String
    Public Firstname As String
    Public Sex As String
    Public Level As String
    Public Qualification As String
    Public Religion As String
    Public HomeAddress As String
    Public PhoneNumber As String
    Public PhoneNumber2 As String
    Public Updated As String
    Public UpdatedBy As String
    Public Username As String
    Public Password As String
    Public PrivilegeInt As String
    Public PrivilegeString As String
    Public DateOfBirth As Date
    Public Empdate As Date
    Public EmployedAs As String
    Public EmployedB4 As Boolean

End Class
