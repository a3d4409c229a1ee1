' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), which has no COM here:
' a plain control that opens a file, reads its duration (WAV or MP3) and, with no sound device,
' moves its position at the set rate while playing. As the control does, media set by URL opens
' only once the caller is back in the message loop: until then its duration is 0 and a play
' waits for the opening.
Imports System.IO
Imports NAudio.Wave

Namespace WMPLib
    ''' <summary>
    ''' Only these six states exist in this stub; the real WMPPlayState also has scanning,
    ''' buffering, waiting, media-ended (8) and reconnecting states, so this stub never reports any
    ''' of those.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsTransitioning = 9
        wmppsReady = 10
    End Enum

    ''' <summary>
    ''' The real IWMPMedia also offers a name, a source URL and item attributes; this stub has only
    ''' duration.
    ''' </summary>
    Public Interface IWMPMedia
        ReadOnly Property duration As Double
    End Interface
End Namespace

Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    ''' <summary>
    ''' Carries no data in this stub, unlike the real event class, which holds oldPosition and
    ''' newPosition.
    ''' </summary>
    Public Class _WMPOCXEvents_PositionChangeEvent
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event PositionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PositionChangeEvent)

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property Ctlcontrols As PlayerControls
        Public Property currentMedia As WMPLib.IWMPMedia
        Private state As WMPLib.WMPPlayState
        Private mediaUrl As String
        Friend position As Double
        Private lastTick As Double
        Private ReadOnly watch As System.Diagnostics.Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        Private WithEvents clock As New System.Windows.Forms.Timer With {.Interval = 50}
        Private WithEvents opener As New System.Windows.Forms.Timer With {.Interval = 100}
        Friend playOnOpen As Boolean

        Public Sub New()
            Ctlcontrols = New PlayerControls(Me)
            BackColor = Color.Black
        End Sub

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return state
            End Get
        End Property

        ' Setting the URL closes the current media and opens the new one (none for an empty URL).
        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(ByVal value As String)
                clock.Stop()
                opener.Stop()
                mediaUrl = value
                position = 0
                If String.IsNullOrEmpty(value) Then
                    currentMedia = Nothing
                    state = WMPLib.WMPPlayState.wmppsUndefined
                Else
                    currentMedia = New Media(value)
                    playOnOpen = settings.autoStart
                    SetState(WMPLib.WMPPlayState.wmppsTransitioning)
                    opener.Start()
                End If
            End Set
        End Property

        ' A media made by newMedia reads its duration at once.
        Public Function newMedia(ByVal path As String) As WMPLib.IWMPMedia
            Dim m As New Media(path)
            m.Open()
            Return m
        End Function

        ' The URL's media opens (unless another, opened media has taken its place) and then plays
        ' if autoStart or a play asked for it.
        Private Sub opener_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles opener.Tick
            opener.Stop()
            Dim m As Media = TryCast(currentMedia, Media)
            If m Is Nothing OrElse m.opened Then Return
            m.Open()
            SetState(If(playOnOpen, WMPLib.WMPPlayState.wmppsPlaying, WMPLib.WMPPlayState.wmppsReady))
        End Sub

        Friend Sub SetState(ByVal newState As WMPLib.WMPPlayState)
            If newState = WMPLib.WMPPlayState.wmppsPlaying Then
                lastTick = watch.Elapsed.TotalSeconds
                clock.Start()
            Else
                clock.Stop()
            End If
            If state <> newState Then
                state = newState
                RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(newState))
            End If
        End Sub

        Friend Sub Seek(ByVal newPosition As Double)
            position = newPosition
            RaiseEvent PositionChange(Me, New _WMPOCXEvents_PositionChangeEvent)
        End Sub

        Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
            Dim now As Double = watch.Elapsed.TotalSeconds
            position += (now - lastTick) * settings.rate
            lastTick = now
            ' Here the player goes straight to Stopped at the end of the media, whereas the real
            ' player first reports MediaEnded (8) and then Stopped.
            If position >= currentMedia.duration Then
                position = 0
                SetState(WMPLib.WMPPlayState.wmppsStopped)
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then clock.Dispose() : opener.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property rate As Double = 1
        ''' <summary>
        ''' Volume is only stored in this stub and changes nothing, unlike the real settings, where
        ''' it sets the player's loudness.
        ''' </summary>
        Public Property volume As Integer = 50
        Public Property autoStart As Boolean = True
    End Class

    Public Class PlayerControls
        Private ReadOnly owner As AxWindowsMediaPlayer
        Friend Sub New(ByVal owner As AxWindowsMediaPlayer)
            Me.owner = owner
        End Sub
        Public Property currentPosition As Double
            Get
                Return owner.position
            End Get
            Set(ByVal value As Double)
                owner.Seek(value)
            End Set
        End Property
        Public Sub play()
            Dim m As Media = TryCast(owner.currentMedia, Media)
            If m Is Nothing Then Return
            If m.opened Then owner.SetState(WMPLib.WMPPlayState.wmppsPlaying) Else owner.playOnOpen = True
        End Sub
        Public Sub pause()
            If owner.playState = WMPLib.WMPPlayState.wmppsPlaying Then owner.SetState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub
        Public Sub [stop]()
            If owner.currentMedia Is Nothing Then Return
            owner.playOnOpen = False
            owner.position = 0
            owner.SetState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub
    End Class

    ' A media file; its duration is 0 until it has opened, and where the file cannot be read, as the
    ' player reports then.
    Friend Class Media
        Implements WMPLib.IWMPMedia
        Private ReadOnly path As String
        Private seconds As Double
        Friend opened As Boolean

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Friend Sub Open()
            opened = True
            Try
                If path.EndsWith(".wav", StringComparison.OrdinalIgnoreCase) Then
                    Using reader As New WaveFileReader(path)
                        seconds = reader.TotalTime.TotalSeconds
                    End Using
                Else
                    Using stream As FileStream = File.OpenRead(path)
                        Dim frame As Mp3Frame = Mp3Frame.LoadFromStream(stream, False)
                        While frame IsNot Nothing
                            seconds += frame.SampleCount / frame.SampleRate
                            frame = Mp3Frame.LoadFromStream(stream, False)
                        End While
                    End Using
                End If
            Catch ex As IOException
            Catch ex As FormatException
            End Try
        End Sub

        Public ReadOnly Property duration As Double Implements WMPLib.IWMPMedia.duration
            Get
                Return seconds
            End Get
        End Property
    End Class
End Namespace
