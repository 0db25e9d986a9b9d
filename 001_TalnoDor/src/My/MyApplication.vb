' Controls how the application starts. On first run it registers the .Sales file extension in the
' registry so that opening such a file launches this program with the file's path as its argument.
' When started with a file, it shows the file's text, can print it on a point-of-sale printer or
' on a printer the user picks through PrintMe, and then cancels startup so no main form opens.
' Without a file, it backs up the database file and loops on the Choose_Database dialog until a
' result ends the loop. It then sets My.Settings.loaded, the documents and database paths and the
' shop names read over MySQL, and continues normal startup.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintDialog
Namespace My
    Partial Class MyApplication
        Dim Connection As MySqlConnection
        Dim ConnectionPath As String
        Dim ConnectionString As String
        ''' <summary>
        ''' Supplies the SQL text for the shop name and generic name lookups that run after a
        ''' successful database connection.
        ''' </summary>
        Dim Queries As New Sqltexts

        Protected Overrides Function OnStartup(ByVal eventArgs As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean


            Try

                ' The flag is set only after both keys are written, so a failure on either leaves
                ' it False and registration is tried again on the next start; any exception is
                ' swallowed so startup continues.
                If My.Settings.registryset = False Then

                    Dim File As String = My.Application.Info.DirectoryPath + "\TalnoDor.exe"

                    My.Computer.Registry.ClassesRoot.CreateSubKey(".Sales").SetValue("", "Sales")
                    ' The doubled quotes put "%l" in quotes after the executable path; the shell
                    ' replaces %l with the opened file's path, which arrives below as
                    ' CommandLineArgs(0).
                    My.Computer.Registry.ClassesRoot.CreateSubKey("Sales\shell\open\command").SetValue("", File + " ""%l"" ")
                    My.Settings.registryset = True

                End If

            Catch ex As Exception

            End Try

            Dim Filetobeused As String
            ' Only the first argument is used; with none, the empty string sends startup to the
            ' database branch.
            If Me.CommandLineArgs.Count >= 1 Then
                Filetobeused = My.Application.CommandLineArgs(0)
            Else
                Filetobeused = ""
            End If
            If Filetobeused <> "" Then

                Dim filtext As String = My.Computer.FileSystem.ReadAllText(Filetobeused)
                ' The whole file text is shown in the prompt; answering No skips printing and
                ' falls through to the cancel at the end of this branch.
                If MsgBox(filtext + vbNewLine + "Do You want to Print this Sales?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Old TalnoDor Sales") = MsgBoxResult.Yes Then


                    Try

                        ' Filetobeused is non-empty here because of the check above, so the Case
                        ' Else arm is the one taken.
                        Select Case Filetobeused
                            Case Nothing
                                eventArgs.Cancel = True
                                Return False


                            Case ""
                                eventArgs.Cancel = True
                                Return False
                            Case Else

                                Dim space As New PaperSize()
                                Dim printarea As New PaperSize()
                                Dim Heading(3) As String
                                Dim Doc As New PrintDialog
                                Dim fonty As System.Drawing.Font
                                Dim onl As String = My.Computer.FileSystem.ReadAllText(Filetobeused)
                                Dim Rep As MsgBoxResult

                                ' AbortRetryIgnore (2) Or OkCancel (1) gives 3, the YesNoCancel
                                ' button set, so the result is Yes, No or Cancel; Cancel matches
                                ' neither branch below and leaves through the final cancel.
                                Rep = MsgBox("Item Succesfully Sold" + vbNewLine + "Select Yes to Print With 'Point of Sale Printer'!" + vbNewLine + "Select No to use Other Printer ", MsgBoxStyle.ApplicationModal Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "TalnoDor")

                                ' Heading(0) holds the shop header, Heading(1) the closing note,
                                ' and Heading(2) stays empty.
                                Heading(0) = My.Settings.ShopName + " " + My.Settings.GenericName + vbNewLine + " Address: " + My.Settings.Address + vbNewLine + "Phone Number: " + My.Settings.PhoneNumber
                                Heading(1) = My.Settings.POSTnkYou + ", " + My.Settings.POSXtraNote
                                Heading(2) = ""

                                If Rep = MsgBoxResult.Yes Then
                                    'Print to POS printer
                                    With space
                                        ' PaperSize dimensions are in hundredths of an inch, so
                                        ' this is a 2.5 by 3 inch receipt; the print area is 98
                                        ' percent of it, 245 by 294.
                                        .Height = 300
                                        .Width = 250
                                    End With
                                    With printarea
                                        .Height = CInt(space.Height * (0.98))
                                        .Width = CInt(space.Width * (0.98))
                                    End With

                                    fonty = New System.Drawing.Font(My.Settings.POSFontName, My.Settings.PosFontSize, FontStyle.Regular, GraphicsUnit.Point)

                                    Dim ThePrinter As New PrintMe(space, printarea, Heading(0), Heading(1), heading(2), My.Settings.POSPrinterName, fonty, My.Resources.teadof, Nothing, onl)

                                    ThePrinter.Print()
                                    ' Returning False with Cancel set ends the application after
                                    ' printing, without opening the main form.
                                    eventArgs.Cancel = True
                                    Return False
                                ElseIf Rep = MsgBoxResult.No Then
                                    'print to white sheet
                                    With space
                                        ' 827 by 1169 hundredths of an inch is A4; 98 percent
                                        ' gives 810.46 and 1145.62, which CInt rounds to 810 by
                                        ' 1146.
                                        .Height = 1169
                                        .Width = 827

                                    End With
                                    With printarea
                                        .Height = CInt(space.Height * (0.98))
                                        .Width = CInt(space.Width * (0.98))

                                    End With

                                    fonty = New System.Drawing.Font(My.Settings.WSFontName, My.Settings.WSFontSize, FontStyle.Regular, GraphicsUnit.Point)
                                    Dim PrintD As New PrintDialog
                                    ' Closing the printer dialog without OK cancels startup
                                    ' without printing.
                                    If PrintD.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                        eventArgs.Cancel = True
                                        Return False
                                    End If

                                    Dim ThePrinter As New PrintMe(space, printarea, Heading(0), Heading(1), heading(2), PrintD.PrinterSettings.PrinterName, fonty, My.Resources.teadof, Nothing, onl)

                                    ThePrinter.Print()

                                    eventArgs.Cancel = True
                                    Return False

                                End If

                        End Select
                    Catch ex As Exception
                        ' A printing failure is reported here, then execution reaches the cancel
                        ' below, so startup still ends without the main form.
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Printing Error")
                    End Try

                End If

                eventArgs.Cancel = True
                Return False

            Else
                ' Each normal start overwrites the backup copy with the current database file; the
                ' restore further down copies from this backup.
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath + "\Datasources\Database\GDBase.mdb", My.Application.Info.DirectoryPath + "\Datasources\Backup\GDBase.mdb", True)

                ' The loop repeats until a dialog result reaches an Exit While; Retry and a None
                ' result both show the dialog again.
                While True
                    Select Case Choose_Database.ShowDialog()
                        Case Windows.Forms.DialogResult.Yes

                            ' A Yes result with Connected False skips all of this and still exits
                            ' the loop, leaving loaded unchanged.
                            If Choose_Database.Connected = True Then
                                MsgBox("Connection to Database Succesfull!", MsgBoxStyle.Exclamation, "Database Connection")
                                My.Settings.loaded = True
                                ' An existing Documents\TalnoDor folder always wins. Otherwise a
                                ' stored path that still exists is kept. Only when neither exists
                                ' are the folder created and the database path reset.
                                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TalnoDor") Then
                                    My.Settings.DocumentsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TalnoDor"
                                ElseIf My.Computer.FileSystem.DirectoryExists(My.Settings.DocumentsPath) = False Then
                                    My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TalnoDor")
                                    My.Settings.DocumentsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TalnoDor"
                                    Try
                                        My.Settings.DatabasePath = My.Application.Info.DirectoryPath + "\DataSources\Database\GDBase.mdb"
                                    Catch ex As Exception
                                        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath + "\Datasources\Backup\GDBase.mdb", My.Application.Info.DirectoryPath + "\Datasources\Database\GDBase.mdb", True)
                                        My.Settings.DatabasePath = My.Application.Info.DirectoryPath + "\DataSources\Database\GDBase.mdb"
                                    End Try
                                End If
                                ' Any failure while opening or querying is swallowed, so the
                                ' lookup that failed and any after it leave ShopName and
                                ' GenericName at their previous values.
                                Dim Conn As New MySqlConnection(My.Settings.OriginalConString)
                                Dim cmd As New MySqlCommand

                                cmd.Connection = Conn
                                Try
                                    If Conn.State <> ConnectionState.Open Then

                                        Conn.Open()

                                    End If
                                    cmd.CommandText = Queries.GetShopName
                                    My.Settings.ShopName = CStr(cmd.ExecuteScalar)
                                    cmd.CommandText = Queries.GetShopGenName
                                    My.Settings.GenericName = CStr(cmd.ExecuteScalar)


                                Catch ex As Exception

                                Finally
                                    Try
                                        ' Close runs in Finally, so the connection is released
                                        ' whether the lookups succeed or fail; errors from Close
                                        ' itself are ignored.
                                        Conn.Close()
                                    Catch ex As Exception

                                    End Try
                                End Try
                            End If
                            Exit While

                        Case Windows.Forms.DialogResult.No
                            Dim retme As MsgBoxResult

                            ' Shows the dialog's UnConnectReason; Retry reopens the dialog, while
                            ' Abort and Ignore both clear loaded and end the loop.
                            retme = MsgBox("Connection to Database not Succesfull!" + vbNewLine + Choose_Database.UnConnectReason, MsgBoxStyle.Critical + MsgBoxStyle.AbortRetryIgnore, "Database Connection")

                            If retme = MsgBoxResult.Retry Then
                                Continue While
                            ElseIf retme = MsgBoxResult.Abort Then
                                My.Settings.loaded = False
                            Else
                                My.Settings.loaded = False
                            End If

                            My.Settings.loaded = False
                            Exit While

                        ' There is no Exit While here, so a None result shows the dialog again.
                        Case Windows.Forms.DialogResult.None

                        ' Cancel or any other result clears loaded and ends the loop.
                        Case Else
                            My.Settings.loaded = False
                            Exit While
                    End Select
                End While

            End If
            ' Only the path without a file argument reaches this line, handing over to the base
            ' startup so the main form runs.
            Return MyBase.OnStartup(eventArgs)
        End Function
    End Class
End Namespace
