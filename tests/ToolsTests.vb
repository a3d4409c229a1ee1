''' <summary>
''' Tests of the practice tools, which set inputs through controls or through private methods called
''' by Run and read results back from controls and private fields. The covered paths are a scale
''' saved and then deleted, tuner strings lowered a half step, a perfect-pitch answer check, a
''' fretboard answer check, and a progression saved by one form and played by another. Shared state
''' changed by a test is put back: the scale is deleted, gatpitch is reset to 0 in Finally, and the
''' progressions file is removed.
''' </summary>
Public Class ToolsTests
    <Fact>
    Public Sub AddscaleSavesAScaleThatTheScaleListsShowAndDeletesIt()
        Using f As New Addscale()
            f.Show()
            ' The count taken before saving locates the new scale: it appears at list index count
            ' and at scales row count + 1.
            Dim count = f.Scaleslistbox.Items.Count
            f.NameText.Text = "testscale"
            ' Only items 2 and 7 are checked, yet the saved row holds three degrees, 1, b3 and 5.
            ' Its field 1 holds the count 3, and "none" follows the last degree.
            f.Degreelist.SetItemChecked(2, True)
            f.Degreelist.SetItemChecked(7, True)
            f.SaveBtn.PerformClick()
            ' The scales array is reloaded so it reflects the saved file.
            SightReader_Module.populate_scalelist()
            Assert.Equal({"testscale", "3", "1", "b3", "5", "none"}, {scales(count + 1, 0), scales(count + 1, 1), scales(count + 1, 2), scales(count + 1, 3), scales(count + 1, 4), scales(count + 1, 5)})
            f.Scaleslistbox.SelectedIndex = count
            Assert.StartsWith("C Eb G ", f.Noteslabel.Text)
            Run(f, "deletescale")
            Assert.Equal(count, f.Scaleslistbox.Items.Count)
            ' Deleting the scale must leave the keys table unchanged; its entry at (20, 7) is the
            ' one checked.
            Assert.Equal("Ax", Module1.keys(20, 7))
        End Using
    End Sub

    <Fact>
    Public Sub TunerPlaysTheOpenStringsDownAHalfStep()
        Midi.MidiOpen(0)
        ' gatpitch is a module value shared with other tests, so Finally restores 0 even if an
        ' assertion fails.
        gatpitch = 1
        Try
            Using f As New Tuner()
                f.Show()
                f.Instrumentlist.SelectedIndex = 1
                Assert.Equal("Eb", f.Stringlist.Items(0))
                f.Stringlist.SelectedIndex = 3
                ' The click handler is called directly. With gatpitch 1, string index 3 must give
                ' note 42.
                Run(f, "Stringlist_Click", f, EventArgs.Empty)
                Assert.Equal(42, Field(f, "playing"))
            End Using
        Finally
            gatpitch = 0
        End Try
    End Sub

    <Fact>
    Public Sub PerfectPitchSaysWhetherTheAnswerNamesThePlayedNote()
        Midi.MidiOpen(0)
        Using f As New PerfectPitch()
            f.Show()
            f.Playbttn.PerformClick()
            Dim note As Integer = Field(f, "note")
            ' The note played is 60 plus the private note index. ChromaticLine is read at note + 1
            ' because its first name is at index 1.
            Assert.Equal(60 + note, Field(f, "playing"))
            f.Answerlist.SelectedIndex = note
            f.Answerbttn.PerformClick()
            Assert.Equal("Correct, this note is " & ChromaticLine(note + 1), f.Resultlabel.Text)
            ' A wrong answer is taken from the next index. Mod 12 wraps it, so note 11 gives index
            ' 0.
            f.Answerlist.SelectedIndex = (note + 1) Mod 12
            f.Answerbttn.PerformClick()
            Assert.StartsWith("No, this is not " & ChromaticLine((note + 1) Mod 12 + 1), f.Resultlabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FretboardLearnerChecksTheNameOfTheMarkedFret()
        Using f As New FretboardLearner()
            f.Show()
            ' Fret 20 must be named C#, and the answer Db is accepted as the same pitch. Fret 83
            ' is G, so F# is marked wrong.
            Run(f, "markfret", 20)
            f.Answerbox.Text = "Db"
            f.Checkbttn.PerformClick()
            Assert.Equal("Right, it is C#", f.Resultlabel.Text)
            Run(f, "markfret", 83)
            f.Answerbox.Text = "F#"
            f.Checkbttn.PerformClick()
            Assert.Equal("No, it is G", f.Resultlabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProgCreatorSavesAProgressionThatProgPlayerLoadsAndPlays()
        Midi.MidiOpen(0)
        Try
            Using c As New ProgCreator()
                c.Show()
                c.Rootlist.SelectedIndex = 4
                c.Chordlist.SelectedItem = "Major"
                c.Addbttn.PerformClick()
                c.NameText.Text = "testprog"
                c.TempoBox.Value = 90
                c.Savebttn.PerformClick()
            End Using
            Using p As New ProgPlayer()
                p.Show()
                p.Proglistbox.SelectedItem = "testprog"
                Assert.Equal(90D, p.TempoBox.Value)
                p.Playbttn.PerformClick()
                ' Root index 4 with a Major chord must give three notes whose spacing is 0, 4 and
                ' 7 semitones: 55, 59 and 62.
                Assert.Equal({55, 59, 62}, CType(Field(p, "playing"), List(Of Integer)).ToArray())
            End Using
        Finally
            ' Finally removes the saved progression even when an assertion fails. The path uses
            ' forward slashes.
            IO.File.Delete((Fappdata & "\data\progressions.txt").Replace("\", "/"))
        End Try
    End Sub
End Class
