' Stand-in for NAudio's old WaveInStream (sound-card recording); there is no sound card here.
Namespace NAudio.Wave
    Public Class WaveInStream
        Implements IDisposable
        Public Event DataAvailable As EventHandler(Of WaveInEventArgs)
        Public Sub New(ByVal deviceNumber As Integer, ByVal waveFormat As WaveFormat, ByVal callbackWindow As System.Windows.Forms.Control)
        End Sub
        Public Sub StartRecording()
        End Sub
        Public Sub StopRecording()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
