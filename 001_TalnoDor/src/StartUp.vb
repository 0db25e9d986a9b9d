''' <summary>
''' Whether the session is open: set False when the user suspends it from the tray icon and True
''' again when EnterPassword accepts the password.
''' </summary>
Public Module StartUp
    Public LoggedIn As Boolean = True
End Module
