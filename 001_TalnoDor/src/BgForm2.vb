''' <summary>
''' Base of the Views form: the logged-in staff member's details, copied from My.Settings by its
''' Load, as in BgForm1.
''' </summary>
Public Class BgForm2
    Inherits BgForm1
End Class
