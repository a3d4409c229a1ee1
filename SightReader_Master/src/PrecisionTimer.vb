''' <summary>
''' Raises Tick from a high-priority background thread that busy-polls the inherited stopwatch,
''' restarting it each time the interval passes.
''' </summary>
Public Class PrecisionTimer
    Inherits Stopwatch

    Private thrd As Threading.Thread
    Public Event Tick()

    Public Sub New(ByVal interval As TimeSpan)
        thrd = New Threading.Thread(AddressOf Poll)
        thrd.Priority = Threading.ThreadPriority.Highest
        thrd.IsBackground = True
        thrd.Start(interval)
    End Sub

    Private Sub Poll(ByVal [interval] As Object)
        ' Thread.Start passes the interval as Object, so it is unboxed here.
        Dim duration As TimeSpan = CType([interval], TimeSpan)
        Start()
        Do While True
            If Me.ElapsedMilliseconds > duration.TotalMilliseconds Then
                ' Handlers run on this polling thread, not the caller's.
                RaiseEvent Tick()
                Me.Reset()
                Start()
            End If
        Loop
    End Sub
End Class
