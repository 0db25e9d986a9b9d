' Plays media files in a form through an embedded Windows Media Player control, with every action
' going through the shared Playlist field. Calling showp with showme False replaces that field
' with a one-item list and plays it. Load adopts the control's current playlist. The add button
' appends a chosen file to Playlist and plays it. MediaChange keeps Label2 showing the current
' item's name.
Imports WMPLib
Public Class MiniMediaPlayer
    Public Playlist As IWMPPlaylist
    ''' <summary>
    ''' When showme is True, this only shows the window; otherwise play is placed in a new playlist and
    ''' started.
    ''' </summary>
    Public Sub showp(ByRef play As IWMPMedia, ByVal showme As Boolean)
        If showme = True Then
            Me.Show()
        Else
            ' Replacing the shared field means later button appends go to this new list, not the
            ' earlier one.
            Playlist = MyPlayerAxVLCPlugin21.newPlaylist("", "")
            Playlist.appendItem(play)
            MyPlayerAxVLCPlugin21.currentPlaylist = Playlist
            MyPlayerAxVLCPlugin21.Ctlcontrols.play()
        End If
    End Sub
    Private Sub MiniMediaPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Playlist must be set here or by showp before the add button uses it.
        Playlist = MyPlayerAxVLCPlugin21.currentPlaylist
        If System.IO.File.Exists(OpenFileDialog2.FileName) Then
            Playlist.appendItem(MyPlayerAxVLCPlugin21.newMedia(OpenFileDialog2.FileName))
        End If
    End Sub
    Private Sub AddToPlaylistButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToPlaylistButton.Click
        OpenFileDialog2.Filter = "Media Files(*.mp3)|*.mp3|Other  Files(*.*)|*.*"
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Multiselect = False
        OpenFileDialog2.Title = "Choose File to Add"
        OpenFileDialog2.ShowDialog()
        ' FileName was cleared first, so cancelling the dialog leaves it empty and nothing is
        ' added.
        If OpenFileDialog2.FileName = "" Then
            Exit Sub
        End If
        Playlist.appendItem(MyPlayerAxVLCPlugin21.newMedia(OpenFileDialog2.FileName))
        MyPlayerAxVLCPlugin21.currentPlaylist = Playlist
        MyPlayerAxVLCPlugin21.Ctlcontrols.play()
    End Sub
    Private Sub MyPlayerAxVLCPlugin21_MediaChange(ByVal sender As System.Object, _
    ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent) Handles MyPlayerAxVLCPlugin21.MediaChange

        ' Runs whenever the control changes media, such as after play starts on a new item.
        Label2.Text = MyPlayerAxVLCPlugin21.Ctlcontrols.currentItem.name
    End Sub

End Class
