Public Class StubsJobsTests
    <Fact>
    Public Sub RecordUDeviceLeavesAWavAndAnMp3OfTheTimeItRan()
        Dim folder = Module1.Fappdata & "\data\Wave folders\"
        Dim rec As New RecordUDevice
        Dim host As New Form
        host.Controls.Add(rec)
        host.Show() ' RecorderBttn loads and its Load handler starts recording; its second Load stops it
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Pump(1500)
        Raise(rec.RecorderBttn, "Load")
        ' The player learns the take's duration once it has opened it, back in the message loop.
        Pump(2000, Function() rec.WMplayer.currentMedia.duration <> 0)
        Using wav As New NAudio.Wave.WaveFileReader(folder & "GFWRecordedFile.wav")
            Assert.InRange(wav.TotalTime.TotalSeconds, 1.45, watch.Elapsed.TotalSeconds)
            Assert.InRange(rec.WMplayer.currentMedia.duration, wav.TotalTime.TotalSeconds - 0.1, wav.TotalTime.TotalSeconds + 0.3)
        End Using
        Assert.True(File.Exists(folder & "GFWRecordedFile.mp3"))
        host.Close()
    End Sub

    <Fact>
    Public Sub RecordUDeviceSaysSoWhenItsTakeCannotBeEncoded()
        Dim rec As New RecordUDevice
        Dim host As New Form
        host.Controls.Add(rec)
        host.Show() ' the first Load starts a recording
        Pump(300)
        Assert.True(EncoderFailureTold(Sub() Raise(rec.RecorderBttn, "Load")))
        Assert.Null(rec.WMplayer.currentMedia)
        host.Close()
    End Sub

    <Fact>
    Public Sub RecordUDeviceRecordsAgainAfterAStop()
        Dim rec As New RecordUDevice
        Dim host As New Form
        host.Controls.Add(rec)
        host.Show() ' the first Load starts a recording
        Pump(300)
        Raise(rec.RecorderBttn, "Load") ' stops it
        Raise(rec.RecorderBttn, "Load") ' a new press records again
        Assert.True(rec.RecPicture.Visible)
        Raise(rec.RecorderBttn, "Load")
        host.Close()
    End Sub
End Class
