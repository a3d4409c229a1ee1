Public Class BassSightReaderTests
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    ' With each bass chosen in the options and F major, the options fretboard keeps only that bass's
    ' strings (the lowest row starts at label E1, the highest at E6), SRWindow takes the bass's view
    ' and the next bar it writes plays only notes of F major within the bass's range: from the open
    ' low E (28) or low B (23) to fret 15 of the top string, G (58) or C (63).
    <Fact>
    Public Sub ABassSettingsNextBarPlaysNotesOfItsKeyInBassRange()
        Midi.MidiOpen(0)
        F.SRWindow.Show()
        Dim o = F.SROptions
        o.Show()
        For Each cb As CheckBox In {o.EstringCB, o.AstringCB, o.DstringCB, o.GstringCB, o.BstringCB, o.HEstringCB}
            cb.Checked = True
        Next
        o.AccidentalCB.Checked = False
        o.ScaleListBox.Text = "Major"
        o.Keyshow.Text = "F"
        For Each b In {(o.ToolStripMenuItem5, F.SRWindow.Bass4String, False, False, 28, 58),
                       (o.ToolStripMenuItem6, F.SRWindow.Bass5String, True, False, 23, 58),
                       (o.ToolStripMenuItem7, F.SRWindow.Bass6String, True, True, 23, 63)}
            o.Show()
            b.Item1.PerformClick()
            Assert.Equal((b.Item3, b.Item4), (o.E1.Enabled, o.E6.Enabled))
            o.ToolStripLabel1.PerformClick()
            Assert.True(b.Item2.Checked)
            Run(F.SRWindow, "write_bararray")
            Dim music(,) As String = Field(F.SRWindow, "musicarray")
            Dim played As New List(Of Integer)
            For r As Integer = 0 To Field(F.SRWindow, "playnumber")
                If Val(music(r, 0)) <> 0 Then played.Add(Val(music(r, 0)))
            Next
            Assert.NotEmpty(played)
            Assert.All(played, Sub(p) Assert.True(p >= b.Item5 And p <= b.Item6 And {5, 7, 9, 10, 0, 2, 4}.Contains(p Mod 12), b.Item1.Text & ": " & p))
        Next
        o.ToolStripMenuItem2.PerformClick()
        o.Keyshow.Text = "C"
        F.SRWindow.Close()
    End Sub

    ' On the whole neck a bass's notes are still marked in the table SRWindow reads its range from.
    <Fact>
    Public Sub ABassOnTheWholeNeckMarksItsNotes()
        Dim o = F.SROptions, shown = o.Visible, pos = o.Fretposition.SelectedIndex
        o.Show()
        For Each cb As CheckBox In {o.EstringCB, o.AstringCB, o.DstringCB, o.GstringCB, o.BstringCB, o.HEstringCB}
            cb.Checked = True
        Next
        o.ToolStripMenuItem5.PerformClick()
        o.Fretposition.SelectedIndex = 11
        Dim marked = Enumerable.Range(0, 96).Where(Function(i) vfrets(i, 1) = "X").Select(Function(i) vfrets(i, 0)).ToArray()
        Assert.NotEmpty(marked)
        Assert.Equal(availsel.Take(avsel + 1), marked)
        o.Fretposition.SelectedIndex = pos
        o.ToolStripMenuItem2.PerformClick()
        o.Visible = shown
    End Sub
End Class
