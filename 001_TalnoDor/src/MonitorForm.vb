' Polls the Events table on a background thread and adds each new event to the top of the monitor
' text box, either for every user or for one user. The username is passed to the constructor, and
' the parameterless constructor leaves it empty. The form's Load event starts GetActivity, and
' FormClosing stops it. LastTime starts at today and then moves forward to each fetched row's
' DateTime, so each later query returns only newer rows. Any text from the worker thread reaches
' the text box through SetText, which hands the update to the UI thread.
Imports MySql.Data.MySqlClient
Public Class MonitorForm
    Dim ADA As MySqlDataAdapter
    Dim Queries As New Sqltexts
    Dim LastTime As Date
    Dim DTable As DataTable
    Dim User As String = ""
    ''' <summary>
    ''' Load replaces this thread with a fresh one before starting it, and FormClosing checks the
    ''' same field.
    ''' </summary>
    Public Update As New System.Threading.Thread(AddressOf GetActivity)
    Delegate Sub SetTextCallBack(ByVal Update As String)
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        User = ""
    End Sub
    Public Sub New(ByVal Username As String)
        MyBase.New()
        InitializeComponent()
        User = Username
    End Sub

    ''' <summary>
    ''' Each call puts the new text in front of the existing text, so rows fetched in ascending
    ''' order end up newest first. For example, a 10:00 row followed by a 10:05 row leaves the 10:05
    ''' line on top.
    ''' </summary>
    Private Sub SetText(ByVal Update As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.

        If Me.MonitorTextBoxX.InvokeRequired Then
            Dim d As New SetTextCallBack(AddressOf SetText)
            Me.Invoke(d, New Object() {Update})
        Else
            Me.MonitorTextBoxX.Text = Update & Me.MonitorTextBoxX.Text
        End If
    End Sub

    Private Sub Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Update = New System.Threading.Thread(AddressOf GetActivity)
        Update.Start()
        MonitorTextBoxX.ScrollbarSkin = DevComponents.DotNetBar.eScrollBarSkin.Optimized
    End Sub
    Private Sub GetActivity()

        LastTime = DateConverter.ConvertToMySqlDate(Today)
        While True
            ' An empty User adds no Username filter, so events from every user are shown.
            If User = "" Then
                ADA = New MySqlDataAdapter("Select * From Events Where DateTime  > '" & LastTime.Year & "-" & LastTime.Month & "-" & LastTime.Day & " " & LastTime.Hour & ":" & LastTime.Minute & ":" & LastTime.Second & "' Order By DateTime", My.Settings.OriginalConString)
            Else
                ADA = New MySqlDataAdapter("Select * From Events Where DateTime  > '" & LastTime.Year & "-" & LastTime.Month & "-" & LastTime.Day & " " & LastTime.Hour & ":" & LastTime.Minute & ":" & LastTime.Second & "' And Username = @Username Order By DateTime", My.Settings.OriginalConString)
                ADA.SelectCommand.Parameters.AddWithValue("@Username", User)
            End If
            DTable = New DataTable
            DTable.Clear()
            Try
                ADA.Fill(DTable)
            Catch ex As MySqlException
                System.Threading.Thread.Sleep(500)
                Continue While
            End Try

            For Each DR As DataRow In DTable.Rows
                SetText(vbNewLine & DR.Item("Username") & " " & DR.Item("EventName") & " " & DR.Item("DateTime").ToString)
                ' The rows are ordered by DateTime, so after the loop LastTime holds the newest
                ' one. The strict > comparison then keeps that row out of the next poll.
                LastTime = DateConverter.ConvertToRealDate(DR.Item("DateTime"))
            Next
            ' Between polls the thread waits half a second.
            System.Threading.Thread.Sleep(500)

        End While

    End Sub

    Private Sub MonitorForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.Update.IsAlive Then
            Me.Update.Abort()
        End If
    End Sub
End Class
