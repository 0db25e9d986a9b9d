Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>TalnoDor's staff, stock in and out, maintenance, mail, library and media jobs, each from the main window.</summary>
Public Class StaffTests
    ''' <summary>
    ''' xUnit builds a new instance for every test, so Ui.Reset runs before each test here as well.
    ''' </summary>
    Public Sub New()
        Ui.Reset()
    End Sub

    Private Shared Function Unique(prefix As String) As String
        ' A prefix plus eight hex digits of a new GUID keeps names and codes unique across runs
        ' sharing the database.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ' Clicks the main window's button for a job; the form it opens stays open.
    Private Shared Sub Open(main As Form, job As String)
        ' Only the buttons directly inside the main window's first control are searched. First
        ' throws when no button's text matches the job.
        Ui.Run(Sub() main.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = job).PerformClick())
    End Sub

    Private Shared Function OpenForm(Of T As Form)() As T
        ' Last picks the most recently opened form of that type, which is the one the preceding
        ' Open produced.
        Return Ui.Run(Function() Application.OpenForms.OfType(Of T)().Last())
    End Function

    Private Shared Sub SetText(form As Control, name As String, text As String)
        Ui.Run(Sub() Ui.Find(Of Control)(form, name).Text = text)
    End Sub

    ' An item with its price, stock and industry rows, as Add_New_Item leaves them.
    Private Shared Function NewItem(Optional category As String = "CT0001", Optional store As Double = 0) As String
        Dim code = Unique("T")
        ' Retail 5, cost 3, wholesale 4, stock 5, department 2 and batch "OLD".
        ' InflowRecordsStockAndAddsAVendor expects stock 5 + 10 = 15 and the batch replaced.
        Programs.NewItem(code, "Item " & code, category, 5, 3, 4, 5, store, 2, "OLD")
        Return code
    End Function

    Private Shared Sub FillStaff(f As Form, user As String, password As String, password2 As String)
        For Each pair In {("SNameTextBox", "Okafor"), ("FNameTextBox", "Ada"), ("ReligionTextBox", "None"), ("UNTextBox", user),
                          ("PWTextBox", password), ("PW2TextBox", password2), ("HAddressTextBox", "12 Market Road, Enugu"),
                          ("PNumberTextBoxX", "08011111111"), ("PNum2TextBox", "08022222222")}
            SetText(f, pair.Item1, pair.Item2)
        Next
        Ui.Run(Sub()
                   Ui.Find(Of ComboBox)(f, "QuaComboBox").SelectedIndex = 0
                   Ui.Find(Of ComboBox)(f, "SLevelComboBox").SelectedIndex = 0
                   ' Privilege entry 2 is the choice for which NewUserAddsAStaffWhoCanLogIn
                   ' expects the privilege string P001 through P008.
                   Ui.Find(Of ComboBox)(f, "PrivComboBox").SelectedIndex = 2
               End Sub)
    End Sub

    <Fact>
    Public Sub NewUserAddsAStaffWhoCanLogIn()
        Dim main = Programs.StartTalnoDor()
        Open(main, "New User")
        Dim f = OpenForm(Of TalnoDor.NewUser)()
        Dim user = Unique("u")
        FillStaff(f, user, "pw1", "pw2")
        ' The two passwords differ at first, so the first add must be refused with the mismatch
        ' message.
        Ui.Answer("Password Not Identical")
        Ui.Click(f, "AddStaffButton")
        SetText(f, "PW2TextBox", "pw1")
        ' Once the passwords match, a blank surname alone must trigger the all-fields message.
        SetText(f, "SNameTextBox", "")
        Ui.Answer("Check all Feilds Please")
        Ui.Click(f, "AddStaffButton")
        ' Neither refused attempt may have written a row.
        Assert.Equal(0L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Users WHERE Username = @0", user)))
        SetText(f, "SNameTextBox", "Okafor")
        ' The success message carries the new username.
        Ui.Answer("created with username : " & user)
        Ui.Click(f, "AddStaffButton")
        Ui.AssertAllAnswered()
        Assert.Equal(",P001,P002,P003,P004,P005,P006,P007,P008", Programs.Scalar("SELECT PrivilegeString FROM Users WHERE Username = @0", user))

        ' A fresh start logs in as the new staff member with the password both boxes agreed on.
        Ui.Reset()
        Programs.StartTalnoDor(user, "pw1")
        Ui.AssertAllAnswered()
        Assert.Equal(user, Ui.Setting("TalnoDor", "Username"))
    End Sub

    <Fact>
    Public Sub NewUserBrowsesAndUpdatesStaff()
        Dim user = Unique("0")
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, Sex, Level, Qualification, HomeAddress, Religion, EmployementDate, DateOfBirth, PhoneNumber1, PhoneNumber2, PrivilegeInt, `Date`, PrivilegeString, Updated, UpdatedBy) " &
                     "SELECT @0, 'Zz', 'Last', 'x', 'Male', NULL, 'Other', 'Somewhere far away', 'None', NOW(), '1990-01-01', '1', '2', 1, NULL, ',P001', NOW(), 'admin'", user)
        Dim main = Programs.StartTalnoDor()
        Open(main, "New User")
        Dim f = OpenForm(Of TalnoDor.NewUser)()
        Dim shown = Function() Ui.Run(Function() Ui.Find(Of Control)(f, "UNTextBox").Text)
        Ui.Click(f, "PreviousButtonX")
        ' The loop stops advancing once the inserted user is shown. Count minus one steps are
        ' enough to pass every other record.
        For i = 1 To CInt(Programs.Scalar("SELECT COUNT(*) FROM Users")) - 1
            If shown() <> user Then Ui.Click(f, "NxtButtonX")
        Next
        ' Stepping away and back, then pressing Current, must still land on the same user.
        Ui.Click(f, "NxtButtonX")
        Ui.Click(f, "PreviousButtonX")
        Ui.Click(f, "CurrentButtonX")
        Assert.Equal(user, shown())
        SetText(f, "HAddressTextBox", "40 New Layout, Enugu")
        Ui.Answer("Updated Succesfully")
        Ui.Click(f, "UpdatButtonX")
        Ui.AssertAllAnswered()
        Assert.Equal("40 New Layout, Enugu", Programs.Scalar("SELECT HomeAddress FROM Users WHERE Username = @0", user))
        Assert.Equal(DBNull.Value, Programs.Scalar("SELECT `Date` FROM Users WHERE Username = @0", user))
    End Sub

    <Fact>
    Public Sub EditUsersChangesUsernameAndPassword()
        Dim user = Unique("e"), renamed = Unique("r")
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, PrivilegeInt, EmployementDate, DateOfBirth, Updated) VALUES (@0, 'Old', 'Name', 'old', 1, NOW(), NOW(), NOW())", user)
        Dim main = Programs.StartTalnoDor()
        Open(main, "Edit Users")
        Dim f = OpenForm(Of TalnoDor.EditUsers)()
        For Each pair In {("OUNameTextBox", "admin"), ("NUNameTextBox", "boss"), ("OPWordTextBox", "admin"), ("NewPWordTextBox", "x")}
            SetText(f, pair.Item1, pair.Item2)
        Next
        ' Each press of AddButton shows "Input Validation" before its outcome. Here the outcome is
        ' the refusal to edit the logged-in user itself.
        Ui.Answer("Input Validation")
        Ui.Answer("Current User Cannot Edit Itself")
        Ui.Click(f, "AddButton")
        For Each pair In {("OUNameTextBox", user), ("NUNameTextBox", renamed), ("OPWordTextBox", "old"), ("NewPWordTextBox", "new")}
            SetText(f, pair.Item1, pair.Item2)
        Next
        Ui.Answer("Input Validation")
        Ui.Answer("Succcesfully Updated User")
        Ui.Click(f, "AddButton")
        Ui.AssertAllAnswered()
        Assert.Equal("new", Programs.Scalar("SELECT Password FROM Users WHERE Username = @0", renamed))
        ' The refused attempt must leave exactly one admin row.
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Users WHERE Username = 'admin'")))
    End Sub

    <Fact>
    Public Sub MonitorShowsEventsLive()
        Dim user = Unique("m"), renamed = Unique("w")
        Programs.Sql("INSERT INTO Users (Username, Surname, FirstName, Password, PrivilegeInt, EmployementDate, DateOfBirth, Updated) VALUES (@0, 'Old', 'Name', 'old', 1, NOW(), NOW(), NOW())", user)
        Dim main = Programs.StartTalnoDor()
        Open(main, "Monitor All Users")
        ' Monitor One User asks for a username, answered "admin". The all-users monitor was opened
        ' first.
        Ui.Answer("Username", "OK", "admin")
        Open(main, "Monitor One User")
        ' OpenForms lists the monitors in the order they opened: index 0 is the all-users monitor
        ' and index 1 watches only admin.
        Dim monitors = Ui.Run(Function() Application.OpenForms.OfType(Of TalnoDor.MonitorForm)().ToList())
        Try
            ' Events of the login's second are shown already; the monitor reads only later ones.
            Thread.Sleep(1100)
            Dim other = Unique("o")
            Programs.Sql("INSERT INTO Events (EventName, Username, DateTime) VALUES ('by someone else', @0, NOW())", other)
            ' The monitor then reads only events of a later second than the last one it showed.
            For i = 1 To 40
                If Ui.Run(Function() Ui.Find(Of Control)(monitors(0), "MonitorTextBoxX").Text).Contains(other) Then Exit For
                Thread.Sleep(250)
            Next
            ' The wait moves the rename's event into a later second than the last event shown.
            Thread.Sleep(1100)
            ' Another job writes an event: a user renamed in EditUsers.
            Open(main, "Edit Users")
            Dim f = OpenForm(Of TalnoDor.EditUsers)()
            For Each pair In {("OUNameTextBox", user), ("NUNameTextBox", renamed), ("OPWordTextBox", "old"), ("NewPWordTextBox", "new")}
                SetText(f, pair.Item1, pair.Item2)
            Next
            Ui.Answer("Input Validation")
            Ui.Answer("Succcesfully Updated User")
            Ui.Click(f, "AddButton")
            Dim texts As String() = Nothing
            For i = 1 To 40
                texts = Ui.Run(Function() monitors.Select(Function(m) Ui.Find(Of Control)(m, "MonitorTextBoxX").Text).ToArray())
                ' The wait ends once both monitors show the rename and the all-users monitor also
                ' shows the other user's event.
                If texts.All(Function(t) t.Contains(renamed)) AndAlso texts(0).Contains(other) Then Exit For
                Thread.Sleep(250)
            Next
            Ui.AssertAllAnswered()
            ' The rename was done by admin, so both monitors must show it, with the two spaces
            ' before the new name.
            Assert.All(texts, Sub(t) Assert.Contains("admin Updated UserInformation  " & renamed, t))
            Assert.Contains(other, texts(0))
            ' The admin-only monitor must not show another user's event.
            Assert.DoesNotContain(other, texts(1))
        Finally
            ' The monitors are closed in Finally, so they stop reading even when an assertion
            ' fails.
            Ui.Run(Sub() monitors.ForEach(Sub(m) m.Close()))
        End Try
    End Sub

    ' An SMTP server on 127.0.0.1 that accepts any login without TLS and prints each sender; it stops by itself.
    Private Shared Function StartSmtp(port As Integer) As Process
        ' The server script is written to the temp folder; it prints one line per message with its
        ' sender and stops on its own after 60 seconds.
        Dim script = Path.Combine(Path.GetTempPath(), "talnodor-smtp.py")
        File.WriteAllText(script,
            "import sys, time" & vbLf &
            "from aiosmtpd.controller import Controller" & vbLf &
            "from aiosmtpd.smtp import AuthResult" & vbLf &
            "class H:" & vbLf &
            "    async def handle_DATA(self, server, session, envelope):" & vbLf &
            "        print('MAIL', envelope.mail_from, flush=True)" & vbLf &
            "        return '250 OK'" & vbLf &
            "c = Controller(H(), hostname='127.0.0.1', port=int(sys.argv[1]), authenticator=lambda *a: AuthResult(success=True), auth_require_tls=False)" & vbLf &
            "c.start()" & vbLf &
            "print('ready', flush=True)" & vbLf &
            "time.sleep(60)" & vbLf &
            "c.stop()" & vbLf)
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"""{script}"" {port}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading "ready" waits until the server listens, so the verification below cannot arrive
        ' before it.
        Assert.Equal("ready", p.StandardOutput.ReadLine())
        Return p
    End Function

    <Fact>
    Public Sub VerifyMailChecksTheAccountAndKeepsIt()
        ' Port 0 lets the system choose a free port. The listener is stopped again so the SMTP
        ' server can bind that port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim smtp = StartSmtp(port)
        Try
            Dim main = Programs.StartTalnoDor()
            Ui.OnForm("VerifyMail", Sub(f)
                                        SetText(f, "USNameTextBox", "shop@example.com")
                                        SetText(f, "PasswordTextBox", "secret")
                                        Ui.Find(Of ComboBox)(f, "ProvoderComboBox").SelectedIndex = 0
                                        ' Provider entry 0 maps to the first entry of SMTPName,
                                        ' which is checked before it is changed.
                                        Assert.Equal("smtp.gmail.com", CType(Ui.GetField(f, "SMTPName"), String())(0))
                                        ' Entry 0 of both arrays is overwritten before the click,
                                        ' so the verification mail goes to the local server on the
                                        ' chosen port.
                                        CType(Ui.GetField(f, "SMTPName"), String())(0) = "127.0.0.1"
                                        CType(Ui.GetField(f, "SMTPPort"), Integer())(0) = port
                                        Ui.Click(f, "VerifyButton")
                                    End Sub)
            Open(main, "Verify Mail")
            Ui.AssertAllAnswered()
            ' The server's first output line after "ready" is the sender of the verification mail.
            Assert.Equal("MAIL shop@example.com", smtp.StandardOutput.ReadLine())
            ' After verifying, the account, host and port are kept in SendSMS's shared fields.
            Assert.Equal(("shop@example.com", "secret", "127.0.0.1", port), (TalnoDor.SendSMS.Email, TalnoDor.SendSMS.Password, TalnoDor.SendSMS.SMTPHost, TalnoDor.SendSMS.SMTPPort))
        Finally
            smtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub VerifyMailAsksForAProvider()
        Dim main = Programs.StartTalnoDor()
        Ui.OnForm("VerifyMail", Sub(f)
                                    SetText(f, "USNameTextBox", "shop@example.com")
                                    SetText(f, "PasswordTextBox", "secret")
                                    ' No provider is selected, so Verify must ask for one and
                                    ' leave the form open.
                                    Ui.Answer("Please Select Provider")
                                    Ui.Click(f, "VerifyButton")
                                    Assert.True(f.Visible)
                                    Ui.Click(f, "ExitButton")
                                End Sub)
        Open(main, "Verify Mail")
        Ui.AssertAllAnswered()
    End Sub

    <Fact>
    Public Sub InflowRecordsStockAndAddsAVendor()
        Dim code = NewItem()
        ' "'''s" in the SQL literal appends an apostrophe and s to the item name. The stock-in
        ' below must still work with that name.
        Programs.Sql("UPDATE Items SET ItemName = CONCAT(ItemName, '''s') WHERE ItemCode = @0", code)
        Dim vendor = Unique("Vendor ")
        ' The last vendor code ends in nines: the new one carries into its zeros and keeps its width.
        Dim last = CInt(CStr(Programs.Scalar("SELECT MAX(VendorCode) FROM Vendors")).Substring(2)), nines = 9
        While nines <= last
            nines = nines * 10 + 9
        End While
        ' The all-nines vendor becomes the highest code. The next code must then carry into zeros:
        ' VN0099 is followed by VN0100, and VN0999 by VN1000, with "0000" keeping at least four
        ' digits.
        Programs.Sql("INSERT INTO Vendors (VendorCode, VendorName, UpdatedBy, UpDated) VALUES (@0, 'Nines', 'admin', NOW())", "VN" & nines.ToString("0000"))
        Dim main = Programs.StartTalnoDor()
        Open(main, "Stock Inflow")
        Dim f = OpenForm(Of TalnoDor.Inflow)()
        Ui.OnForm("NewVendor", Sub(v)
                                   SetText(v, "NameTextBox", vendor)
                                   SetText(v, "LocationTextBox", "Ogbete Market")
                                   SetText(v, "PhoneNoTextBox", "08033333333")
                                   Ui.Answer("Input Validation")
                                   Ui.Answer("Succcesfully added A New Vendor")
                                   Ui.Click(v, "AddButton")
                                   Ui.Click(v, "ExitButton")
                               End Sub)
        ' NewVendorButton opens NewVendor, which the handler above fills and confirms before
        ' exiting.
        Ui.Click(f, "NewVendorButton")
        Dim vendorCode = CStr(Programs.Scalar("SELECT VendorCode FROM Vendors WHERE VendorName = @0", vendor))
        Assert.Equal("VN" & (nines + 1).ToString("0000"), vendorCode)
        Ui.Run(Sub()
                   ' Both combo boxes are cleared before their values are set, so each setting is
                   ' a real selection change.
                   Ui.Find(Of ComboBox)(f, "ItmNameComboBox").SelectedIndex = -1
                   Ui.Find(Of ComboBox)(f, "ItmNameComboBox").SelectedValue = code
                   Ui.Find(Of ComboBox)(f, "VendorComboBox").SelectedIndex = -1
                   Ui.Find(Of ComboBox)(f, "VendorComboBox").SelectedValue = vendorCode
               End Sub)
        ' Ten units at a unit price of 10 for 100 in total, with new retail 12, wholesale 11 and a
        ' new batch.
        For Each pair In {("AmountPurchasedTextBox", "10"), ("TotalCostTextBox", "100"), ("UnitPriceTextBox", "10"), ("NewUnitPriceTextBox", "12"),
                          ("WSalePriceTextBox", "11"), ("BatchNoTextBox", "B-77")}
            SetText(f, pair.Item1, pair.Item2)
        Next
        Ui.Answer("Succcesfully Incomed")
        Ui.Click(f, "EnterButton")
        ' Enter only records the purchase in Incoming; the stock changes after Update.
        Assert.Equal(10.0, CDbl(Programs.Scalar("SELECT QuantityBought FROM Incoming WHERE ItemCode = @0 AND VendorCode = @1", code, vendorCode)))
        Ui.Answer("Item Incomed Succesfully")
        Ui.Click(f, "UpdateButton")
        Ui.AssertAllAnswered()
        ' Update adds the 10 bought to the 5 in stock, sets the cost price to the unit price and
        ' replaces the batch "OLD".
        Assert.Equal(15.0, CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", code)))
        Assert.Equal(10.0, CDbl(Programs.Scalar("SELECT CostPrice FROM Prices WHERE ItemCode = @0", code)))
        Assert.Equal("B-77", Programs.Scalar("SELECT BatchNumber FROM IndustryInf WHERE ItemCode = @0", code))
    End Sub

    <Fact>
    Public Sub TransferMovesStockAndPrintsTheList()
        Dim code = NewItem(store:=10)
        Dim main = Programs.StartTalnoDor()
        Open(main, "Transfer Stock")
        Dim f = OpenForm(Of TalnoDor.Transfer)()
        Ui.Run(Sub()
                   Ui.Find(Of ComboBox)(f, "NameComboBox").SelectedValue = code
                   ' Quantity entry 2 takes 3 from the store, 10 to 7, while StockQty stays at 5.
                   Ui.Find(Of ComboBox)(f, "NumberComboBox").SelectedIndex = 2
               End Sub)
        Ui.Click(f, "TransferButton")
        Assert.Equal((7.0, 5.0), (CDbl(Programs.Scalar("SELECT Store FROM CurrentStock WHERE ItemCode = @0", code)),
                                  CDbl(Programs.Scalar("SELECT StockQty FROM CurrentStock WHERE ItemCode = @0", code))))
        ' A second transfer of the same item, not picked again, starts from the stock the first one left.
        Ui.Run(Sub() Ui.Find(Of ComboBox)(f, "NumberComboBox").SelectedIndex = 2)
        Ui.Click(f, "TransferButton")
        ' The second transfer takes another 3 from the 7 left, giving 4.
        Assert.Equal(4.0, CDbl(Programs.Scalar("SELECT Store FROM CurrentStock WHERE ItemCode = @0", code)))
        Dim before = Programs.Pdfs()
        Ui.Answer("Full name of the Report", "OK", "Transfer List")
        ' Two prompts are answered: the report's name, then the print confirmation.
        Ui.Answer("Print", "OK")
        Ui.Click(f, "ButtonX1")
        Ui.AssertAllAnswered()
        Programs.AssertPrinted(before, "Transfer List", "FORMER STORE VALUE", code, "This Report was Printed By Administrator System on")
    End Sub

    <Fact>
    Public Sub NewCustomerFromThePointOfSale()
        Dim name = Unique("Cust")
        Dim main = Programs.StartTalnoDor()
        Open(main, "Point of Sale")
        Dim pos = OpenForm(Of TalnoDor.PointOfSale)()
        Ui.OnForm("NewCustomer", Sub(c)
                                     SetText(c, "SNameTextBox", name)
                                     SetText(c, "FNameTextBox", "Obi")
                                     Ui.Find(Of ComboBox)(c, "AgeRangeComboBox").SelectedIndex = 0
                                     For Each pair In {("PNo1TextBoxX", "08044444444"), ("PNo2TextBox", "08055555555"), ("CAddressTextBox", "3 Hill Street"), ("OAddressTextBox", "None")}
                                         SetText(c, pair.Item1, pair.Item2)
                                     Next
                                     Ui.Answer("Input Validation")
                                     Ui.Answer("Succcesfully added A New Customer")
                                     Ui.Click(c, "AddButton")
                                     c.Close()
                                 End Sub)
        ' The ribbon button's Click is raised directly; it opens NewCustomer, which the handler
        ' above fills and closes.
        Ui.Run(Sub() CType(Ui.GetField(pos, "NewCustomerButtonItem"), DevComponents.DotNetBar.ButtonItem).RaiseClick())
        Ui.AssertAllAnswered()
        ' The customer is stored under surname and first name joined by a space, with the first
        ' phone number as its SMS number.
        Assert.Equal("08044444444", Programs.Scalar("SELECT SMSNumber FROM Customers WHERE CustomerName = @0", name & " Obi"))
    End Sub

    <Fact>
    Public Sub OptimizeRenumbersItemsInEveryTable()
        ' Optimize renumbers every category from its index: give the other tests' categories indexes of their own.
        Dim category = Unique("C"), index = "99"
        ' Gives every existing category the index 100 plus its row number, so no other category
        ' can hold index 99.
        Programs.Sql("UPDATE Categories c JOIN (SELECT CategoryCode, ROW_NUMBER() OVER (ORDER BY CategoryCode) AS n FROM Categories) r USING (CategoryCode) SET c.CategoryIndex = 100 + r.n")
        Programs.Sql("INSERT INTO Categories (CategoryCode, CategoryName, CategoryIndex) VALUES (@0, @0, @1)", category, index)
        ' Two items of the new category. They are ordered by code below because renumbering is
        ' expected to follow that order.
        Dim first = NewItem(category), second = NewItem(category)
        If String.CompareOrdinal(first, second) > 0 Then
            Dim t = first : first = second : second = t
        End If
        ' Only the second item gets an Incoming row, so its renumbered code can be checked in that
        ' table as well.
        Programs.Sql("INSERT INTO Incoming (ItemCode, QuantityBought) VALUES (@0, 1)", second)
        Dim main = Programs.StartTalnoDor()
        Ui.Answer("Database Optimized")
        Open(main, "Optimize Database")
        Ui.AssertAllAnswered()
        For Each table In {"Items", "Prices", "CurrentStock", "IndustryInf", "Incoming"}
            ' None of the five tables may keep either old code.
            Assert.Equal(0L, CLng(Programs.Scalar($"SELECT COUNT(*) FROM {table} WHERE ItemCode IN (@0, @1)", first, second)))
        Next
        ' The codes become the category index plus a four-digit number: 99 gives 990001 for the
        ' first item and 990002 for the second.
        Assert.Equal("Item " & first, Programs.Scalar("SELECT ItemName FROM Items WHERE ItemCode = @0", index & "0001"))
        Assert.Equal("Item " & second, Programs.Scalar("SELECT ItemName FROM Items WHERE ItemCode = @0", index & "0002"))
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM Incoming WHERE ItemCode = @0", index & "0002")))
        Assert.Equal(1L, CLng(Programs.Scalar("SELECT COUNT(*) FROM CurrentStock WHERE ItemCode = @0", index & "0002")))
    End Sub

    <Fact>
    Public Sub BackupWritesTheScriptAndRestoreRunsIt()
        Dim vendor = Unique("VB")
        ' The address holds an apostrophe, written as '' in SQL, which backup and restore must
        ' carry through.
        Programs.Sql("INSERT INTO Vendors (VendorCode, VendorName, VendorAddress, VendorSMS, UpdatedBy, UpDated) VALUES (@0, 'Backed up', 'It''s here', '1', 'admin', NOW())", vendor)
        ' The second vendor has a NULL SMS number, which must come back as NULL rather than as
        ' text.
        Programs.Sql("INSERT INTO Vendors (VendorCode, VendorName, VendorAddress, VendorSMS, UpdatedBy, UpDated) VALUES (@0, 'No number', 'Here', NULL, 'admin', NOW())", vendor & "N")
        Dim code = NewItem()
        Dim main = Programs.StartTalnoDor()
        ' Old backups are deleted first, so Single finds only the file written by this backup.
        For Each old In Directory.GetFiles(Programs.Documents, "*.TalnoDorBackup")
            File.Delete(old)
        Next
        Ui.Answer("Backup Succesfull")
        Open(main, "Backup Database")
        Dim script = Directory.GetFiles(Programs.Documents, "*.TalnoDorBackup").Single()
        Assert.Contains("CREATE TABLE `users`", File.ReadAllText(script), StringComparison.OrdinalIgnoreCase)
        Assert.Contains(vendor, File.ReadAllText(script))

        ' The vendor is changed after the backup, so only the restore can bring back "Backed up".
        Programs.Sql("UPDATE Vendors SET VendorName = 'Changed' WHERE VendorCode = @0", vendor)
        ' The restore asks for the backup file and is given the path of the file just written.
        Ui.Answer("Backup File", "OK", script)
        Open(main, "Restore Database")
        Ui.AssertAllAnswered()
        Assert.Equal("Backed up", Programs.Scalar("SELECT VendorName FROM Vendors WHERE VendorCode = @0", vendor))
        Assert.Equal("It's here", Programs.Scalar("SELECT VendorAddress FROM Vendors WHERE VendorCode = @0", vendor))
        Assert.Equal("admin", Programs.Scalar("SELECT Password FROM Users WHERE Username = 'admin'"))
        Assert.Equal(DBNull.Value, Programs.Scalar("SELECT VendorSMS FROM Vendors WHERE VendorCode = @0", vendor & "N"))
        Assert.True(CBool(Programs.Scalar("SELECT ISActive FROM Items WHERE ItemCode = @0", code)))
    End Sub

    <Fact>
    Public Sub LibraryOpensAFileAndThePlayerAddsOne()
        Dim library = Path.Combine(AppContext.BaseDirectory, "DataSources", "Library")
        Directory.CreateDirectory(library)
        Dim book = Path.Combine(library, Unique("Guide") & ".pdf")
        ' The book holds only a PDF header; the test checks which file the viewer is pointed at,
        ' not what it shows.
        File.WriteAllText(book, "%PDF-1.4")
        Dim song = Path.Combine(Path.GetTempPath(), Unique("song") & ".mp3")
        ' The song is sixteen zero bytes under an .mp3 name; only its place in the playlist is
        ' checked.
        File.WriteAllBytes(song, New Byte(15) {})
        Try
            Dim main = Programs.StartTalnoDor()
            Open(main, "Library")
            Dim shelf = OpenForm(Of TalnoDor.TalnoDorLibrary)()
            Ui.Run(Sub()
                       Dim tree = Ui.Find(Of TreeView)(shelf, "TreeView1")
                       ' The node is matched by file name, since the library tree lists its files
                       ' by name.
                       tree.SelectedNode = tree.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = Path.GetFileName(book))
                   End Sub)
            ' Selecting the node must point the viewer at the file's full path.
            Assert.Equal(book, Ui.Run(Function() CStr(CType(Ui.GetField(shelf, "AxAcroPDF1"), AxAcroPDFLib.AxAcroPDF).src)))

            Open(main, "Media Player")
            Dim player = OpenForm(Of TalnoDor.MiniMediaPlayer)()
            ' Mono's file dialog: type the name into its file name box and press Open.
            Ui.OnForm("DialogForm", Sub(d)
                                        Dim dialog = Ui.GetField(player, "OpenFileDialog2")
                                        CType(Ui.GetField(dialog, "fileNameComboBox"), ComboBox).Text = song
                                        ' Typing the path into the dialog's file name box and
                                        ' invoking its open-button handler makes the dialog return
                                        ' that file.
                                        Ui.CallPrivate(dialog, "OnClickOpenSaveButton", Nothing, EventArgs.Empty)
                                    End Sub)
            Ui.Click(player, "AddToPlaylistButton")
            Ui.AssertAllAnswered()
            Dim playlist = player.Playlist
            ' The added song must be the playlist's last entry.
            Assert.Equal(song, Ui.Run(Function() playlist(playlist.count - 1).sourceURL))
        Finally
            ' The book is deleted in Finally, so no test file stays in the library folder.
            File.Delete(book)
        End Try
    End Sub
End Class
