' Stand-in for WMPLib and AxWMPLib (the Windows Media Player ActiveX control and its type
' library, part of Windows): a player control that keeps a playlist of media (by path), a
' current item and a play state, shows them as text, and raises MediaChange when the current
' item changes. It plays no sound.
Imports System.ComponentModel
Imports System.IO

Namespace WMPLib

    ''' <summary>
    ''' This enumeration has four states; the library's WMPPlayState also has others, such as
    ''' buffering, transitioning and ready, which this stub never reports.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    ''' <summary>One medium (a file or URL).</summary>
    Public Interface IWMPMedia
        ReadOnly Property name As String
        ReadOnly Property sourceURL As String
    End Interface

    ''' <summary>An ordered list of media.</summary>
    Public Interface IWMPPlaylist
        ReadOnly Property count As Integer
        Default ReadOnly Property Item(lIndex As Integer) As IWMPMedia
        Sub appendItem(pIWMPMedia As IWMPMedia)
        Sub clear()
    End Interface

    ''' <summary>The transport controls of a player.</summary>
    Public Interface IWMPControls
        Property currentItem As IWMPMedia
        Sub play()
        Sub [stop]()
        Sub pause()
        Sub [next]()
        Sub previous()
    End Interface

    Public Class WMPMedia
        Implements IWMPMedia

        Public Sub New(url As String)
            sourceURL = If(url, "")
            Try
                name = Path.GetFileNameWithoutExtension(sourceURL)
            Catch
                name = sourceURL
            End Try
        End Sub

        Public ReadOnly Property name As String Implements IWMPMedia.name
        Public ReadOnly Property sourceURL As String Implements IWMPMedia.sourceURL

        Public Overrides Function ToString() As String
            Return name
        End Function
    End Class

    Public Class WMPPlaylist
        Implements IWMPPlaylist

        Private ReadOnly _items As New List(Of IWMPMedia)

        Public ReadOnly Property count As Integer Implements IWMPPlaylist.count
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(lIndex As Integer) As IWMPMedia Implements IWMPPlaylist.Item
            Get
                Return _items(lIndex)
            End Get
        End Property

        Public Sub appendItem(pIWMPMedia As IWMPMedia) Implements IWMPPlaylist.appendItem
            _items.Add(pIWMPMedia)
        End Sub

        Public Sub clear() Implements IWMPPlaylist.clear
            _items.Clear()
        End Sub

        Friend Function IndexOf(m As IWMPMedia) As Integer
            Return _items.IndexOf(m)
        End Function
    End Class

End Namespace

Namespace AxWMPLib

    Public Class _WMPOCXEvents_MediaChangeEvent
        Public item As Object
        Public Sub New(item As Object)
            Me.item = item
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_MediaChangeEventHandler(sender As Object, e As _WMPOCXEvents_MediaChangeEvent)

    ''' <summary>The media player control: a playlist, a current item and a play state, shown as text.</summary>
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _display As Label
        Private ReadOnly _controls As PlayerControls
        Private _playlist As WMPLib.IWMPPlaylist = New WMPLib.WMPPlaylist()
        Private _url As String = ""

        Public Event MediaChange As _WMPOCXEvents_MediaChangeEventHandler

        Public Sub New()
            _controls = New PlayerControls(Me)
            _display = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                       .BackColor = Color.Black, .ForeColor = Color.White}
            Controls.Add(_display)
            Size = New Size(240, 180)
            ShowState()
        End Sub

        ''' <summary>
        ''' OcxState is only stored and never read here, whereas AxHost applies the state saved by
        ''' the designer to the ActiveX control.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public ReadOnly Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return _controls
            End Get
        End Property

        Public Property currentPlaylist As WMPLib.IWMPPlaylist
            Get
                Return _playlist
            End Get
            Set(value As WMPLib.IWMPPlaylist)
                _playlist = If(value, New WMPLib.WMPPlaylist())
                ShowState()
            End Set
        End Property

        ''' <summary>Setting a URL makes it the only item and plays it.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                Dim pl As New WMPLib.WMPPlaylist()
                If _url <> "" Then pl.appendItem(newMedia(_url))
                _playlist = pl
                _controls.currentItem = Nothing
                If _url <> "" Then _controls.play()
            End Set
        End Property

        Public Function newMedia(bstrURL As String) As WMPLib.IWMPMedia
            Return New WMPLib.WMPMedia(bstrURL)
        End Function

        ''' <summary>
        ''' Both arguments are ignored and every call returns a new empty playlist; in Windows Media
        ''' Player the playlist is named by bstrName and, when bstrURL is not empty, filled from
        ''' that playlist file.
        ''' </summary>
        Public Function newPlaylist(bstrName As String, bstrURL As String) As WMPLib.IWMPPlaylist
            Return New WMPLib.WMPPlaylist()
        End Function

        Friend Sub SetPlayState(state As WMPLib.WMPPlayState)
            _playState = state
            ShowState()
        End Sub

        Friend Sub OnMediaChange(item As WMPLib.IWMPMedia)
            ShowState()
            RaiseEvent MediaChange(Me, New _WMPOCXEvents_MediaChangeEvent(item))
        End Sub

        Private Sub ShowState()
            If _display Is Nothing Then Return
            Dim cur As WMPLib.IWMPMedia = _controls.currentItem
            Dim count As Integer = If(_playlist Is Nothing, 0, _playlist.count)
            Dim state As String = Replace(_playState.ToString(), "wmpps", "")
            _display.Text = state & If(cur Is Nothing, "", ": " & cur.name) & vbCrLf & count & " item(s) in the playlist"
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Class PlayerControls
            Implements WMPLib.IWMPControls

            Private ReadOnly _player As AxWindowsMediaPlayer
            Private _current As WMPLib.IWMPMedia

            Public Sub New(player As AxWindowsMediaPlayer)
                _player = player
            End Sub

            Public Property currentItem As WMPLib.IWMPMedia Implements WMPLib.IWMPControls.currentItem
                Get
                    Return _current
                End Get
                Set(value As WMPLib.IWMPMedia)
                    If value Is _current Then Return
                    _current = value
                    If value IsNot Nothing Then _player.OnMediaChange(value)
                End Set
            End Property

            Private ReadOnly Property Playlist As WMPLib.IWMPPlaylist
                Get
                    Return _player.currentPlaylist
                End Get
            End Property

            Private Function IndexOfCurrent() As Integer
                For i As Integer = 0 To Playlist.count - 1
                    If Playlist(i) Is _current Then Return i
                Next
                Return -1
            End Function

            Public Sub play() Implements WMPLib.IWMPControls.play
                If IndexOfCurrent() < 0 Then
                    If Playlist.count = 0 Then Return
                    currentItem = Playlist(0)
                End If
                _player.SetPlayState(WMPLib.WMPPlayState.wmppsPlaying)
            End Sub

            Public Sub [stop]() Implements WMPLib.IWMPControls.stop
                _player.SetPlayState(WMPLib.WMPPlayState.wmppsStopped)
            End Sub

            Public Sub pause() Implements WMPLib.IWMPControls.pause
                _player.SetPlayState(WMPLib.WMPPlayState.wmppsPaused)
            End Sub

            Public Sub [next]() Implements WMPLib.IWMPControls.next
                Dim i As Integer = IndexOfCurrent()
                If i + 1 < Playlist.count Then currentItem = Playlist(i + 1)
            End Sub

            Public Sub previous() Implements WMPLib.IWMPControls.previous
                Dim i As Integer = IndexOfCurrent()
                If i > 0 Then currentItem = Playlist(i - 1)
            End Sub
        End Class
    End Class

End Namespace
