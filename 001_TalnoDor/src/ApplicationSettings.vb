Imports System.Configuration

''' <summary>
''' Edits the settings that receipts and reports read, those of them that this program's My.Settings
''' holds; Save stores them and returns DialogResult.Yes. TalnoDor and CyvoBex build this one file.
''' </summary>
Public Class ApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only settings whose names appear here get an edit box; the match ignores case, and a name
    ''' listed here that My.Settings lacks gets no row.
    ''' </summary>
    Private Shared ReadOnly Names() As String = {"ShopName", "GenericName", "Address", "PhoneNumber", "POSPrinterName", "WSPrinterName", "POSFontName", "POSFontSize", "WSFontName", "WSFontSize", "POSTnkYou", "POSXtraNote", "DocumentsPath", "R2W", "VAT"}
    ''' <summary>
    ''' Keyed by setting name, ignoring case: the constructor fills it, Load copies values in,
    ''' SaveSettings writes them back, and its count sets the window height.
    ''' </summary>
    Public Boxes As New Dictionary(Of String, TextBox)(StringComparer.OrdinalIgnoreCase)

    Public Sub New()
        Text = "Settings"
        StartPosition = FormStartPosition.CenterParent
        Dim Table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
        ' Rows follow the order of My.Settings.Properties, not the order of Names.
        For Each Setting As SettingsProperty In My.Settings.Properties
            If Not Array.Exists(Names, Function(n) String.Equals(n, Setting.Name, StringComparison.OrdinalIgnoreCase)) Then Continue For
            Boxes(Setting.Name) = New TextBox With {.Name = Setting.Name, .Width = 260}
            Table.Controls.Add(New Label With {.Text = Setting.Name, .AutoSize = True})
            Table.Controls.Add(Boxes(Setting.Name))
        Next
        Dim SaveButton As New Button With {.Text = "Save", .Name = "SaveButton"}
        Dim CancelButtonX As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        AddHandler SaveButton.Click, AddressOf SaveSettings
        Table.Controls.Add(SaveButton)
        Table.Controls.Add(CancelButtonX)
        CancelButton = CancelButtonX
        Controls.Add(Table)
        ' The height grows by 30 pixels per box plus 50, so with all 15 names found it is 30 × 15
        ' + 50 = 500.
        ClientSize = New Size(420, 30 * Boxes.Count + 50)
    End Sub

    Private Sub ApplicationSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each Box In Boxes
            Box.Value.Text = CStr(My.Settings(Box.Key))
        Next
    End Sub

    Private Sub SaveSettings(ByVal sender As Object, ByVal e As EventArgs)
        Try
            For Each Box In Boxes
                ' Convert.ChangeType turns each text into the setting's declared type. Text that
                ' does not parse throws FormatException, and settings assigned earlier in the loop
                ' keep their new values in memory, though Save is not reached.
                My.Settings(Box.Key) = Convert.ChangeType(Box.Value.Text, My.Settings.Properties(Box.Key).PropertyType)
            Next
        Catch ex As FormatException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Settings")
            Exit Sub
        End Try
        My.Settings.Save()
        ' Setting DialogResult closes the modal dialog, so the caller sees Yes only after Save has
        ' run.
        DialogResult = DialogResult.Yes
    End Sub
End Class
