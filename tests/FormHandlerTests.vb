''' <summary>
''' Drives the program's forms through their default instances as a user would, and checks what each
''' load, click, drag or menu choice leaves in lists, labels, images and module state. Tests whose
''' forms list scales or chords fill the scale list first. The Transcriber test writes its data
''' files before it shows the form.
''' </summary>
Public Class FormHandlerTests
    ''' <summary>
    ''' Default instances persist between tests, so a form shown here can carry the state an earlier
    ''' test left in it.
    ''' </summary>
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    <Fact>
    Public Sub InvertorLoadFillsItsListsAndDrawsTheKey()
        F.Invertor.Show()
        Assert.Equal(20, F.Invertor.Keylist.Items.Count)
        Assert.True(F.Invertor.ScaleListBox.Items.Count > 0)
        Assert.Equal("C", F.Invertor.C1.Text)
        ' In key C, C1 is labelled C, while Db1, which is not in the key, stays blank.
        Assert.Equal("", F.Invertor.Db1.Text)
    End Sub

    <Fact>
    Public Sub InvertorFretClickMarksTheFret()
        F.Invertor.Show()
        Assert.Equal("B", F.Invertor.B5.Text)
        Raise(F.Invertor.B5, "Click")
        Assert.NotNull(F.Invertor.B5.Image)
    End Sub

    <Fact>
    Public Sub BassInvertorLoadLetsAFretBeMarked()
        F.BassInvertor.Show()
        Assert.Equal("E", F.BassInvertor.E1.Text)
        Assert.Null(F.BassInvertor.E1.Image)
        Raise(F.BassInvertor.E1, "Click")
        Assert.NotNull(F.BassInvertor.E1.Image)
    End Sub

    <Fact>
    Public Sub BassInvertorFretboardDragCapturesTheFrame()
        F.BassInvertor.Show()
        ' Setting the button's text turns capture on, so the drag below stores a new worksheet
        ' frame.
        F.BassInvertor.captureButton.Text = "Capture On"
        Dim before = Module1.worksheetnu
        Dim fb = F.BassInvertor.Fretboard
        Raise(fb, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(fb, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 110, 60, 0))
        Raise(fb, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 110, 60, 0))
        Assert.Equal(before + 1, Module1.worksheetnu)
        ' A drag from (10, 10) to (110, 60), which is 100 by 50 pixels, records a frame of 96 by
        ' 46.
        Assert.Equal(96, Module1.WSdim(Module1.worksheetnu, 0))
        Assert.Equal(46, Module1.WSdim(Module1.worksheetnu, 1))
    End Sub

    <Fact>
    Public Sub AddChordBassItemSwitchesTheInstrument()
        F.AddChord.Gatnormal.PerformClick()
        F.AddChord.Bass5String.PerformClick()
        Assert.True(F.AddChord.Bass5String.Checked)
        Assert.False(F.AddChord.Gatnormal.Checked)
    End Sub

    <Fact>
    Public Sub TranscriberOpensWithItsRecentFilesAndMarkers()
        ' Write stores each value as a quoted field: the song's name, then its audio path. The
        ' path need not exist for the markers to load.
        FileOpen(1, Module1.Fappdata & "\data\RecentTranscription.swc", OpenMode.Output)
        Write(1, "Test Song") : Write(1, "/nowhere/Test Song.mp3")
        FileClose(1)
        ' The marker file takes the song's name and holds one marker: its name followed by two
        ' numbers.
        FileOpen(1, Module1.Fappdata & "\data\Transcriptionmarkers\Test Song.swc", OpenMode.Output)
        Write(1, "Solo") : Write(1, "12.5") : Write(1, "20")
        FileClose(1)
        F.Transcriber.Show()
        Dim items = F.Transcriber.RecentFilesToolStripMenuItem.DropDownItems
        Assert.Equal("Test Song", items(0).Text)
        items(0).PerformClick()
        Assert.True(F.Transcriber.ListBox1.Visible)
        Assert.Equal(1, F.Transcriber.ListBox1.Items.Count)
        Assert.StartsWith("Solo", F.Transcriber.ListBox1.Items(0).ToString())
        F.Transcriber.Close()
    End Sub

    <Fact>
    Public Sub ChordChooserListsTheChordNames()
        SightReader_Module.populate_scalelist()
        F.chordchooser.Show()
        Assert.Equal({"Major", "Minor"}, F.chordchooser.chordtype.Items.Cast(Of String)().Take(2))
        ' The last entry equals chords(Count, 0), so the list ends at the chord-table row whose
        ' index is its item count.
        Assert.Equal(chords(F.chordchooser.chordtype.Items.Count, 0), F.chordchooser.chordtype.Items.Cast(Of String)().Last())
        F.chordchooser.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub NeckWindowListsKeysScalesAndChordsOnLoad()
        SightReader_Module.populate_scalelist()
        F.neckwindow.Show()
        Assert.Equal(20, F.neckwindow.Keylist.Items.Count)
        Assert.Equal("Major", F.neckwindow.scalelist.Items(0))
        Assert.Equal("Minor", F.neckwindow.Chordslistbox.Items(1))
        F.neckwindow.Close()
    End Sub

    <Fact>
    Public Sub NeckWindowTakesAChordThatNoScaleHolds()
        SightReader_Module.populate_scalelist()
        F.neckwindow.Show()
        F.neckwindow.Keylist.Text = "C"
        F.neckwindow.Chordslistbox.Text = "7#9"
        F.neckwindow.ScalestoChordButton.PerformClick()
        ' No scale holds C 7#9, so the scale combo stays empty.
        Assert.Equal(0, F.neckwindow.ScalestoChordsCombo.Items.Count)
        F.neckwindow.Close()
    End Sub

    <Fact>
    Public Sub QuickChordsListsTheScalesThatHoldTheChord()
        SightReader_Module.populate_scalelist()
        Using q As New QuickChords()
            q.Show()
            q.Keylist.Text = "C"
            q.Chordslistbox.Text = "Minor"
            q.ScalestoChordButton.PerformClick()
        End Using
        ' The results land in the default ScaletoChord form, which outlives the disposed
        ' QuickChords.
        Dim found = F.ScaletoChord.ListBox1.Items.Cast(Of String)()
        Assert.Equal("CMinor", F.ScaletoChord.Label2.Text)
        ' C Dorian holds C, Eb and G, while C Major lacks the Eb.
        Assert.Contains("Dorian", found)
        Assert.DoesNotContain("Major", found)
        F.ScaletoChord.Close()
    End Sub
End Class
