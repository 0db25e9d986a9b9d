Imports System.Collections.ObjectModel
Imports System.Reflection
Imports MySql.Data.MySqlClient

''' <summary>
''' Starts the two programs the way they start themselves (My.Application's OnStartup and main form)
''' against the test database, and reads that database. The database is `dbase` unless TALNODOR_DB
''' names another copy of db/talnodor.sql.
''' </summary>
Public NotInheritable Class Programs
    Public Shared ReadOnly Db As String = If(Environment.GetEnvironmentVariable("TALNODOR_DB"), "dbase")
    Public Shared ReadOnly ConString As String = "server=127.0.0.1;user id=talnodor;port=3306;database=" & Db & ";Allow Zero DateTime=True"
    Public Shared ReadOnly Documents As String = IO.Path.Combine(IO.Path.GetTempPath(), "talnodor-tests-" & Db)

    ''' <summary>Runs a statement on the test database; @0, @1, ... are Values.</summary>
    Public Shared Function Sql(statement As String, ParamArray values As Object()) As Integer
        Using con As New MySqlConnection(ConString), cmd As New MySqlCommand(statement, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@" & i, values(i))
            Next
            con.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The first value of a query on the test database.</summary>
    Public Shared Function Scalar(query As String, ParamArray values As Object()) As Object
        Using con As New MySqlConnection(ConString), cmd As New MySqlCommand(query, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@" & i, values(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' An item with every row Add_New_Item writes for it (Items, Prices, CurrentStock, IndustryInf), so that
    ''' EditExistingItem, which opens on the first item, can read any of them.
    ''' </summary>
    Public Shared Sub NewItem(code As String, name As String, category As String, retail As Double, cost As Double, wholesale As Double, qty As Double, Optional store As Double = 0, Optional department As Double = 0, Optional batch As String = "B1")
        Sql("INSERT INTO Items (ItemCode, ItemName, CategoryCode, GenericCode, ManufacturerCode, UpdatedBy, UpDated) VALUES (@0, @1, @2, 'GN00001', 'MN0001', 'admin', NOW())", code, name, category)
        Sql("INSERT INTO Prices (ItemCode, RetailPrice, CostPrice, WholesalePrice, UpdatedBy, UpDated) VALUES (@0, @1, @2, @3, 'admin', NOW())", code, retail, cost, wholesale)
        Sql("INSERT INTO CurrentStock (ItemCode, StockQty, StockLimit, Store, Department1, HowUpdated, UpdatedBy, UpDated) VALUES (@0, @1, 1, @2, @3, 'Starting Stock Amount', 'admin', NOW())", code, qty, store, department)
        Sql("INSERT INTO IndustryInf (ItemCode, BatchNumber, NafdacNumber, ManufactureDate, ExpiryDate, Storage, Warning, UpdatedBy, UpDated) VALUES (@0, @1, 'N1', CURDATE(), CURDATE() + INTERVAL 700 DAY, 'Cool', 'None', 'admin', NOW())", code, batch)
    End Sub

    ''' <summary>Settings both programs share in the tests: this machine's database, the PDF printer, a documents folder.</summary>
    Public Shared Sub PrepareSettings(program As String)
        IO.Directory.CreateDirectory(Documents)
        For Each pair In {("POSPrinterName", "PDF"), ("WSPrinterName", "PDF"), ("DocumentsPath", Documents), ("POSFontName", "DejaVu Sans"), ("WSFontName", "DejaVu Sans")}
            Ui.SetSetting(program, pair.Item1, pair.Item2)
        Next
        Ui.SetSetting(program, "SettingsSet", True)
        If program = "TalnoDor" Then
            Ui.SetSetting(program, "ServerName", "127.0.0.1")
            Ui.SetSetting(program, "DatabaseName", Db)
            Ui.SetSetting(program, "PosFontSize", 8)
            Ui.SetSetting(program, "WSFontSize", 10)
        Else
            Ui.SetSetting(program, "OriginalConString", ConString)
        End If
    End Sub

    ''' <summary>The PDFs that the printer PDF (scripts/printer.sh) has written so far, under ~/PDF.</summary>
    Public Shared Function Pdfs() As String()
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Return If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf"), Array.Empty(Of String)())
    End Function

    ''' <summary>
    ''' Waits for the first PDF printed since <paramref name="before"/> was taken and checks that its text, as
    ''' pdftotext reads it in the order drawn, holds every part. White space and hyphens do not count: narrow
    ''' cells wrap their text, and break a long word with a hyphen that may read as a control character. Nor do
    ''' the letters that the printer's font joins into one ligature (ff, fi, fl), which also read as one.
    ''' </summary>
    Public Shared Sub AssertPrinted(before As String(), ParamArray parts As String())
        Dim deadline = Date.Now.AddSeconds(30)
        Do
            Dim pdf = Pdfs().Except(before).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).FirstOrDefault()
            If pdf IsNot Nothing Then
                Using reader = Process.Start(New ProcessStartInfo("pdftotext", $"-raw ""{pdf}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                    Dim text = Squeeze(reader.StandardOutput.ReadToEnd())
                    reader.WaitForExit()
                    ' A PDF that cups-pdf is still writing does not read yet.
                    If reader.ExitCode = 0 Then
                        For Each part In parts
                            Xunit.Assert.Contains(Squeeze(part), text)
                        Next
                        Return
                    End If
                End Using
            End If
            If Date.Now > deadline Then Throw New Xunit.Sdk.XunitException("No PDF was printed.")
            Threading.Thread.Sleep(300)
        Loop
    End Sub

    Private Shared Function Squeeze(text As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(text, "[\s\p{C}\uFB00-\uFB04-]|ff[il]?|f[il]", "")
    End Function

    ''' <summary>Runs the program's own OnStartup (with the given command line) and returns its result.</summary>
    Public Shared Function RunStartup(program As String, ParamArray args As String()) As Object
        Return Ui.Run(Function()
                          Dim app = Application(program)
                          app.GetType().GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ReadOnlyCollection(Of String)(args))
                          Return Ui.CallPrivate(app, "OnStartup", New ApplicationServices.StartupEventArgs(New ReadOnlyCollection(Of String)(args)))
                      End Function)
    End Function

    ''' <summary>The program's main form as its OnCreateMainForm makes it, shown.</summary>
    Public Shared Function ShowMainForm(program As String) As Form
        Return Ui.Run(Function()
                          Dim app = Application(program)
                          Ui.CallPrivate(app, "OnCreateMainForm")
                          Dim main = CType(app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(app), Form)
                          main.Show()
                          Return main
                      End Function)
    End Function

    ''' <summary>TalnoDor from its start: the login (answered with user and password), then its main window.</summary>
    Public Shared Function StartTalnoDor(Optional user As String = "admin", Optional password As String = "admin") As Form
        PrepareSettings("TalnoDor")
        Ui.OnForm("Choose_Database", Sub(f) LogIn(f, "UnTextBox", "PsWTextBox", user, password))
        Ui.Answer("Connection to Database Succesfull!")
        RunStartup("TalnoDor")
        Return ShowMainForm("TalnoDor")
    End Function

    ''' <summary>CyvoBex from its start: the cashier's login, then the point of sale.</summary>
    Public Shared Function StartCyvoBex(Optional user As String = "admin", Optional password As String = "admin") As Form
        PrepareSettings("CyvoBex")
        Ui.OnForm("VerifyUser", Sub(f) LogIn(f, "UnTextBox", "PsWTextBox", user, password))
        RunStartup("CyvoBex")
        Return ShowMainForm("CyvoBex")
    End Function

    ''' <summary>A machine where the program never ran: its saved settings are gone and it reads their defaults.</summary>
    Public Shared Sub ForgetSettings(program As String)
        ' Mono's provider keeps them in a user.config below the local application data folder.
        For Each saved In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            If IO.File.ReadAllText(saved).Contains("<" & program & ".My.MySettings>") Then IO.File.Delete(saved)
        Next
        ReadSavedSettings(program)
    End Sub

    ''' <summary>The next start of the program: a new process reads the settings that the last one saved.</summary>
    Public Shared Sub ReadSavedSettings(program As String)
        Ui.Run(Sub() Ui.Settings(program).Reload())
    End Sub

    ''' <summary>A normal close: the main window closes and My.Application's shutdown saves the settings.</summary>
    Public Shared Sub Close(program As String, main As Form)
        Ui.Run(Sub()
                   main.Close()
                   Ui.CallPrivate(Application(program), "OnShutdown")
               End Sub)
    End Sub

    Public Shared Sub LogIn(form As Form, userBox As String, passwordBox As String, user As String, password As String)
        Ui.Find(Of TextBox)(form, userBox).Text = user
        Ui.Find(Of TextBox)(form, passwordBox).Text = password
        Ui.Click(form, "LoginButton")
    End Sub

    ''' <summary>The program's My.Application (it lives on the UI thread).</summary>
    Private Shared Function Application(program As String) As Object
        Dim asm = AppDomain.CurrentDomain.GetAssemblies().First(Function(a) a.GetName().Name = program)
        Dim project = asm.GetType(program & ".My.MyProject")
        Return project.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
    End Function
End Class
