''' <summary>
''' Tests that drive the program's forms by clicking their buttons and letting the message loop run,
''' and that check each form's answer to a wrong or edge-case input: a metronome take that fails to
''' encode, a bookmark lying past the finish, speed steps at their limits, a recent-file list, an
''' empty chord-group choice, and repeated fretboard launches. Tests that send MIDI open device 0
''' before creating their form. Some tests fill a form's private fields through Field. The
''' Transcriber recent-files test reads back a file that the first form wrote, using a second form.
''' </summary>
Public Class SmallFaultsTests
    <Fact>
    Public Sub MetronomeClicksAtTheTempoAndItsTakeLoadsIntoThePlayer()
        Dim folder = Module1.Fappdata & "\data\Wave folders\"
        ' MIDI output is opened before the form exists, so the metronome's clicks have a device to
        ' go to.
        Midi.MidiOpen(0)
        Using m As New Metronome()
            m.Show()
            m.tempo_trackbar.Value = 240
            m.Button10.PerformClick()
            ' Play runs for about 2100 ms. At 240 bpm a beat comes every 250 ms, starting one beat
            ' after Play, so beats fall at 250, 500, … 2000 ms, which is eight of them. Seven is
            ' also accepted, to allow for timer slack. Only lines starting with "midi 99 " are
            ' counted as clicks.
            Dim clicks = MidiSent(Sub()
                                    m.Play_button.PerformClick()
                                    Pump(2100)
                                    m.Stop_button.PerformClick()
                                End Sub).Count(Function(l) l.StartsWith("midi 99 "))
            Assert.InRange(clicks, 7, 8) ' a beat each 250 ms, the first one beat after Play
            ' The recorded take covers only the Play-to-Stop span, so its length must be close to
            ' the 2.1 s pumped.
            Using wav As New NAudio.Wave.WaveFileReader(folder & "GFWRecordedFile.wav")
                Assert.InRange(wav.TotalTime.TotalSeconds, 2.0, 2.6)
            End Using
            Assert.True(File.Exists(folder & "GFWRecordedFile.mp3"))
            ' The player button is enabled only once the take has loaded, and that can take up to
            ' 5 s of message pumping.
            Pump(5000, Function() m.PlayBttn.Enabled)
            Assert.True(m.PlayBttn.Enabled)
            ' The position bar has 16 steps for each whole second of the take; for example, a 2.2
            ' s take gives CInt 2, so a Maximum of 32.
            Assert.Equal(CInt(m.WMPlayer.currentMedia.duration) * 16, m.starterbar.Maximum)
            m.PlayBttn.PerformClick()
            Pump(500)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, m.WMPlayer.playState)
            ' After 500 ms of pumping, the position must have moved past 0.3 s but not beyond 1 s,
            ' which leaves room for start-up delay.
            Assert.InRange(m.WMPlayer.Ctlcontrols.currentPosition, 0.3, 1.0)
            m.StopBttn.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub MetronomeSaysSoWhenItsTakeCannotBeEncoded()
        Midi.MidiOpen(0)
        Using m As New Metronome()
            m.Show()
            m.Button10.PerformClick()
            m.Play_button.PerformClick()
            Pump(300)
            ' If the encode fails, Stop must report it, load no media into the player and keep
            ' Label2 hidden.
            Assert.True(EncoderFailureTold(Sub() m.Stop_button.PerformClick()))
            Assert.Null(m.WMPlayer.currentMedia)
            Assert.False(m.Label2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TranscriberRecentFilesHoldOnlyTheOpenedSongs()
        ' The stored recent list is removed first, so afterwards only the two songs opened here
        ' can appear in it.
        File.Delete(Module1.Fappdata & "\data\RecentTranscription.swc")
        Using t As New Transcriber()
            t.Show()
            For Each song In {"First Song", "Second Song"}
                Dim file = Path.Combine(Path.GetTempPath(), song & ".mp3")
                ' The files are left empty; only their names reach the recent list.
                IO.File.WriteAllBytes(file, {})
                Using Answer(t.OpenFileDialog1, file)
                    t.OpenToolStripMenuItem.PerformClick()
                End Using
            Next
            t.smallsplash.Close()
        End Using
        ' A fresh form has to rebuild the list from disk. It must show the newest song first, by
        ' name only, without folder or extension.
        Using again As New Transcriber()
            again.Show()
            Assert.Equal({"Second Song", "First Song"}, again.RecentFilesToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub TranscriberBookmarkPastTheFinishKeepsItsStart()
        Using t As New Transcriber()
            t.Show()
            ' The bookmark below maps to a start of 20 × 4 = 80 and a finish of 30 × 4 = 120. Its
            ' start is therefore past the current finish of 40, and selecting it must still give
            ' start 80.
            t.FinishBar.Value = 40
            ' Field returns the form's own array, so the name, start and finish strings written
            ' below are what the form reads when the selection changes.
            Dim marks As String(,) = Field(t, "transcriptionmarker")
            marks(0, 0) = "Solo" : marks(0, 1) = "20" : marks(0, 2) = "30"
            t.ListBox1.Items.Add("Solo")
            t.ListBox1.SelectedIndex = 0
            Assert.Equal({80, 120}, {t.Startbar.Value, t.FinishBar.Value})
        End Using
    End Sub

    <Fact>
    Public Sub TranscriberSpeedStepsStopAtTheEnds()
        Using t As New Transcriber()
            t.Show()
            ' After Button9, one more plus step must leave the rate at 2.5. After Button2, one
            ' more minus step must leave it at 0.5.
            t.Button9.PerformClick()
            t.plusbuttn.PerformClick()
            Assert.Equal(2.5, t.Player.settings.rate)
            t.Button2.PerformClick()
            t.minusbttn.PerformClick()
            Assert.Equal(0.5, t.Player.settings.rate)
        End Using
    End Sub

    <Fact>
    Public Sub TranscriberOpenDialogListsFlacFiles()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "flacs")).FullName
        For Each song In {"Song.MP3", "Song.FLAC"}
            File.WriteAllBytes(Path.Combine(folder, song), {})
        Next
        ' Reads a non-public field of the dialog by name, so the tick handler can reach its file
        ' list and its cancel button.
        Dim inner = Function(t As Transcriber, n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(t.OpenFileDialog1)
        Dim listed As New List(Of String)
        ' The timer fires every 300 ms while the modal dialog runs its own loop. The test needs
        ' this because the menu click does not return until the dialog closes.
        Using t As New Transcriber(), tick As New Timer With {.Interval = 300, .Enabled = True}
            t.Show()
            t.OpenFileDialog1.InitialDirectory = folder
            AddHandler tick.Tick, Sub()
                                      Dim view As ListView = inner(t, "mwfFileView")
                                      ' The dialog fills its view only after it has opened, so
                                      ' early ticks do nothing.
                                      If view.Items.Count = 0 Then Return
                                      listed.AddRange(view.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                      ' Cancelling closes the dialog, which lets the click below
                                      ' return and the test finish.
                                      CType(inner(t, "cancelButton"), Button).PerformClick()
                                  End Sub
            t.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("Song.FLAC", listed)
    End Sub

    <Fact>
    Public Sub ChordLibraryLoadWithNoGroupChosenSaysSo()
        Using c As New ChordLib1()
            c.Show()
            c.ListBox1.SelectedIndex = -1
            ' Answered must see a message dismissed with OK, and ListBox2 must stay empty.
            Assert.True(Answered("OK", Sub() c.LoadBttn.PerformClick()))
            Assert.Equal(0, c.ListBox2.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FretboardLearnerAsksAnotherFretAtEachLaunch()
        Dim frets As New List(Of Integer)
        For launch = 1 To 2
            ' Both launches start from the same generator state, and the 50 ms pause separates
            ' them in time. The four frets asked at each launch must still differ between the two
            ' launches.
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
        ' Compares the first launch's four frets with the second launch's four, in order.
        Assert.NotEqual(frets.Take(4), frets.Skip(4))
    End Sub
End Class
