' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), which has no COM here.
Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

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

    Public Class _WMPOCXEvents_PositionChangeEvent
        Public oldPosition As Double
        Public newPosition As Double
        Public Sub New(ByVal oldPosition As Double, ByVal newPosition As Double)
            Me.oldPosition = oldPosition
            Me.newPosition = newPosition
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event PositionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PositionChangeEvent)

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property URL As String
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property Ctlcontrols As PlayerControls
        Public ReadOnly Property playState As WMPLib.WMPPlayState
        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia

        Public Sub New()
            Ctlcontrols = New PlayerControls(Me)
        End Sub

        Public Function newMedia(ByVal path As String) As WMPLib.IWMPMedia
            Return Nothing
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property rate As Double = 1
        Public Property volume As Integer = 50
        Public Property autoStart As Boolean = True
    End Class

    Public Class PlayerControls
        Private ReadOnly owner As AxWindowsMediaPlayer
        Public Property currentPosition As Double
        Friend Sub New(ByVal owner As AxWindowsMediaPlayer)
            Me.owner = owner
        End Sub
        Public Sub play()
        End Sub
        Public Sub pause()
        End Sub
        Public Sub [stop]()
        End Sub
    End Class
End Namespace
