''' <summary>
''' Base of the working forms: the logged-in staff member's details, copied from My.Settings by
''' each form's Load.
''' </summary>
Public Class BgForm1
    Inherits System.Windows.Forms.Form

    Public StaffName As String
    Public StaffUserName As String
    Public StaffPassword As String
    Public StaffPrivilegeString As String
    Public StaffPrivilegeInt As Integer
    Public StaffLoggedIn As Boolean
    Public CloseEnabled As Boolean = True
End Class
