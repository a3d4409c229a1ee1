''' <summary>
''' Exercises AbilityTrainer recording and playback, the worksheet path from an Invertor capture to
''' the WorkSheet page, picture loading and settings export through answered file dialogs, and the
''' main page's panic and tuning controls. Timers from Reflect answer dialogs and message boxes
''' while the click that opens them runs. MIDI output is gathered from what the driver prints.
''' </summary>
Public Class JobsTests
    ''' <summary>
    ''' These are the default form instances. The AbilityTrainer and Mainpage tests create fresh
    ''' objects instead.
    ''' </summary>
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    <Fact>
    Public Sub AbilityTrainerPlaysBackItsRecording()
        Using f As New AbilityTrainer()
            f.Show()
            ' The first click on the panel starts a take, and the second, two seconds later, stops
            ' it.
            Raise(f.Panel1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Pump(2000)
            Raise(f.Panel1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            ' The wait ends once RecBttn is enabled again, or after ten seconds.
            Pump(10000, Function() f.RecBttn.Enabled)
            Raise(f, "KeyDown", New KeyEventArgs(Keys.P))
            ' P starts playback; waiting until the position passes one second shows the file is
            ' really playing.
            Pump(10000, Function() f.Player.Ctlcontrols.currentPosition >= 1)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, f.Player.playState)
            Assert.InRange(f.Player.currentMedia.duration, 2.4, 3.2) ' two seconds and the half second the stop waits
        End Using
    End Sub

    <Fact>
    Public Sub AbilityTrainerSaysSoWhenItsTakeCannotBeEncoded()
        Using f As New AbilityTrainer()
            f.Show()
            Assert.True(EncoderFailureTold(Sub()
                                               Raise(f.Panel1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                               Pump(300)
                                               Raise(f.Panel1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                               Pump(1500)
                                           End Sub))
            ' No MP3 is written, so nothing is loaded into the player.
            Assert.Null(f.Player.currentMedia)
        End Using
    End Sub

    <Fact>
    Public Sub AbilityTrainerPlayKeyBeforeAnyRecordingDoesNothing()
        Using f As New AbilityTrainer()
            f.Show()
            Raise(f, "KeyDown", New KeyEventArgs(Keys.P))
            Assert.NotEqual(WMPLib.WMPPlayState.wmppsPlaying, f.Player.playState)
        End Using
    End Sub

    <Fact>
    Public Sub WorksheetListsAnInvertorCaptureAndPutsItOnThePage()
        F.Invertor.Show()
        ' The camera button stores a capture as WS(worksheetnu), which the test reads back as n.
        F.Invertor.Camerabttn.PerformClick()
        Dim n = Module1.worksheetnu
        F.WorkSheet.Show()
        ' WorkSheet names each thumbnail after its capture number and gives it the same bitmap as
        ' its background.
        Dim thumbnail As PictureBox = F.WorkSheet.Panel1.Controls("thumbnail " & n)
        Assert.Same(Module1.WS(n), thumbnail.BackgroundImage)
        Raise(thumbnail, "Click")
        ' Clicking the thumbnail adds a new picture box to the page, sized like the Invertor
        ' fretboard it came from.
        Dim shape = F.WorkSheet.PictureBox1.Controls.OfType(Of PictureBox)().Last()
        Assert.Same(Module1.WS(n), shape.Image)
        Assert.Equal(F.Invertor.Fretboard.Size, shape.Size)
    End Sub

    <Fact>
    Public Sub ResourcesLoadsThePictureChosen()
        ' Its own folder, since Mono's dialog deadlocks while it makes thumbnails of the folder it shows.
        Dim picture = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName, "picture.jpg")
        Using b As New Bitmap(37, 21)
            b.Save(picture, Imaging.ImageFormat.Jpeg)
        End Using
        F.Resourcesform.Show()
        ' Answer types the path into the dialog that the menu item opens; leaving the Using block
        ' disposes its timer.
        Using Answer(F.Resourcesform.OpenFileDialog1, picture)
            F.Resourcesform.CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(New Size(37, 21), F.Resourcesform.PictureBox1.Image.Size)
        File.Delete(picture)
    End Sub

    <Fact>
    Public Sub ExportSettingsLeavesTheSettingsInTheChosenFolder()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim data = Path.Combine(Module1.Fappdata, "data")
        F.Exporter.Show()
        Using Answer(F.Exporter.SaveFileDialog1, folder)
            F.Exporter.Settargetbtn.PerformClick()
        End Using
        Assert.True(F.Exporter.Label1.Visible)
        ' The chosen path becomes a folder: settings.swc is copied there unchanged along with the
        ' ChordGroups folder, while Helpfiles stays behind.
        Assert.Equal(File.ReadAllText(Path.Combine(data, "settings.swc")), File.ReadAllText(Path.Combine(folder, "settings.swc")))
        Assert.True(File.Exists(Path.Combine(folder, "ChordGroups", "Drop 2 Sevenths.swc")))
        Assert.False(Directory.Exists(Path.Combine(folder, "Helpfiles")))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub MainPagePanicButtonTurnsOffEveryNote()
        Using m As New Mainpage()
            Dim sent = MidiSent(Sub() Raise(m.Button19, "Click"))
            ' Expects 5 * 127 note-on messages with velocity 00, each of which silences a note.
            ' One of them is note 7F with status 94.
            Assert.Equal(5 * 127, sent.Count(Function(l) l.StartsWith("midi 9") AndAlso l.EndsWith(" 00")))
            Assert.Contains("midi 94 7F 00", sent)
        End Using
    End Sub

    <Fact>
    Public Sub MainPageTuningChoiceTunesDownAHalfStepAndBack()
        Using m As New Mainpage()
            m.RadioButton2.Checked = True
            ' RadioButton2 sets gatpitch to 1, the half step down, and RadioButton1 sets it back
            ' to 0.
            Assert.Equal(1, SightReader_Module.gatpitch)
            m.RadioButton1.Checked = True
            Assert.Equal(0, SightReader_Module.gatpitch)
        End Using
    End Sub
End Class
