''' <summary>
''' Plays chords, a scale, a two-chord progression and a chord with its scale from QuickChords, then
''' checks the notes it queued or the MIDI it sent. Played and Names reduce the queued MIDI numbers
''' to sorted note names, so octave and voicing do not matter. The last two tests use the default
''' form instance.
''' </summary>
Public Class QuickChordsTests
    ''' <summary>
    ''' Default form instances persist between tests.
    ''' </summary>
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    ' The notes QuickChords queued for its last Play: chplaynotes and scplaynotes up to the count,
    ' which playchord and scaleplay leave at the index of the last note.
    Private Function Played(ByVal f As QuickChords, ByVal notes As String, ByVal count As String) As Integer()
        ' A count of 2 takes three notes, indices 0 to 2.
        Return CType(Field(f, notes), Integer()).Take(CInt(Field(f, count)) + 1).ToArray()
    End Function

    Private Function Names(ByVal notes As Integer()) As String
        ' Each number becomes its pitch class, so 67 Mod 12 = 7 gives G. Duplicates are dropped
        ' and the names sorted alphabetically, so a G minor chord reads Bb D G.
        Return String.Join(" ", notes.Select(Function(n) Split("C C# D Eb E F F# G Ab A Bb B")(n Mod 12)).Distinct().OrderBy(Function(s) s))
    End Function

    <Fact>
    Public Sub ChordsSoundInTheirKeyOnTheClickedDiagram()
        Midi.MidiOpen(0)
        SightReader_Module.populate_scalelist()
        Using f As New QuickChords()
            f.Show()
            f.Chordslistbox.Text = "Major"
            ' With the key left at its start, the Major diagram sounds C E G.
            Raise(f.PictureBox1, "Click")
            f.Play_button.PerformClick()
            Assert.Equal("C E G", Names(Played(f, "chplaynotes", "chplaycount")))
            f.Keylist.Text = "G"
            f.Chordslistbox.Text = "Minor"
            Raise(f.PictureBox1, "Click")
            f.Play_button.PerformClick()
            Assert.Equal("Bb D G", Names(Played(f, "chplaynotes", "chplaycount")))
            ' Only the key changes here, so the Minor chord is now built on C.
            f.Keylist.Text = "C"
            Raise(f.PictureBox1, "Click")
            f.Play_button.PerformClick()
            Assert.Equal("C Eb G", Names(Played(f, "chplaynotes", "chplaycount")))
            ' Degrees the diagrams spell otherwise, such as "bb7" (their "6"), sound too.
            f.Chordslistbox.Text = "dim7"
            Raise(f.PictureBox1, "Click")
            f.Play_button.PerformClick()
            ' C dim7 sorts to A C Eb F#, with its bb7 sounding as A.
            Assert.Equal("A C Eb F#", Names(Played(f, "chplaynotes", "chplaycount")))
            f.Stop_button.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ScalePlaysItsRootWithItsOtherNotes()
        Midi.MidiOpen(0)
        SightReader_Module.populate_scalelist()
        Using f As New QuickChords()
            f.Show()
            ' With chordplaybttn set to Major, Play sounds the C major scale, which sorts to A B C
            ' D E F G.
            f.chordplaybttn.Text = "Major"
            Raise(f.PictureBox1, "Click")
            f.Play_button.PerformClick()
            Assert.Equal("A B C D E F G", Names(Played(f, "scplaynotes", "scplaycount")))
            f.Stop_button.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ProgressionPlaysEachOfItsChords()
        Midi.MidiOpen(0)
        SightReader_Module.populate_scalelist()
        Dim q = F.QuickChords
        q.Show()
        F.QuickChordsProg.Show()
        ' Clearing first empties any progression an earlier test left in the default form.
        F.QuickChordsProg.ClearBttn.PerformClick()
        q.Keylist.Text = "C"
        q.Chordslistbox.Text = "Major"
        Raise(q.PictureBox1, "Click")
        F.QuickChordsProg.AddBttn.PerformClick()
        q.Keylist.Text = "F"
        ' The second chord takes the new key, F, with the same Major diagram.
        F.QuickChordsProg.AddBttn.PerformClick()
        F.QuickChordsProg.PlayBttn.PerformClick()
        Assert.Equal("C E G", Names(Played(q, "chplaynotes", "chplaycount")))
        ' Calling the tick handler directly moves play on to the next chord; F A C sorts to A C F.
        Run(F.QuickChordsProg, "Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("A C F", Names(Played(q, "chplaynotes", "chplaycount")))
        F.QuickChordsProg.ClearBttn.PerformClick()
        q.Stop_button.PerformClick()
    End Sub

    <Fact>
    Public Sub ChordOfAScaleSoundsAllItsCollectedNotes()
        Midi.MidiOpen(0)
        SightReader_Module.populate_scalelist()
        Dim q = F.QuickChords
        q.Show()
        q.Keylist.Text = "C"
        q.chordplaybttn.Text = "Major"
        q.Button1.PerformClick()
        Raise(q.PictureBox1, "Click")
        ' MidiSent collects the messages Play sends. 7F is the note-on velocity counted below, and
        ' chplaycount + 1 is the number of chord notes.
        Dim sent = MidiSent(Sub() q.Play_button.PerformClick())
        ' Every collected chord note, then the first scale note, start on channel 1.
        Assert.Equal(CInt(Field(q, "chplaycount")) + 2, sent.Count(Function(l) l.StartsWith("midi 91 ") AndAlso l.EndsWith(" 7F")))
        q.Stop_button.PerformClick()
        F.ChordstoScale.Close()
    End Sub
End Class
