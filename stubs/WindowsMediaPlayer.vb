' Stand-in for Windows Media Player's ActiveX control (AxWMPLib.AxWindowsMediaPlayer and WMPLib), a
' renderer that can't be had here: no COM, no Windows DLL. It plays no sound. It keeps what the program
' reads of a player: the loaded media and its duration (read from the file with TagLibSharp), the play
' state, and a position that follows the clock while playing and ends the track at its duration.

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class IWMPMedia
        Private ReadOnly _sourceURL As String
        Private ReadOnly _duration As Double

        Public Sub New(ByVal url As String)
            _sourceURL = url
            Try
                Using file = TagLib.File.Create(url)
                    _duration = file.Properties.Duration.TotalSeconds
                End Using
            Catch ex As Exception
                ' A URL or a file that can't be read has no known duration: it plays until stopped.
                _duration = 0
            End Try
        End Sub

        Public ReadOnly Property sourceURL() As String
            Get
                Return _sourceURL
            End Get
        End Property

        Public ReadOnly Property duration() As Double
            Get
                Return _duration
            End Get
        End Property

        Public ReadOnly Property durationString() As String
            Get
                Return TimeString(_duration)
            End Get
        End Property

        ''' <summary>"mm:ss", or "h:mm:ss" from an hour on.</summary>
        Friend Shared Function TimeString(ByVal seconds As Double) As String
            Dim t As TimeSpan = TimeSpan.FromSeconds(Math.Floor(seconds))
            If t.TotalHours >= 1 Then
                Return CInt(Math.Floor(t.TotalHours)) & ":" & t.ToString("mm\:ss")
            End If
            Return t.ToString("mm\:ss")
        End Function
    End Class

    Public Class IWMPControls
        Private ReadOnly _player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            _player = player
        End Sub

        Public Sub play()
            _player.Go(WMPPlayState.wmppsPlaying, 1)
        End Sub

        Public Sub pause()
            If _player.playState = WMPPlayState.wmppsPlaying Then _player.Go(WMPPlayState.wmppsPaused, 1)
        End Sub

        Public Sub [stop]()
            _player.Go(WMPPlayState.wmppsStopped, 1)
        End Sub

        ''' <summary>Plays at 5 times the speed until play() or pause().</summary>
        Public Sub fastForward()
            _player.Go(WMPPlayState.wmppsPlaying, 5)
        End Sub

        Public Property currentPosition() As Double
            Get
                Return _player.Position
            End Get
            Set(ByVal value As Double)
                _player.Position = value
            End Set
        End Property

        Public ReadOnly Property currentPositionString() As String
            Get
                If _player.currentMedia Is Nothing Then Return ""
                Return IWMPMedia.TimeString(_player.Position)
            End Get
        End Property

        Public ReadOnly Property currentItem() As IWMPMedia
            Get
                Return _player.currentMedia
            End Get
        End Property
    End Class

    Public Class IWMPSettings
        Private _volume As Integer = 50

        Public Property volume() As Integer
            Get
                Return _volume
            End Get
            Set(ByVal value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property
    End Class

End Namespace

Namespace AxWMPLib

    Public Class _WMPOCXEvents_MediaChangeEvent
        Public item As Object

        Public Sub New(ByVal item As Object)
            Me.item = item
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _controls As WMPLib.IWMPControls
        Private ReadOnly _settings As New WMPLib.IWMPSettings
        Private _media As WMPLib.IWMPMedia
        Private _state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        ' The position at _since, and how fast it runs from there while playing.
        Private _position As Double
        Private _since As DateTime
        Private _rate As Double = 1

        Public Event MediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaChangeEvent)

        Public Sub New()
            _controls = New WMPLib.IWMPControls(Me)
        End Sub

        Public Property OcxState() As System.Windows.Forms.AxHost.State

        Public Property URL() As String
            Get
                If _media Is Nothing Then Return ""
                Return _media.sourceURL
            End Get
            Set(ByVal value As String)
                _media = New WMPLib.IWMPMedia(value)
                _position = 0
                RaiseEvent MediaChange(Me, New _WMPOCXEvents_MediaChangeEvent(_media))
                Go(WMPLib.WMPPlayState.wmppsPlaying, 1)
            End Set
        End Property

        Public ReadOnly Property playState() As WMPLib.WMPPlayState
            Get
                Advance()
                Return _state
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols() As WMPLib.IWMPControls
            Get
                Return _controls
            End Get
        End Property

        Public ReadOnly Property settings() As WMPLib.IWMPSettings
            Get
                Return _settings
            End Get
        End Property

        Public ReadOnly Property currentMedia() As WMPLib.IWMPMedia
            Get
                Return _media
            End Get
        End Property

        Public Function newMedia(ByVal path As String) As WMPLib.IWMPMedia
            Return New WMPLib.IWMPMedia(path)
        End Function

        Friend Property Position() As Double
            Get
                Advance()
                Return _position
            End Get
            Set(ByVal value As Double)
                Advance()
                _position = Math.Max(0, value)
            End Set
        End Property

        ''' <summary>Moves to a state at a rate; stopping goes back to 0. Nothing happens with no media.</summary>
        Friend Sub Go(ByVal state As WMPLib.WMPPlayState, ByVal rate As Double)
            If _media Is Nothing Then Return
            Advance()
            _state = state
            _rate = rate
            If state = WMPLib.WMPPlayState.wmppsStopped Then _position = 0
        End Sub

        ''' <summary>Brings the position up to now; at the duration the track ends: Stopped, at 0.</summary>
        Private Sub Advance()
            Dim now As DateTime = DateTime.UtcNow
            If _state = WMPLib.WMPPlayState.wmppsPlaying Then
                _position += (now - _since).TotalSeconds * _rate
                If _media.duration > 0 AndAlso _position >= _media.duration Then
                    _state = WMPLib.WMPPlayState.wmppsStopped
                    _position = 0
                End If
            End If
            _since = now
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
