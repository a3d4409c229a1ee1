''' <summary>
''' Drives an Invertor form through playing marked frets, then through saving, recalling and
''' deleting a named pattern, and reads its private note list and play index by reflection.
''' </summary>
Public Class InvertorTests
    ' The marked frets play descending from the highest (G on the high E string, 67) one a tick;
    ' Stop ends the run, and after Clear Fretboard Play has nothing to play.
    <Fact>
    Public Sub InvertorPlaysTheMarkedFretsDescendingStopsAndClears()
        Midi.MidiOpen(0)
        Using f As New Invertor()
            f.Show()
            Raise(f.C1, "Click")
            Raise(f.E6, "Click")
            Raise(f.G6, "Click")
            f.PL3.Checked = True
            f.Button3.PerformClick()
            ' The array is read once; playing is read again after each step to index into it.
            Dim notes As Integer() = Field(f, "note_player")
            Assert.True(f.Timer1.Enabled)
            Assert.Equal(67, notes(Field(f, "playing")))
            ' Calling the tick handler directly stands in for the timer firing.
            Run(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
            Assert.Equal(64, notes(Field(f, "playing")))
            f.Button4.PerformClick()
            Assert.False(f.Timer1.Enabled)
            f.ClearButton.PerformClick()
            Assert.Null(f.E6.Image)
            f.Button3.PerformClick()
            Assert.False(f.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InvertorSavesAPatternLoadsItBackAndDeletesIt()
        Using f As New Invertor()
            f.Show()
            f.SavedControl_button.PerformClick()
            Raise(f.E6, "Click")
            Raise(f.G6, "Click")
            Assert.True(Answered("OK", Sub() f.Save_button.PerformClick()))
            ' Saving with an empty name shows a message and adds nothing.
            Assert.Empty(f.Saved_listbox.Items)
            f.Saved_textbox.Text = "testpattern"
            f.Save_button.PerformClick()
            Assert.Equal({"testpattern"}, f.Saved_listbox.Items.Cast(Of String)())
            f.Keylist.Text = "G"
            ' Changing the key clears the marked frets.
            Assert.Null(f.E6.Image)
            f.Saved_listbox.SelectedItem = "testpattern"
            Assert.Equal("C", f.Keylist.Text)
            Assert.NotNull(f.E6.Image)
            Assert.NotNull(f.G6.Image)
            ' After the recall the notes are queued from low to high, 64 then 67, with 0 after the
            ' last.
            Assert.Equal({64, 67, 0}, CType(Field(f, "note_player"), Integer()).Take(3))
            ' Deleting asks for confirmation, which is answered Yes.
            Assert.True(Answered("Yes", Sub() f.Delete_button.PerformClick()))
            Assert.Empty(f.Saved_listbox.Items)
        End Using
    End Sub
End Class
