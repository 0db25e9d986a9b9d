Imports MySql.Data.MySqlClient
Imports MySql.Data


''' <summary>
''' Implements a login dialog that looks up the typed username, compares the typed password with the
''' stored one and, on a match, copies the user's details into public fields and My.Settings before
''' recording a login event. Load builds the connection from a stored connection string. If that
''' fails, Acon stays Nothing and UnConnectReason holds the message, which the login click checks
''' first. Callers read LoggedIn and the public fields once the dialog closes, while the mouse
''' handlers let the borderless form be dragged.
''' </summary>
Public Class VerifyUser
    Dim Queries As Sqltexts = New Sqltexts
    Dim Acon As MySqlConnection
    Dim Acom As MySqlCommand = New MySqlCommand
    Dim ADA As MySqlDataAdapter = New MySqlDataAdapter
    ''' <summary>
    ''' Reused across attempts and cleared before each fill.
    ''' </summary>
    Dim UsersDT As DataTable = New DataTable
    ''' <summary>
    ''' Cursor position inside the form at the moment the left button was pressed.
    ''' </summary>
    Private MousePos As Point
    Dim ServerName As String
    '********* variables to declare *********
    Public Surname As String
    Public Firstname As String
    Public Username As String
    Public PrivilegeInt As Integer
    Public PrivilegeString As String
    Public Password As String
    Public LoginTime As Date
    Public LogOutTime As String
    Private ConnectionPath As String
    Private ConnectionString As String
    Private Connection As MySqlConnection
    ''' <summary>
    ''' Filled by Load when creating the connection throws.
    ''' </summary>
    Public UnConnectReason As String
    ''' <summary>
    ''' Reset to False on each Load and set True only after a password match.
    ''' </summary>
    Public LoggedIn As Boolean

    Private Sub LoginButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginButton.Click
        If Acon Is Nothing Then
            MsgBox("Cannot connect to the database" & vbNewLine & UnConnectReason)
            ' None keeps the modal dialog open so the user can retry.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If
        If UnTextBox.Text <> "" And PsWTextBox.Text <> "" Then
            '*********getting the users informations out
            ADA = New MySqlDataAdapter(Queries.GetUserInf(True), Acon)
            ' Binds the typed username to @Value in the lookup query.
            ADA.SelectCommand.Parameters.AddWithValue("@Value", UnTextBox.Text)
            ' Without this, rows from an earlier attempt would remain in the table.
            UsersDT.Clear()
            ADA.Fill(UsersDT)
            '********* chcekingf if they actually exist
            If UsersDT.Rows.Count >= 1 Then
                '*****checkingh for the password*****************
                If Trim(PsWTextBox.Text) = CStr(UsersDT.Rows(0)("Password")) Then
                    ' Reached only when the trimmed typed password equals the stored value, so a
                    ' typed " abc " matches a stored "abc". If several rows match, only the first
                    ' is used.
                    Surname = UsersDT.Rows(0)("Surname")
                    Firstname = UsersDT.Rows(0)("FirstName")
                    Username = UsersDT.Rows(0)("Username")
                    ' Converts through a string, so a stored "3" becomes 3.
                    PrivilegeInt = CInt(CStr(UsersDT.Rows(0)("PrivilegeInt")))
                    PrivilegeString = UsersDT.Rows(0)("PrivilegeString")
                    Password = UsersDT.Rows(0)("Password")
                    LoginTime = Now
                    ' Kept in settings so the next Load can show this user's name in
                    ' StaffNameLabel.
                    My.Settings.Surname = Surname
                    My.Settings.Firstname = Firstname
                    My.Settings.Password = Password
                    My.Settings.Username = Username
                    My.Settings.PrivilegeInt = PrivilegeInt
                    My.Settings.PrivilegeString = PrivilegeString
                    Me.Hide()
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    LoggedIn = True
                    '********* checking if the application's Log settings have been set already
                    If Not My.Settings.SettingsSet Then
                        ApplicationSettings.ShowDialog()
                        If ApplicationSettings.DialogResult = Windows.Forms.DialogResult.Yes Then
                            My.Settings.SettingsSet = True
                        End If
                    End If
                    '********RECORDING EVENT************
                    Try
                        '**********inserting  this event
                        Acom.CommandText = Queries.InsertEvent(Surname & " " & Firstname & " logged In", UnTextBox.Text, Now)
                        If Acon.State <> ConnectionState.Open Then Acon.Open()
                        Acom.ExecuteNonQuery()
                    Catch ex As Exception
                        ' If the event insert fails, an error row is attempted instead, and any
                        ' failure there is ignored.
                        Try
                            '*********Handling the error
                            Acom.CommandText = Queries.InsertError(UnTextBox.Text, ex.Message, ex.StackTrace, Now)
                            If Acon.State <> ConnectionState.Open Then Acon.Open()
                            Acom.ExecuteNonQuery()
                        Catch ex1 As Exception

                        End Try
                    Finally
                        ' Closes the connection whether or not the inserts succeeded.
                        Try
                            '*********Handling the error
                            Acon.Close()
                        Catch ex As Exception

                        End Try
                    End Try
                Else
                    '************ wrong passworda nd username input
                    MsgBox("Username or Password for :  " & UnTextBox.Text & " is Not valid" & vbNewLine & "Please enter a Valid Username")
                    ' The same message is used for an unknown user and for a wrong password.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                End If
            Else
                '************ wrong passworda nd username input
                MsgBox("Username or Password for :  " & UnTextBox.Text & " is Not valid" & vbNewLine & "Please enter a Valid Username")
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        Else
            '************ empty boxes
            MsgBox("Empty Field")
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
        ' Runs on every path that passes the Nothing check.
        Acon.Close()
    End Sub


    Private Sub ReButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReButtonX.Click
        ' Closing without a match leaves LoggedIn False.
        Me.Close()
    End Sub

    Private Sub Choose_Database_Load(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MyBase.Load
        UnTextBox.Text = ""
        PsWTextBox.Text = ""
        LoggedIn = False
        ' Shows the name of the last user saved in settings.
        StaffNameLabel.Text = My.Settings.Firstname & " " & My.Settings.Surname
        Try
            ' A constructor exception, such as one from a malformed string, leaves Acon as
            ' Nothing.
            Acon = New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
        Catch ex As Exception
            UnConnectReason = ex.Message

        End Try

        ' Binds the shared command to the connection, which may be Nothing.
        Acom.Connection = Acon
    End Sub

    Private Sub Choose_Database_MouseDown(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.MouseEventArgs) _
                               Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            MousePos = e.Location
        End If
    End Sub

    Private Sub Choose_Database_MouseMove(ByVal sender As Object, _
                          ByVal e As System.Windows.Forms.MouseEventArgs) _
                          Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' e.Location is relative to the form, so the form moves by the cursor's shift from the
            ' grab point. For example, a grab at (10,10) and a move to (15,12) shift the form by
            ' (5,2).
            Me.Location = e.Location - CType(MousePos, Size) + CType(Me.Location, Size)
        End If
    End Sub
End Class
