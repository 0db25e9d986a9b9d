''' <summary>
''' The main window: ends the program unless the login succeeded, otherwise gives a button for
''' each form and task, and a tray icon with MiniMediaPlayer's menu.
''' </summary>
Public Class Loading
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tray icon lives as long as this form and is hidden again in FormClosed.
    ''' </summary>
    Private Tray As New NotifyIcon

    Private Sub Loading_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When loaded is false the form closes here, before any button or the tray icon is made.
        If Not My.Settings.loaded Then
            Close()
            Exit Sub
        End If
        ' The same title becomes the tray tooltip below.
        Text = My.Settings.ShopName & " " & My.Settings.GenericName
        ClientSize = New Size(640, 400)
        Dim Jobs As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Controls.Add(Jobs)
        ' Each pair is a button caption and the action that button runs, and the list order is the
        ' button order in the flow panel. Most entries show a shared form instance. Both Monitor
        ' entries build a new MonitorForm on every click, and the second passes whatever username
        ' the input box returns.
        Dim Tasks As New List(Of KeyValuePair(Of String, Action)) From {
            New KeyValuePair(Of String, Action)("Point of Sale", Sub() PointOfSale.Show()),
            New KeyValuePair(Of String, Action)("Views", Sub() Views.Show()),
            New KeyValuePair(Of String, Action)("Add New Item", Sub() Add_New_Item.Show()),
            New KeyValuePair(Of String, Action)("Edit Existing Item", Sub() EditExistingItem.Show()),
            New KeyValuePair(Of String, Action)("Check Item Information", Sub() CheckItemInfo.Show()),
            New KeyValuePair(Of String, Action)("Delete from Database", Sub() DeleteDBObject.Show()),
            New KeyValuePair(Of String, Action)("Change Industry Information", Sub() ChangeIndustry_Inf.Show()),
            New KeyValuePair(Of String, Action)("Stock Inflow", Sub() Inflow.Show()),
            New KeyValuePair(Of String, Action)("Transfer Stock", Sub() Transfer.Show()),
            New KeyValuePair(Of String, Action)("New User", Sub() NewUser.Show()),
            New KeyValuePair(Of String, Action)("Edit Users", Sub() EditUsers.Show()),
            New KeyValuePair(Of String, Action)("Monitor All Users", Sub() Call New MonitorForm().Show()),
            New KeyValuePair(Of String, Action)("Monitor One User", Sub() Call New MonitorForm(InputBox("Username")).Show()),
            New KeyValuePair(Of String, Action)("Verify Mail", Sub() VerifyMail.ShowDialog()),
            New KeyValuePair(Of String, Action)("Library", Sub() TalnoDorLibrary.Show()),
            New KeyValuePair(Of String, Action)("Media Player", Sub() MiniMediaPlayer.Show()),
            New KeyValuePair(Of String, Action)("Import Drug Texts", Sub() Testing.Show()),
            New KeyValuePair(Of String, Action)("Settings", Sub() ApplicationSettings.ShowDialog()),
            New KeyValuePair(Of String, Action)("Backup Database", Sub() Database.Backup(My.Settings.DocumentsPath)),
            New KeyValuePair(Of String, Action)("Optimize Database", Sub() Database.Optimize()),
            New KeyValuePair(Of String, Action)("Restore Database", Sub() Database.Restore()),
            New KeyValuePair(Of String, Action)("Splash Screen", Sub() SplashScreen1.Show()),
            New KeyValuePair(Of String, Action)("About", Sub() AboutBoxTalnoDor.ShowDialog())}
        For Each Task In Tasks
            ' Copying the action to a local inside the loop gives each click handler its own
            ' action to call.
            Dim Job As Action = Task.Value
            Dim TaskButton As New Button With {.Text = Task.Key, .Size = New Size(150, 40)}
            AddHandler TaskButton.Click, Sub() Job()
            Jobs.Controls.Add(TaskButton)
        Next

        ' MiniMediaPlayer's menu items are wired to this form, and its NotifyContextMenuStrip
        ' becomes the tray menu, so these handlers run from the tray icon. Its exit item hides
        ' this window rather than closing it.
        With MiniMediaPlayer
            AddHandler .ShowToolStripMenuItem.Click, Sub() Show()
            AddHandler .HideToolStripMenuItem.Click, Sub() Hide()
            AddHandler .ExitToolStripMenuItem1.Click, Sub() Hide()
            AddHandler .SuspendToolStripMenuItem.Click, AddressOf SuspendSession
            AddHandler .ContinueToolStripMenuItem.Click, AddressOf ContinueSession
            AddHandler .SendEmToolStripMenuItem.Click, Sub() VerifyMail.ShowDialog()
            AddHandler .MusicToolStripMenuItem.Click, Sub() MiniMediaPlayer.Show()
            AddHandler .ShowPlayerToolStripMenuItem.Click, Sub() MiniMediaPlayer.Show()
            ' Open reuses the player's own add-to-playlist button through PerformClick.
            AddHandler .OpenToolStripMenuItem.Click, Sub() MiniMediaPlayer.AddToPlaylistButton.PerformClick()
            ' Play, pause, stop, next and previous go straight to the embedded player control's
            ' Ctlcontrols.
            AddHandler .PlayToolStripMenuItem.Click, Sub() MiniMediaPlayer.MyPlayerAxVLCPlugin21.Ctlcontrols.play()
            AddHandler .PauseToolStripMenuItem.Click, Sub() MiniMediaPlayer.MyPlayerAxVLCPlugin21.Ctlcontrols.pause()
            AddHandler .StopToolStripMenuItem.Click, Sub() MiniMediaPlayer.MyPlayerAxVLCPlugin21.Ctlcontrols.[stop]()
            AddHandler .NextToolStripMenuItem.Click, Sub() MiniMediaPlayer.MyPlayerAxVLCPlugin21.Ctlcontrols.[next]()
            AddHandler .PreviousToolStripMenuItem.Click, Sub() MiniMediaPlayer.MyPlayerAxVLCPlugin21.Ctlcontrols.previous()
            Tray.ContextMenuStrip = .NotifyContextMenuStrip
        End With
        Tray.Icon = Icon
        Tray.Text = Text
        Tray.Visible = True
    End Sub

    ''' <summary>
    ''' Suspending hides the window and clears StartUp.LoggedIn, and ContinueSession shows it again
    ''' after a password check.
    ''' </summary>
    Private Sub SuspendSession(ByVal sender As Object, ByVal e As EventArgs)
        Hide()
        StartUp.LoggedIn = False
    End Sub

    Private Sub ContinueSession(ByVal sender As Object, ByVal e As EventArgs)
        ' Any result other than OK leaves the window hidden, with the tray menu still reachable.
        If EnterPassword.ShowDialog() = DialogResult.OK Then Show()
    End Sub

    Private Sub Loading_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Hiding the icon on close keeps it from staying in the notification area after the form
        ' is gone.
        Tray.Visible = False
    End Sub
End Class
