''' <summary>
''' On load, the form asks the user for a folder and imports one drug-information row into the MySQL
''' database for each of its subfolders. For each subfolder it reads a text file named after that
''' subfolder and pulls tagged fields out of it. SetAllInf fills the class-level string fields that
''' InsertIt then passes to the insert query, so it must run before each insert. GetNewPharmaCode
''' reads the last stored code and increments its numeric tail; an empty result stops the import.
''' Every query uses the single shared connection and command, which are opened on demand and closed
''' after each step.
''' </summary>
Public Class Testing
    Dim FileName As String
    Dim NewPharmaCode, BrandName, GenericName, ClinicalName, Dosage As String
    Dim Pharmacology, MissedDose, Storage, Contraindications As String
    Dim ImptInf, SideEffect, OtherInf, DrugClass, FileString As String
    Dim ChemicalConstituent, DrugInteraction, Indications As String
    ''' <summary>
    ''' Filled by GetAllFolder with the immediate subdirectories of the chosen folder, or with an
    ''' empty collection if the dialog is cancelled.
    ''' </summary>
    Dim Folders As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    Dim Acon As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' Shared by every query in the form; its connection is attached in Testing_Load before any
    ''' query runs.
    ''' </summary>
    Dim Acom As New MySql.Data.MySqlClient.MySqlCommand
    Dim Queries As New Sqltexts


    ''' <summary>
    ''' On cancel, Folders becomes empty so the loop in InsertIt runs zero times. InsertIt ignores
    ''' the return value.
    ''' </summary>
    Private Function GetAllFolder() As String
        Dim Fbd As New FolderBrowserDialog
        If Fbd.ShowDialog() <> DialogResult.OK Then
            Folders = New System.Collections.ObjectModel.ReadOnlyCollection(Of String)(New String() {})
            Return ""
        End If
        Folders = My.Computer.FileSystem.GetDirectories(Fbd.SelectedPath)
    End Function
    ''' <summary>
    ''' Every field is reset to Nothing first, so a tag absent from this file leaves Nothing rather
    ''' than the previous file's value. Each block takes the first opening and first closing tag and
    ''' skips the opening tag by its length. For example, "&lt;Dosage&gt;5mg&lt;/Dosage&gt;" gives
    ''' Start 0 and Endof 11, so Substring(8, 3) yields "5mg". Values of 255 characters or more are
    ''' cut to 250.
    ''' </summary>
    Private Function SetAllInf(ByVal FileString As String) As String
        Dim Start As Integer = 0
        Dim Endof As Integer = 0
        BrandName = Nothing : GenericName = Nothing : ClinicalName = Nothing : Pharmacology = Nothing : Dosage = Nothing : Contraindications = Nothing
        SideEffect = Nothing : ImptInf = Nothing : DrugClass = Nothing : OtherInf = Nothing : ChemicalConstituent = Nothing : Indications = Nothing
        Start = FileString.IndexOf("<BrandName>")
        Endof = FileString.IndexOf("</BrandName>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            BrandName = FileString.Substring(Start + 11, Endof - Start - 11)
            If BrandName.Length >= 255 Then BrandName = BrandName.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<GenericName>")
        Endof = FileString.IndexOf("</GenericName>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            GenericName = FileString.Substring(Start + 13, Endof - Start - 13)
            If GenericName.Length >= 255 Then GenericName = GenericName.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<ClinicalName>")
        Endof = FileString.IndexOf("</ClinicalName>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            ClinicalName = FileString.Substring(Start + 14, Endof - Start - 14)
            If ClinicalName.Length >= 255 Then ClinicalName = ClinicalName.Substring(0, 250)
        End If

        Endof = 0 : Start = 0
        Start = FileString.IndexOf("<Pharmacology>")
        Endof = FileString.IndexOf("</Pharmacology>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            Pharmacology = FileString.Substring(Start + 14, Endof - Start - 14)
            If Pharmacology.Length >= 255 Then Pharmacology = Pharmacology.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<Dosage>")
        Endof = FileString.IndexOf("</Dosage>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            Dosage = FileString.Substring(Start + 8, Endof - Start - 8)
            If Dosage.Length >= 255 Then Dosage = Dosage.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<Contraindications>")
        Endof = FileString.IndexOf("</Contraindications>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            Contraindications = FileString.Substring(Start + 19, Endof - Start - 19)
            If Contraindications.Length >= 255 Then Contraindications = Contraindications.Substring(0, 250)
        End If


        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<SideEffect>")
        Endof = FileString.IndexOf("</SideEffect>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            SideEffect = FileString.Substring(Start + 12, Endof - Start - 12)
            If SideEffect.Length >= 255 Then SideEffect = SideEffect.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<ImptInf>")
        Endof = FileString.IndexOf("</ImptInf>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            ImptInf = FileString.Substring(Start + 9, Endof - Start - 9)
            If ImptInf.Length >= 255 Then ImptInf = ImptInf.Substring(0, 250)
        End If


        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<DrugClass>")
        Endof = FileString.IndexOf("</DrugClass>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            DrugClass = FileString.Substring(Start + 11, Endof - Start - 11)
            If DrugClass.Length >= 255 Then DrugClass = DrugClass.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<OtherInf>")
        Endof = FileString.IndexOf("</OtherInf>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            OtherInf = FileString.Substring(Start + 10, Endof - Start - 10)
            If OtherInf.Length >= 255 Then OtherInf = OtherInf.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
        ' The tag name is ChemConst, not the field name; 11 is the length of "<ChemConst>".
        Start = FileString.IndexOf("<ChemConst>")
        Endof = FileString.IndexOf("</ChemConst>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            ChemicalConstituent = FileString.Substring(Start + 11, Endof - Start - 11)
            If ChemicalConstituent.Length >= 255 Then ChemicalConstituent = ChemicalConstituent.Substring(0, 250)
        End If


        Start = 0 : Endof = 0
        Start = FileString.IndexOf("<Indications>")
        Endof = FileString.IndexOf("</Indications>")
        If Endof = -1 Then
            Endof = 0 : Start = 0
        Else
            Indications = FileString.Substring(Start + 13, Endof - Start - 13)
            If Indications.Length >= 255 Then Indications = Indications.Substring(0, 250)
        End If

        Start = 0 : Endof = 0
    End Function

    ''' <summary>
    ''' Each subfolder named X is expected to hold a file X.txt. A failure on one folder is reported
    ''' and the loop moves on to the next.
    ''' </summary>
    Private Sub InsertIt()
        GetAllFolder()
        Dim Chars As Char = "'"c
        For i As Integer = 0 To Folders.Count - 1
            Try
                ' The file name is the subfolder's own last path segment plus ".txt", read from
                ' inside that subfolder.
                FileString = My.Computer.FileSystem.ReadAllText(Folders(i) & "\" & My.Computer.FileSystem.GetDirectoryInfo(Folders(i)).Name & ".txt")
                ' Only leading and trailing single-quote characters are removed; whitespace is
                ' kept.
                FileString = FileString.Trim(Chars)
                SetAllInf(FileString)
                NewPharmaCode = GetNewPharmaCode()
                ' An empty code means generation failed and the error was already shown, so the
                ' remaining folders are skipped.
                If NewPharmaCode = "" Then Exit For
                Acom.CommandText = Queries.InsertPharmaInf(NewPharmaCode, ClinicalName, BrandName, GenericName, DrugClass, _
                ChemicalConstituent, Pharmacology, Indications, Contraindications, MissedDose, DrugInteraction, Dosage, StaffUserName, Now)
                ' GetNewPharmaCode closes the connection in its Finally, so it has to be reopened
                ' here before the insert.
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message & ex.ToString)
            Finally
                ' Runs on every iteration, including after Exit For, leaving the connection closed
                ' between folders.
                Acon.Close()
            End Try
        Next
       
    End Sub

    ''' <summary>
    ''' Finds the first position where the rest of the code is numeric and starts with a digit, then
    ''' adds one to that tail and keeps its width. For example, "PH0099" gives ind 2 and tail
    ''' "0099", so 99 + 1 = 100 is padded to "0100" and the result is "PH0100". Any exception is
    ''' logged and yields "".
    ''' </summary>
    Private Function GetNewPharmaCode() As String
        Dim c As Integer
        Dim bool As Boolean
        Dim ind As Integer
        Dim Value As String
        Dim ovalue As Object
        Dim LastCode As String
        Try
            Acom.CommandText = Queries.GetLastPharmInfCode
            If Acon.State <> ConnectionState.Open Then Acon.Open()
            LastCode = Acom.ExecuteScalar
            ' The loop runs up to LastCode.Length inclusive, but the check below exits at that
            ' index before any character is read.
            For c = 0 To LastCode.Length
                If bool = True Or c = LastCode.Length Then
                    Exit For
                End If

                If IsNumeric(LastCode.Substring(c)) AndAlso Char.IsDigit(LastCode(c)) Then
                    ind = c
                    bool = True
                End If
            Next
            ' If no position matched, ind stays 0 and the whole code is parsed. A non-numeric code
            ' then makes CInt throw, which is handled in the Catch.
            ovalue = LastCode.Substring(ind)
            ' When the number outgrows its width, PadLeft adds nothing and the code gets longer.
            ' For example, "A99" becomes "A100".
            ovalue = CStr(CInt(ovalue) + 1).PadLeft(LastCode.Length - ind, "0"c)
            LastCode = LastCode.Remove(ind)
            Value = LastCode.Insert(ind, ovalue)
            Return Value
        Catch ex As Exception
            ' Logging has its own Try so that a failed error insert cannot hide the messages that
            ' follow.
            Try
                MsgBox(ex.Message, , "User Error")
                Acom.CommandText = Queries.InsertError(StaffUserName, ex.Message, ex.StackTrace, Now)
                If Acon.State <> ConnectionState.Open Then Acon.Open()
                Acom.ExecuteNonQuery()

            Catch exx As Exception
            End Try
            MsgBox(" Cannot AutoGenerate Restart Application", , ex.ToString)
            Return ""
        Finally
            Try
                Acon.Close()
            Catch eex As Exception
            End Try
        End Try
       
    End Function

    ''' <summary>
    ''' Only a MySqlException gets a message here; any other exception escaping InsertIt is ignored.
    ''' </summary>
    Private Sub Testing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        Try
            Acom.Connection = Acon
            InsertIt()

        Catch exx As MySql.Data.MySqlClient.MySqlException
            MsgBox("Unable to Connect to Server", MsgBoxStyle.Critical)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        
    End Sub
End Class
