''' <summary>
''' Base of the Views form: the logged-in staff member's details, copied from My.Settings by its Load.
''' </summary>
Public Class BgForm2
    Inherits System.Windows.Forms.Form

    Public StaffName As String
    Public StaffUserName As String
    Public StaffPassword As String
    Public StaffPrivilegeString As String
    Public StaffPrivilegeInt As Integer
    Public StaffLoggedIn As Boolean
End Class
