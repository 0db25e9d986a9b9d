<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniMediaPlayer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiniMediaPlayer))
        Me.MyPlayerAxVLCPlugin21 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.NotifyContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContinueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendEmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.AddToPlaylistButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.MyPlayerAxVLCPlugin21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotifyContextMenuStrip.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyPlayerAxVLCPlugin21
        '
        Me.MyPlayerAxVLCPlugin21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyPlayerAxVLCPlugin21.Enabled = True
        Me.MyPlayerAxVLCPlugin21.Location = New System.Drawing.Point(0, 0)
        Me.MyPlayerAxVLCPlugin21.Name = "MyPlayerAxVLCPlugin21"
        Me.MyPlayerAxVLCPlugin21.OcxState = CType(resources.GetObject("MyPlayerAxVLCPlugin21.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MyPlayerAxVLCPlugin21.Size = New System.Drawing.Size(393, 180)
        Me.MyPlayerAxVLCPlugin21.TabIndex = 0
        '
        'NotifyContextMenuStrip
        '
        Me.NotifyContextMenuStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.NotifyContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem, Me.HideToolStripMenuItem, Me.LoginToolStripMenuItem2, Me.SendEmToolStripMenuItem, Me.MusicToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.NotifyContextMenuStrip.Name = "NotifyContextMenuStrip"
        Me.NotifyContextMenuStrip.Size = New System.Drawing.Size(161, 136)
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ShowToolStripMenuItem.Text = "Open"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'LoginToolStripMenuItem2
        '
        Me.LoginToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuspendToolStripMenuItem, Me.ContinueToolStripMenuItem})
        Me.LoginToolStripMenuItem2.Name = "LoginToolStripMenuItem2"
        Me.LoginToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.LoginToolStripMenuItem2.Text = "Session"
        '
        'SuspendToolStripMenuItem
        '
        Me.SuspendToolStripMenuItem.Name = "SuspendToolStripMenuItem"
        Me.SuspendToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.SuspendToolStripMenuItem.Text = "Suspend"
        '
        'ContinueToolStripMenuItem
        '
        Me.ContinueToolStripMenuItem.Name = "ContinueToolStripMenuItem"
        Me.ContinueToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.ContinueToolStripMenuItem.Text = "Continue"
        '
        'SendEmToolStripMenuItem
        '
        Me.SendEmToolStripMenuItem.Name = "SendEmToolStripMenuItem"
        Me.SendEmToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SendEmToolStripMenuItem.Text = "Send SMS/Email"
        '
        'MusicToolStripMenuItem
        '
        Me.MusicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PauseToolStripMenuItem, Me.StopToolStripMenuItem, Me.ShowPlayerToolStripMenuItem, Me.NextToolStripMenuItem, Me.PreviousToolStripMenuItem})
        Me.MusicToolStripMenuItem.Name = "MusicToolStripMenuItem"
        Me.MusicToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.MusicToolStripMenuItem.Text = "Play Music"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.OpenToolStripMenuItem.Text = "Add to Playlist"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PauseToolStripMenuItem.Text = "Pause"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ShowPlayerToolStripMenuItem
        '
        Me.ShowPlayerToolStripMenuItem.Name = "ShowPlayerToolStripMenuItem"
        Me.ShowPlayerToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ShowPlayerToolStripMenuItem.Text = "Show Player"
        '
        'NextToolStripMenuItem
        '
        Me.NextToolStripMenuItem.Name = "NextToolStripMenuItem"
        Me.NextToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.NextToolStripMenuItem.Text = "Next"
        '
        'PreviousToolStripMenuItem
        '
        Me.PreviousToolStripMenuItem.Name = "PreviousToolStripMenuItem"
        Me.PreviousToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PreviousToolStripMenuItem.Text = "Previous"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.ExitToolStripMenuItem1.Text = "Hide PharmRx"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.AddToPlaylistButton)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 180)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(393, 28)
        Me.Panel6.TabIndex = 2
        '
        'AddToPlaylistButton
        '
        Me.AddToPlaylistButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.AddToPlaylistButton.Location = New System.Drawing.Point(0, 0)
        Me.AddToPlaylistButton.Name = "AddToPlaylistButton"
        Me.AddToPlaylistButton.Size = New System.Drawing.Size(83, 28)
        Me.AddToPlaylistButton.TabIndex = 3
        Me.AddToPlaylistButton.Text = "ADD MEDIA"
        Me.AddToPlaylistButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(83, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 28)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Current Media"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(168, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 28)
        Me.Label2.TabIndex = 5
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MiniMediaPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 208)
        Me.Controls.Add(Me.MyPlayerAxVLCPlugin21)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "MiniMediaPlayer"
        Me.Text = "MiniMediaPlayer"
        CType(Me.MyPlayerAxVLCPlugin21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotifyContextMenuStrip.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents MyPlayerAxVLCPlugin21 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Public WithEvents NotifyContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuspendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContinueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendEmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents AddToPlaylistButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
