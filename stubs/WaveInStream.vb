' Stand-in for NAudio's old WaveInStream (sound-card recording); there is no sound card here:
' between StartRecording and StopRecording it hands silent buffers of the given format to
' DataAvailable, as many bytes as the time that ran, on the UI thread (a Forms timer).
Namespace NAudio.Wave
    Public Class WaveInStream
        Implements IDisposable
        Public Event DataAvailable As EventHandler(Of WaveInEventArgs)
        Private ReadOnly format As WaveFormat
        Private ReadOnly watch As New System.Diagnostics.Stopwatch
        Private handed As Long
        Private WithEvents clock As New System.Windows.Forms.Timer With {.Interval = 100}

        Public Sub New(ByVal deviceNumber As Integer, ByVal waveFormat As WaveFormat, ByVal callbackWindow As System.Windows.Forms.Control)
            format = waveFormat
        End Sub

        Public Sub StartRecording()
            handed = 0
            watch.Restart()
            clock.Start()
        End Sub

        Public Sub StopRecording()
            clock.Stop()
            watch.Stop()
            HandOn()
        End Sub

        Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
            HandOn()
        End Sub

        Private Sub HandOn()
            Dim due As Long = CLng(watch.Elapsed.TotalSeconds * format.AverageBytesPerSecond)
            due -= due Mod format.BlockAlign
            If due <= handed Then Return
            Dim buffer(CInt(due - handed) - 1) As Byte
            If format.BitsPerSample = 8 Then
                For i As Integer = 0 To buffer.Length - 1
                    buffer(i) = 128
                Next
            End If
            handed = due
            RaiseEvent DataAvailable(Me, New WaveInEventArgs(buffer, buffer.Length))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            clock.Dispose()
        End Sub
    End Class
End Namespace
