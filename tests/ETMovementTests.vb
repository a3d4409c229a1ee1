''' <summary>
''' Asks an ETMovement question in D and answers it twice through the degree buttons, once right and
''' once wrong, checking the verdict text and the goes counter.
''' </summary>
Public Class ETMovementTests
    <Fact>
    Public Sub ADegreeButtonMarksTheIntervalOverTheBassRightOrWrong()
        Midi.MidiOpen(0)
        Using f As New ETMovement()
            f.Show()
            f.Keybox.Text = "D"
            Dim buttons() As Button = {f.Button1, f.Button2, f.Button3, f.Button5, f.Button6, f.Button7, f.Button9, f.Button10, f.Button11, f.Button13, f.Button14, f.Button15}
            Dim names = Split("I bII II bIII III IV bV V #V VI bVII VII")
            f.Button4.PerformClick()
            Dim bass As Integer = Field(f, "note1")
            ' note2 sits an octave above the bass, so taking away the bass and 12 leaves the
            ' degree in semitones: a bass of 38 and a note2 of 57 give 7, the V.
            Dim degree = Field(f, "note2") - bass - 12
            Assert.Equal(38, bass)
            Assert.Contains(degree, {0, 5, 7})
            buttons(degree).PerformClick()
            Assert.Equal("Correct, it is " & names(degree), f.indicator.Text)
            Assert.Equal("19", f.GoesLabel.Text)
            f.Button4.PerformClick()
            degree = Field(f, "note2") - Field(f, "note1") - 12
            ' Adding one, modulo 12, picks the neighbouring button and never the right one: degree
            ' 7 clicks buttons(8), the #V.
            buttons((degree + 1) Mod 12).PerformClick()
            Assert.Equal("Wrong, it is " & names(degree), f.indicator.Text)
            Assert.Equal("18", f.GoesLabel.Text)
        End Using
    End Sub
End Class
