Imports System.Runtime.InteropServices

Public Class SmallFaultsTests
    <DllImport("libc")> Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    ' Runs job with standard error going to a file, where the MIDI stand-in writes what is played,
    ' and returns those lines.
    Private Shared Function MidiOf(ByVal job As Action) As String()
        Dim log = Path.GetTempFileName()
        Dim saved = dup(2)
        Using fs As New FileStream(log, FileMode.Create)
            dup2(fs.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                job()
            Finally
                dup2(saved, 2)
            End Try
        End Using
        Return File.ReadAllLines(log).Where(Function(l) l.StartsWith("midi ")).ToArray()
    End Function

    Private Shared Sub Pump(ByVal ms As Integer, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < ms AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub MetronomeClicksAtTheTempoAndItsTakeLoadsIntoThePlayer()
        Dim folder = Module1.Fappdata & "\data\Wave folders\"
        Midi.MidiOpen(0)
        Using m As New Metronome()
            m.Show()
            m.tempo_trackbar.Value = 240
            m.Button10.PerformClick()
            Dim clicks = MidiOf(Sub()
                                    m.Play_button.PerformClick()
                                    Pump(2100)
                                    m.Stop_button.PerformClick()
                                End Sub).Count(Function(l) l.StartsWith("midi 99 "))
            Assert.InRange(clicks, 7, 8) ' a beat each 250 ms, the first one beat after Play
            Using wav As New NAudio.Wave.WaveFileReader(folder & "GFWRecordedFile.wav")
                Assert.InRange(wav.TotalTime.TotalSeconds, 2.0, 2.6)
            End Using
            Assert.True(File.Exists(folder & "GFWRecordedFile.mp3"))
            Pump(5000, Function() m.PlayBttn.Enabled)
            Assert.True(m.PlayBttn.Enabled)
            Assert.Equal(CInt(m.WMPlayer.currentMedia.duration) * 16, m.starterbar.Maximum)
            m.PlayBttn.PerformClick()
            Pump(500)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, m.WMPlayer.playState)
            Assert.InRange(m.WMPlayer.Ctlcontrols.currentPosition, 0.3, 1.0)
            m.StopBttn.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub TranscriberRecentFilesHoldOnlyTheOpenedSongs()
        File.Delete(Module1.Fappdata & "\data\RecentTranscription.swc")
        Using t As New Transcriber()
            t.Show()
            ' The file dialog is a plain form under Mono; its Open button takes the name set before.
            Dim answer As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot t AndAlso f.AcceptButton IsNot Nothing)
                                        If dialog IsNot Nothing Then dialog.AcceptButton.PerformClick()
                                    End Sub
            For Each song In {"First Song", "Second Song"}
                t.OpenFileDialog1.FileName = Path.Combine(Path.GetTempPath(), song & ".mp3")
                File.WriteAllBytes(t.OpenFileDialog1.FileName, {})
                t.OpenToolStripMenuItem.PerformClick()
            Next
            answer.Dispose()
            t.smallsplash.Close()
        End Using
        Using again As New Transcriber()
            again.Show()
            Assert.Equal({"Second Song", "First Song"}, again.RecentFilesToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ChordLibraryLoadWithNoGroupChosenSaysSo()
        Dim shown As New List(Of String)
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Using c As New ChordLib1()
            c.Show()
            Dim answer As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot c AndAlso Not before.Contains(o)).ToList()
                                            shown.Add(f.GetType().Name)
                                            f.Close()
                                        Next
                                    End Sub
            c.ListBox1.SelectedIndex = -1
            c.LoadBttn.PerformClick()
            answer.Dispose()
            Assert.Equal(0, c.ListBox2.Items.Count)
        End Using
        Assert.Equal({"MessageBoxForm"}, shown)
    End Sub

    <Fact>
    Public Sub FretboardLearnerAsksAnotherFretAtEachLaunch()
        Dim frets As New List(Of Integer)
        For launch = 1 To 2
            Rnd(-1) : Randomize(1) ' the state every launch of the program starts from
            Using f As New FretboardLearner()
                f.Show()
                frets.Add(Field(f, "marked"))
                For i = 1 To 3
                    f.Nextbttn.PerformClick()
                    frets.Add(Field(f, "marked"))
                Next
            End Using
            Threading.Thread.Sleep(50)
        Next
        Assert.NotEqual(frets.Take(4), frets.Skip(4))
    End Sub
End Class
