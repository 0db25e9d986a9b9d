Imports Xunit

''' <summary>TalnoDor's start: connect and log in, the subscription check, the first settings, the main window.</summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test: Ui.Reset disposes
    ''' all open forms and clears the queued answers and seen prompts left by the previous test.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
        Programs.PrepareSettings("TalnoDor")
    End Sub

    ''' <summary>
    ''' Set only by the settings test, and only when the Documents folder did not exist before it,
    ''' so Dispose never deletes a folder that was already there.
    ''' </summary>
    Private madeDocuments As String

    ''' <summary>
    ''' Runs after every test, even a failed one, and puts back the shared rows the tests change, so
    ''' each test starts from the same trial state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If madeDocuments IsNot Nothing AndAlso IO.Directory.Exists(madeDocuments) Then IO.Directory.Delete(madeDocuments, True)
        ' An ExpiryDate of 0 makes the login ask for an activation code, so a test that lowered it
        ' must not leave that value behind.
        SetVariable("ExpiryDate", "150")
        ' LstOpnDate set to now means the next test's login is not the day's first, so it takes no
        ' day off the trial.
        Programs.Sql("UPDATE Variables SET ConstantValue = NOW() WHERE ConstantName = 'LstOpnDate'")
    End Sub

    Private Shared Sub SetVariable(name As String, value As String)
        Programs.Sql("UPDATE Variables SET ConstantValue = @1 WHERE ConstantName = @0", name, value)
    End Sub

    Private Shared Function Variable(name As String) As String
        Return CStr(Programs.Scalar("SELECT ConstantValue FROM Variables WHERE ConstantName = @0", name))
    End Function

    ''' <summary>
    ''' Only queues a handler for the next modal Choose_Database form, so the login happens when
    ''' startup later shows that dialog; call it before RunStartup.
    ''' </summary>
    Private Shared Sub LogIn(user As String, password As String)
        Ui.OnForm("Choose_Database", Sub(f) Programs.LogIn(f, "UnTextBox", "PsWTextBox", user, password))
    End Sub

    ''' <summary>
    ''' Looks for the button by its text among the main window's first child's controls, on the UI
    ''' thread; First throws if no button has that text, so a renamed task fails here.
    ''' </summary>
    Private Shared Sub ClickTask(main As Form, text As String)
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick())
    End Sub

    <Fact>
    Public Sub LogsInLogsTheEventAndOpensTheMainWindow()
        ' Counted before the start, so the check below sees exactly one new login event whatever
        ' earlier tests logged.
        Dim before = CLng(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE '%logged In'"))
        Dim main = Programs.StartTalnoDor()
        Ui.AssertAllAnswered()
        Assert.True(CBool(Ui.Setting("TalnoDor", "loaded")))
        Assert.Equal("admin", Ui.Setting("TalnoDor", "Username"))
        Assert.Equal(before + 1, CLng(Programs.Scalar("SELECT COUNT(*) FROM Events WHERE EventName LIKE '%logged In'")))
        Assert.Equal("TalnoDor.Loading", main.GetType().FullName)
        Assert.True(Ui.Run(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub RefusesAWrongPasswordAndAnEmptyFieldThenAcceptsTheRightOne()
        ' A name unique to each run, so the insert never clashes with a user left by an earlier
        ' run; it also holds a quote character.
        Dim clerk = "o'c" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Right password but PrivilegeInt 1 and PrivilegeString ',P001', which lead to the
        ' insufficient-privilege refusal.
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, PrivilegeInt, PrivilegeString, EmployementDate, DateOfBirth, Updated) VALUES (@0, 'Clerk', 'Only', 'pw', 1, ',P001', NOW(), NOW(), NOW())", clerk)
        ' Ui matches answers by text found in a prompt's caption or message, and handlers by form
        ' name, each taking the first pending match; so the four Choose_Database handlers are used
        ' in order and the dialog must reappear after each refusal.
        LogIn("admin", "wrong")
        Ui.Answer("Username or Password for :  admin is Not valid")
        LogIn("admin", "")
        Ui.Answer("Empty Field")
        LogIn(clerk, "pw")
        Ui.Answer("Sorry You Do not have Sufficient Priviledge")
        LogIn("admin", "admin")
        Ui.Answer("Connection to Database Succesfull!")
        Programs.RunStartup("TalnoDor")
        Ui.AssertAllAnswered()
        Assert.True(CBool(Ui.Setting("TalnoDor", "loaded")))
        Assert.Equal("admin", Ui.Setting("TalnoDor", "Username"))
    End Sub

    <Fact>
    Public Sub AnExpiredTrialAsksForAnActivationCodeAndRefusesOneNotIssued()
        ' loaded is set to True first, so the assertion below shows that the refused code cleared
        ' it.
        SetVariable("ExpiryDate", "0")
        Ui.SetSetting("TalnoDor", "loaded", True)
        LogIn("admin", "admin")
        Ui.Answer("Subscription has Expired")
        ' The input is typed into the InputBox's first text box before OK is pressed.
        Ui.Answer("Please Enter Activation Code Here", input:="NOTACODE1")
        Ui.Answer("Please Restart!")
        Programs.RunStartup("TalnoDor")
        Ui.AssertAllAnswered()
        Assert.False(CBool(Ui.Setting("TalnoDor", "loaded")))
        ' Still 0: the refused code did not extend the trial.
        Assert.Equal("0", Variable("ExpiryDate"))
    End Sub

    <Fact>
    Public Sub AFirstLoginOfTheDayTakesOneDayOffAndWarnsBelowTwoDays()
        ' One day left and a last opening dated yesterday: the first login today lowers ExpiryDate
        ' from 1 to 0, below two, so the warning appears and is answered Yes.
        SetVariable("ExpiryDate", "1")
        ' Stored as text with a time of day; the assertion below reads it back with CDate and
        ' compares only the date.
        SetVariable("LstOpnDate", Today.AddDays(-1).ToString("yyyy-MM-dd") & " 9:00:00")
        LogIn("admin", "admin")
        Ui.Answer("You Have about 1 days more to use TalnoDor", "Yes")
        Ui.Answer("Connection to Database Succesfull!")
        Programs.RunStartup("TalnoDor")
        Ui.AssertAllAnswered()
        Assert.Equal("0", Variable("ExpiryDate"))
        Assert.Equal(Today, CDate(Variable("LstOpnDate")).Date)
    End Sub

    <Fact>
    Public Sub TheFirstLoginAsksForTheSettingsAndKeepsThem()
        ' SettingsSet False makes this count as a first login, so the ApplicationSettings form is
        ' shown; its handler fills one field and saves.
        Ui.SetSetting("TalnoDor", "SettingsSet", False)
        LogIn("admin", "admin")
        Ui.OnForm("ApplicationSettings", Sub(f)
                                              Ui.Find(Of TextBox)(f, "POSTnkYou").Text = "Thank you, come again"
                                              ' Ui.Click throws if the button is hidden or
                                              ' disabled, so a Save that could not be pressed
                                              ' fails here.
                                              Ui.Click(f, "SaveButton")
                                          End Sub)
        Ui.Answer("Connection to Database Succesfull!")
        Programs.RunStartup("TalnoDor")
        Ui.AssertAllAnswered()
        Assert.True(CBool(Ui.Setting("TalnoDor", "SettingsSet")))
        Assert.Equal("Thank you, come again", Ui.Setting("TalnoDor", "POSTnkYou"))
    End Sub

    <Fact>
    Public Sub TheSettingsSavedAtTheFirstLoginServeTheNextStarts()
        Programs.ForgetSettings("TalnoDor")
        ' Without a documents path the login makes Documents\TalnoDor, which then wins over the other tests' path.
        Dim made = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "TalnoDor")
        If Not IO.Directory.Exists(made) Then madeDocuments = made
        LogIn("admin", "admin")
        ' Saves with every value left at its default.
        Ui.OnForm("ApplicationSettings", Sub(f) Ui.Click(f, "SaveButton"))
        Ui.Answer("Connection to Database Succesfull!")
        Programs.RunStartup("TalnoDor")
        ' The main window is shown and closed after the first start; the loop then queues no
        ' settings handler, so if the settings dialog reappeared it would go unmatched and
        ' AssertAllAnswered would fail.
        Programs.Close("TalnoDor", Programs.ShowMainForm("TalnoDor"))
        For Each start In {"second", "third"}
            Programs.ReadSavedSettings("TalnoDor")
            LogIn("admin", "admin")
            Ui.Answer("Connection to Database Succesfull!")
            Programs.RunStartup("TalnoDor")
            Dim main = Programs.ShowMainForm("TalnoDor")
            Ui.AssertAllAnswered()
            ' The pass name goes into the failure message.
            Assert.True(CBool(Ui.Setting("TalnoDor", "loaded")), start & " start")
            Programs.Close("TalnoDor", main)
        Next
    End Sub

    <Fact>
    Public Sub ReadsTheShopNamesIntoTheSettings()
        ' Dispose does not restore these two rows, so the Finally puts them back even when an
        ' assertion fails.
        SetVariable("Shop Name", "Corner Chemist")
        SetVariable("Shop Generic Name", "Pharmacy")
        Try
            Programs.StartTalnoDor()
            Assert.Equal("Corner Chemist", Ui.Setting("TalnoDor", "ShopName"))
            Assert.Equal("Pharmacy", Ui.Setting("TalnoDor", "GenericName"))
        Finally
            SetVariable("Shop Name", "TalnoDor Pharmacy")
            SetVariable("Shop Generic Name", "Pharmacy and Stores")
        End Try
    End Sub

    <Fact>
    Public Sub TheMainWindowOpensEveryForm()
        ' Edit Existing Item opens on the first item, so there must be one with all its rows.
        Dim code = "ZZ" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        ' The category's code doubles as its name; the item below uses the same code.
        Programs.Sql("INSERT INTO Categories (CategoryCode, CategoryName, Location, UpdatedBy, UpDated) VALUES (@0, @0, 'Shelf', 'admin', NOW())", code)
        Programs.NewItem(code, code, code, 100, 70, 90, 50)
        Dim main = Programs.StartTalnoDor()
        Dim shown = {("Point of Sale", "PointOfSale"), ("Views", "Views"), ("Add New Item", "Add_New_Item"), ("Edit Existing Item", "EditExistingItem"),
                     ("Check Item Information", "CheckItemInfo"), ("Delete from Database", "DeleteDBObject"), ("Change Industry Information", "ChangeIndustry_Inf"),
                     ("Stock Inflow", "Inflow"), ("Transfer Stock", "Transfer"), ("New User", "NewUser"), ("Edit Users", "EditUsers"),
                     ("Monitor All Users", "MonitorForm"), ("Library", "TalnoDorLibrary"), ("Media Player", "MiniMediaPlayer"),
                     ("Import Drug Texts", "Testing"), ("Splash Screen", "SplashScreen1")}
        ' One folder prompt is expected while the forms open, and it is cancelled.
        Ui.Answer("Browse For Folder", "Cancel")
        For Each task In shown
            ClickTask(main, task.Item1)
            ' Checks by type name that a visible form of that type is open; the task text labels a
            ' failure.
            Assert.True(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = task.Item2 AndAlso f.Visible)), task.Item1)
        Next
        ' These open modally, so the click blocks until the dialog closes; the handler queued
        ' first closes it at once.
        For Each dialog In {("Verify Mail", "VerifyMail"), ("Settings", "ApplicationSettings"), ("About", "AboutBoxTalnoDor")}
            Ui.OnForm(dialog.Item2, Sub(f) f.Close())
            ClickTask(main, dialog.Item1)
        Next
        ' Monitor One User asks for a username, then opens a second MonitorForm beside the one
        ' Monitor All Users opened, hence the count of 2.
        Ui.Answer("Username", input:="admin")
        ClickTask(main, "Monitor One User")
        Ui.AssertAllAnswered()
        Assert.Equal(2, Ui.Run(Function() Application.OpenForms.OfType(Of TalnoDor.MonitorForm)().Count()))
    End Sub

    <Fact>
    Public Sub SuspendHidesTheProgramAndContinueNeedsThePassword()
        Dim main = Programs.StartTalnoDor()
        ' The default instance is taken on the UI thread, where My.Forms holds the program's own
        ' forms.
        Dim player = Ui.MyForm(Of TalnoDor.MiniMediaPlayer)()
        Ui.Run(Sub() CType(Ui.GetField(player, "SuspendToolStripMenuItem"), ToolStripItem).PerformClick())
        Assert.False(Ui.Run(Function() main.Visible))
        Assert.False(TalnoDor.StartUp.LoggedIn)
        ' Both handlers are queued before Continue: the first gives a wrong password, which gets
        ' the "Password Incorrect" message, and the second gives the right one, so the dialog must
        ' show again after a refusal.
        Ui.OnForm("EnterPassword", Sub(f) EnterPassword(f, "wrong"))
        Ui.Answer("Password Incorrect")
        Ui.OnForm("EnterPassword", Sub(f) EnterPassword(f, "admin"))
        Ui.Run(Sub() CType(Ui.GetField(player, "ContinueToolStripMenuItem"), ToolStripItem).PerformClick())
        Ui.AssertAllAnswered()
        Assert.True(Ui.Run(Function() main.Visible))
        Assert.True(TalnoDor.StartUp.LoggedIn)
    End Sub

    Private Shared Sub EnterPassword(f As Form, password As String)
        Ui.Find(Of TextBox)(f, "TextBox1").Text = password
        Ui.Click(f, "Button1")
    End Sub

    <Fact>
    Public Sub ReprintsASavedSaleOnThePointOfSalePrinter()
        ' Line one holds an index, a code and a name, line two tab-separated amounts, then after a
        ' blank line come the total, paid, time and seller lines.
        Dim sale = IO.Path.Combine(Programs.Documents, "Customer 7.Sales")
        IO.File.WriteAllText(sale, "1" & vbTab & "PT7" & vbTab & "PARACETAMOL 500" & vbCrLf & vbTab & "50" & vbTab & "2" & vbTab & "100" & vbCrLf & vbCrLf &
                             "Total Cost is : 100" & vbCrLf & "Total Paid is : 100" & vbCrLf & "Sales was Made  at - 12/1/2026 10:00:00" & vbCrLf & "Sales Person Administrator System")
        ' Taken before the run, so the print check below considers only new output.
        Dim before = Programs.Pdfs()
        Ui.Answer("Do You want to Print this Sales?", "Yes")
        Ui.Answer("Select Yes to Print With 'Point of Sale Printer'!", "Yes")
        ' Given a sale file, startup is expected to return False once both print questions are
        ' answered Yes.
        Assert.False(CBool(Programs.RunStartup("TalnoDor", sale)))
        Ui.AssertAllAnswered()
        ' The new printout must contain the item, the payment line and the seller line.
        Programs.AssertPrinted(before, "PARACETAMOL 500", "Total Paid is : 100", "Sales Person Administrator System")
    End Sub
End Class
