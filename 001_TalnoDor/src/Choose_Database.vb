Imports MySql.Data.MySqlClient
Imports System.Data.Sql


''' <summary>
''' A login dialog first tests a MySQL connection to the server typed by the user, then checks the
''' subscription days stored in the database, then validates the username and password against a
''' user row and copies the user's details into My.Settings. The shared Acon connection and Acom
''' command carry every query, and Acon is only created inside LoginButton_Click, so ReButtonX_Click
''' depends on a login attempt having run first. The caller reads the result through DialogResult
''' and, on a failed connection test, through UnConnectReason. The MouseDown and MouseMove handlers
''' let the form be dragged by its body.
''' </summary>
Public Class Choose_Database
    Private Queries As New Sqltexts
    Private Acon As MySqlConnection
    Private Acom As New MySqlCommand
    Private ADA As New MySqlDataAdapter
    Private UsersDT As New DataTable
    Private MousePos As Point
    Private ServerName As String
    Public Surname As String
    Public Firstname As String
    Public Username As String
    Public PrivilegeInt As String
    Public PrivilegeString As String
    Public Password As String
    Public LoginTime As Date
    Public LogOutTime As String
    Private ConnectionPath As String
    Private ConnectionString As String
    Private Connection As MySqlConnection
    ''' <summary>
    ''' Filled only when the first connection test fails, with the exception message and stack trace
    ''' joined by a line break.
    ''' </summary>
    Public UnConnectReason As String
    ''' <summary>
    ''' Set to True only by the full login path in LoginButton_Click, after the privilege check
    ''' passes.
    ''' </summary>
    Public Connected As Boolean


    ''' <summary>
    ''' Runs four stages in order: connection test, subscription check, credential check, then event
    ''' logging; a failure at any stage sets DialogResult to No or None so the form result reflects
    ''' where it stopped.
    ''' </summary>
    Private Sub LoginButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginButton.Click
        My.Settings.ServerName = ServerNameTextBox.Text

        ServerNameTextBox.Text = My.Settings.ServerName
        ' The connection uses the talnodor account on port 3306 against the saved database name;
        ' Allow Zero DateTime lets zero dates be read without a conversion exception.
        ConnectionString = "server=" + My.Settings.ServerName + ";user id=talnodor;port=3306;database=" + My.Settings.DatabaseName + ";Allow Zero DateTime=True"
        Connection = New MySqlConnection(ConnectionString)
        My.Settings.OriginalConString = Connection.ConnectionString
        ' Acon gets its own connection built from the same string because Connection is disposed
        ' in the Finally block below.
        Acon = New MySqlConnection(My.Settings.OriginalConString)
        ' On a modal form, setting DialogResult to No and leaving the handler closes the dialog,
        ' so the caller sees the failure and can read UnConnectReason.
        Try
            Connection.Open()
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            Connection.Close()
        Catch ex As Exception
            UnConnectReason = ex.Message + vbCrLf + ex.StackTrace
            Me.DialogResult = DialogResult.No
            Exit Sub
        Finally
            Connection.Dispose()
        End Try
        ' The subscription block must finish before the credential check; its own errors are
        ' written to the error table and swallowed, so login still proceeds.
        Dim LastOpendate As Date
        Dim ExpireDays As Integer
        Try
            Try
                Acom.Connection = Acon
                Acon.Open()
                Acom.CommandText = Queries.GetLstOpnDate
                ' Repeats while an activation update reports changed rows; leaves once the stored
                ' day count is positive or an update changes nothing.
                Do
                    LastOpendate = Acom.ExecuteScalar
                    Acom.CommandText = Queries.GetExpDate
                    ExpireDays = Acom.ExecuteScalar
                    If ExpireDays > 0 Then
                        Exit Do
                    Else
                        Try

                            MsgBox("Sorry Your TalnoDor Subscription has Expired Please Resubscribe" + vbCrLf + "Please Resubscribe!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "TalnoDor Subscription Almost ")
                            Me.DialogResult = System.Windows.Forms.DialogResult.No
                            Dim ManCode As String
                            Dim AutoCode As String
                            ' Keeps prompting until the entry has more than five characters; an
                            ' empty InputBox result loops again.
                            Do
                                ManCode = InputBox("Please Enter Activation Code Here")
                            Loop While ManCode.Length <= 5
                            Acom.CommandText = Queries.GetACodes
                            AutoCode = Acom.ExecuteScalar
                            ' The entered code only has to occur somewhere inside the stored code
                            ' text; on a match it is removed from that text, so the same code
                            ' cannot match a second time.
                            If AutoCode.Contains(ManCode) Then
                                Dim UpdateStr As String = Queries.UpdateACodes(AutoCode.Replace(ManCode, ""))
                                ' The extension is the length of the second entry times five, so a
                                ' 6-character entry gives 30 days, and an empty entry gives 0.
                                Dim ExtendDays As Integer = InputBox("Enter Activation Code 2").Length * 5
                                Dim UpdateStr2 As String = Queries.UpdateExpDate(ExtendDays)

                                Acom.CommandText = UpdateStr + "; " + UpdateStr2 + ";"
                                ' Both update statements are sent as one batch; a positive
                                ' affected-row count sends control back to re-read the dates.
                                If Acom.ExecuteNonQuery > 0 Then
                                    Continue Do
                                Else
                                    Exit Do
                                End If
                            Else
                                MsgBox("Please Restart!", MsgBoxStyle.OkOnly, "Verifying ActivationCode")
                                Application.Exit()
                                Exit Sub

                            End If
                        Catch ex As Exception
                            Application.Exit()
                            Exit Sub
                        End Try
                    End If
                Loop
                ' After the loop, ExpireDays is either positive or the last update changed no
                ' rows, so the warning appears when one day remains or the count is not positive.
                If ExpireDays < 2 Then


                    Dim Result As MsgBoxResult = MsgBox("You Have about " & ExpireDays & " days more to use TalnoDor" + vbCrLf + "Please Resubscribe!", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "TalnoDor Software Usage Almost Expired")
                    If Result = MsgBoxResult.Yes Then

                    End If
                End If
                ' Days are counted down once per calendar day of use: with 30 days stored, the
                ' first open on a new day records today's date and stores 29, and later opens that
                ' day change nothing.
                If LastOpendate.Date <> Today Then
                    ExpireDays = ExpireDays - 1
                    Acom.CommandText = Queries.UpdateLstOpnDate
                    Acom.ExecuteNonQuery()
                    Acom.CommandText = Queries.UpdateExpDate(ExpireDays)
                    Acom.ExecuteNonQuery()
                End If


            Catch ex As Exception
                ' Errors are logged under the saved username, opening Acon again if needed; any
                ' failure while logging is ignored.
                Try

                    Acom.CommandText = Queries.InsertError(My.Settings.Username, ex.Message, ex.StackTrace, Now())
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()

                Catch exx As Exception

                End Try
            Finally
                Try

                    Acon.Close()
                Catch ex As Exception

                End Try
            End Try



            ' Both fields must be non-empty, otherwise the form stays open with a DialogResult of
            ' None.
            If UnTextBox.Text <> "" And PsWTextBox.Text <> "" Then
                ADA = New MySqlDataAdapter(Queries.GetUserInf(True), Acon)
                ADA.SelectCommand.Parameters.AddWithValue("@Value", UnTextBox.Text)
                ' Clearing the shared table keeps rows from a previous attempt from being read as
                ' this user's row.
                UsersDT.Clear()
                ADA.Fill(UsersDT)
                If UsersDT.Rows.Count >= 1 Then
                    ' Only the first returned row is compared, and it is compared against the
                    ' typed password exactly.
                    If PsWTextBox.Text = UsersDT.Rows(0).Item("Password") Then
                        Surname = UsersDT.Rows(0).Item("Surname")
                        Firstname = UsersDT.Rows(0).Item("FirstName")
                        Username = UsersDT.Rows(0).Item("Username")
                        PrivilegeInt = UsersDT.Rows(0).Item("PrivilegeInt")
                        PrivilegeString = UsersDT.Rows(0).Item("PrivilegeString")
                        Password = UsersDT.Rows(0).Item("Password")
                        LoginTime = Now()
                        ' And binds tighter than Or, so access is granted when PrivilegeInt is
                        ' above zero and the privilege text contains P002, or when PrivilegeInt is
                        ' 10; for example "10" passes with any privilege text, while "3" with only
                        ' "P001" is refused.
                        If PrivilegeInt > 0 And PrivilegeString.IndexOf("P002") >= 0 Or PrivilegeInt = 10 Then
                        My.Settings.Surname = Surname
                        My.Settings.Firstname = Firstname
                        My.Settings.Password = Password
                        My.Settings.Username = Username
                        UNLabel.Text = Username

                        My.Settings.PrivilegeInt = PrivilegeInt
                        My.Settings.PrivilegeString = PrivilegeString
                        Me.Hide()
                        Me.DialogResult = Windows.Forms.DialogResult.Yes
                        Connected = True
                        ' The settings dialog is shown only until it returns Yes once, after which
                        ' SettingsSet stays True.
                        If Not My.Settings.SettingsSet Then
                            ApplicationSettings.ShowDialog()

                            If ApplicationSettings.DialogResult = Windows.Forms.DialogResult.Yes Then
                                My.Settings.SettingsSet = True
                            End If

                        End If

                            ' Records the login as an event; if that insert fails, the failure is
                            ' written to the error table instead, and Acon is closed in either
                            ' case.
                            Try
                                Acom.CommandText = Queries.InsertEvent(Surname + " " + Firstname + " logged In", UnTextBox.Text, Now())
                                If Acon.State <> ConnectionState.Open Then
                                    Acon.Open()
                                End If
                                Acom.ExecuteNonQuery()
                            Catch exx As Exception
                                Try
                                    Acom.CommandText = Queries.InsertError(UnTextBox.Text, exx.Message, exx.StackTrace, Now())
                                    If Acon.State <> ConnectionState.Open Then
                                        Acon.Open()
                                    End If
                                    Acom.ExecuteNonQuery()
                                Catch exxx As Exception

                                End Try

                            Finally

                                Try
                                    Acon.Close()
                                Catch
                                End Try

                            End Try
                        Else
                            ' None keeps the dialog open, so a user without the needed privilege
                            ' can try other credentials.
                            Me.DialogResult = Windows.Forms.DialogResult.None
                            MsgBox("Sorry You Do not have Sufficient Priviledge to perform This Operaton" + vbCr + "Please See TalnoDor Administrator", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TalnoDor Task Restrictions")
                        End If
                    Else
                        MsgBox("Username or Password for :  " + UnTextBox.Text + " is Not valid" + vbCrLf + "Please enter a Valid Username")
                        Me.DialogResult = Windows.Forms.DialogResult.None
                    End If
                Else
                    MsgBox("Username or Password for :  " + UnTextBox.Text + " is Not valid" + vbCrLf + "Please enter a Valid Username")
                    Me.DialogResult = Windows.Forms.DialogResult.None
                End If

            Else
                MsgBox("Empty Field")
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If

            ' Closes Acon on the normal path; an exception anywhere in the credential check skips
            ' this close and shows a database connection error instead.
            Acon.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dabatase Connection Error")
            Me.DialogResult = Windows.Forms.DialogResult.None
        End Try

    End Sub
    ''' <summary>
    ''' Closes the form without setting DialogResult, so the caller receives the default Cancel
    ''' result.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()


    End Sub

    Private Sub NewUserButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MsgBox("Please ask Administator to Login and Add You?")
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then clears the stored identity; the privilege values in My.Settings
    ''' are left unchanged.
    ''' </summary>
    Private Sub LogOutButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Result As MsgBoxResult = MsgBox("Are You Sure you want to logout?", MsgBoxStyle.YesNoCancel, "Input Validation")
        If Result = MsgBoxResult.Yes Then


            My.Settings.Surname = ""
            My.Settings.Firstname = ""

            My.Settings.Password = ""
            My.Settings.Username = ""
            Username = ""
            UNLabel.Text = Username
            MsgBox("Succesful Logout")
        End If

    End Sub

    ''' <summary>
    ''' A second login path that reuses Acon from a previous attempt and sets DialogResult to OK
    ''' rather than Yes.
    ''' </summary>
    Private Sub ReButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReButtonX.Click
        If Acon Is Nothing Then
            MsgBox("Please Login First")
            Exit Sub
        End If
        If UnTextBox.Text <> "" And PsWTextBox.Text <> "" Then
            ADA = New MySqlDataAdapter(Queries.GetUserInf(True), Acon)
            ' Unlike LoginButton_Click, the username is uppercased before the query, and this path
            ' skips the subscription check, the privilege check and event logging.
            ADA.SelectCommand.Parameters.AddWithValue("@Value", UCase(UnTextBox.Text))
            UsersDT.Clear()
            ADA.Fill(UsersDT)
            If UsersDT.Rows.Count >= 1 Then
                If PsWTextBox.Text = UsersDT.Rows(0).Item("Password") Then
                    Surname = UsersDT.Rows(0).Item("Surname")
                    Firstname = UsersDT.Rows(0).Item("FirstName")
                    Username = UsersDT.Rows(0).Item("Username")
                    PrivilegeInt = UsersDT.Rows(0).Item("PrivilegeInt")
                    PrivilegeString = UsersDT.Rows(0).Item("PrivilegeString")
                    Password = UsersDT.Rows(0).Item("Password")
                    LoginTime = Now()
                    My.Settings.Surname = Surname
                    My.Settings.Firstname = Firstname

                    My.Settings.Password = Password
                    My.Settings.Username = Username
                    UNLabel.Text = Username

                    My.Settings.PrivilegeString = PrivilegeString
                    My.Settings.PrivilegeInt = PrivilegeInt

                    ' The login button is disposed here, so after this path LoginButton_Click can
                    ' no longer be triggered from this form instance.
                    LoginButton.Dispose()
                    Me.Hide()
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    MsgBox("Username or Password for :  " + UnTextBox.Text + " is Not valid" + vbCrLf + "Please enter a Valid Username")

                End If
            Else
                MsgBox("Username or Password for :  " + UnTextBox.Text + " is Not valid" + vbCrLf + "Please enter a Valid Username")
            End If

        Else
            MsgBox("Empty Field")
        End If
    End Sub

    ''' <summary>
    ''' Restores the last server name into the text box; Acon is still Nothing at load, so Acom has
    ''' no connection until a login attempt assigns one.
    ''' </summary>
    Private Sub Choose_Database_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ServerNameTextBox.Text = My.Settings.ServerName
            Acom.Connection = Acon
        Catch ex As MySqlException

            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores the cursor position within the form at the moment the left button goes down, as the
    ''' drag anchor.
    ''' </summary>
    Private Sub Choose_Database_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            MousePos = e.Location
        End If
    End Sub

    Private Sub Choose_Database_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Moves the form by the cursor's offset from the anchor: pressed at (10,10) and moved
            ' to (15,12), the form shifts by (5,2), which leaves the cursor on the same spot of
            ' the form.
            Me.Location = e.Location - MousePos + Me.Location
        End If
    End Sub
End Class
