Public Class SightReaderTests

    <Fact>
    Public Sub GetNotenamesLoadsTheFretboardNamesForTheTrebleStave()
        SightReader_Module.get_notenames()
        Assert.Equal("E0", SightReader_Module.notevalues(0, 0))
        Assert.Equal("40", SightReader_Module.notevalues(0, 1))
        Assert.Equal("", SightReader_Module.notevalues(SightReader_Module.testrange, 0))
        Assert.Equal(77, SightReader_Module.noteheight("B1"))
        Assert.Equal(SightReader_Module.noteheight("C0"), SightReader_Module.noteledger("C0"))
    End Sub

    <Fact>
    Public Sub AccidentalplugMarksOnlyNotesAgainstTheKey()
        SightReader_Module.accidentalsetup("D")
        Assert.Equal("", SightReader_Module.accidentalplug("F#"))
        Assert.Equal("n", SightReader_Module.accidentalplug("C"))
        Assert.Equal("b", SightReader_Module.accidentalplug("Bb"))
        SightReader_Module.accidentalsetup("C")
    End Sub

    <Fact>
    Public Sub ANoteGroupDrawsItsNotesAndChordOnTheStave()
        SightReader_Module.get_notenames()
        SightReader_Module.VCL(0, 43) = "C1" : SightReader_Module.VCL(0, 20) = SightReader_Module.noteheight("C1")
        SightReader_Module.VCL(0, 44) = "E1" : SightReader_Module.VCL(0, 21) = SightReader_Module.noteheight("E1")
        Dim g As New fours With {.xposition = 40, .length = 155, .shunt = 215, .Tails = 1}
        For i As Integer = 1 To 4
            g.Top(i) = SightReader_Module.noteheight("E0")
        Next
        g.chordactive(4) = True
        g.chordvcl(4) = 0
        Dim shot = Drawn(Sub(pb) g.drawfours(pb))
        ' The notes sit low, so only the chord of the fourth note inks the stave at C1 there.
        Assert.True(Inked(shot, New Rectangle(40 + 155, SightReader_Module.noteheight("C1") + 30, 21, 21)))
    End Sub

    ' A group of five drawn with stems up still shows the sharp before its first note.
    <Fact>
    Public Sub AStemsUpGroupOfFiveDrawsItsAccidental()
        SightReader_Module.get_notenames()
        Dim g As New Combination8 With {.xposition = 40, .length = 200, .shunt = 260, .Tails = 1, .Up = True}
        For i As Integer = 1 To 5
            g.Top(i) = SightReader_Module.noteheight("E0")
        Next
        g.accidental(1) = "#"
        Dim shot = Drawn(Sub(pb) g.drawCombination8(pb))
        ' The sharp sits 10 pixels left of the first head, where nothing else is drawn.
        Assert.True(Inked(shot, New Rectangle(30, g.Top(1) + 25, 10, 51)))
    End Sub

    ' A tie on the first of two notes set far apart is drawn once, below that note's own head, not
    ' again below the second note.
    <Fact>
    Public Sub ATieInAPairStaysAtItsOwnNote()
        SightReader_Module.slasher = False : SightReader_Module.shownames = False
        Dim g As New twos With {.xposition = 40, .length = 100, .shunt = 215, .Tails = 1, .Up = True}
        g.Top(1) = 40 : g.Top(2) = 120 : g.Ties(1) = "T"
        Dim shot = Drawn(Sub(pb) g.drawtwos(pb))
        Assert.True(Inked(shot, New Rectangle(95, 95, 22, 15)))
        Assert.False(Inked(shot, New Rectangle(95, 175, 22, 15)))
    End Sub

    ' When the last of six notes is a chord tied over the bar line, that chord draws the tie, out
    ' to 150 pixels on, and the fifth chord draws none.
    <Fact>
    Public Sub TheLastChordOfASixesTiesOverTheBar()
        SightReader_Module.get_notenames()
        SightReader_Module.slasher = False
        SightReader_Module.VCL(0, 43) = "C1" : SightReader_Module.VCL(0, 20) = SightReader_Module.noteheight("C1")
        Dim g As New sixes With {.xposition = 40, .length = 180, .shunt = 215, .Tails = 1, .bartied = True}
        For i As Integer = 1 To 6
            g.Top(i) = SightReader_Module.noteheight("E0")
        Next
        g.chordactive(5) = True : g.chordactive(6) = True
        Dim shot = Drawn(Sub(pb) g.drawsixes(pb))
        Dim h As Integer = SightReader_Module.noteheight("C1")
        Assert.True(Inked(shot, New Rectangle(345, h + 50, 25, 16)))
    End Sub

    ' With only grouping 17 chosen in its options, SRWindow writes a bar and draws it on its
    ' third stave, as the Play timer does.
    <Fact>
    Public Sub SRWindowDrawsTheBarItWrote()
        Dim F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms
        Midi.MidiOpen(0)
        F.SRWindow.Show() : F.SRWindow.BringToFront()
        F.SROptions.Show()
        F.SROptions.CheckBox1.Checked = False
        F.SROptions.CheckBox5.Checked = False
        F.SROptions.CheckBox17.Checked = True
        F.SROptions.ToolStripLabel1.PerformClick()
        Dim pb As PictureBox = F.SRWindow.PictureBox3
        pb.Refresh()
        Application.DoEvents()
        Dim before As New Bitmap(pb.Width, pb.Height), after As New Bitmap(pb.Width, pb.Height)
        Graphics.FromImage(before).CopyFromScreen(pb.PointToScreen(Point.Empty), Point.Empty, pb.Size)
        Run(F.SRWindow, "write_bararray")
        GetType(SRWindow).GetField("currentbox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(F.SRWindow, pb)
        Run(F.SRWindow, "Graphix_Engine")
        Graphics.FromImage(after).CopyFromScreen(pb.PointToScreen(Point.Empty), Point.Empty, pb.Size)
        F.SROptions.CheckBox17.Checked = False
        F.SROptions.CheckBox5.Checked = True
        F.SRWindow.Close()
        Dim changed As Integer = 0
        For x As Integer = 0 To pb.Width - 1 Step 2
            For y As Integer = 0 To pb.Height - 1 Step 2
                If before.GetPixel(x, y) <> after.GetPixel(x, y) Then changed += 1
            Next
        Next
        Assert.True(changed > 50)
    End Sub

    ' With only the two-quaver group chosen and its rests set to Often, the groups SRWindow lays
    ' out fill the 16 sixteenths of each 4/4 bar, also when a rest splits the bar's last group.
    <Fact>
    Public Sub EveryBarOfTwoQuaverGroupsWithRestsIsFull()
        Dim F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms
        Midi.MidiOpen(0)
        F.SRWindow.Show()
        F.SROptions.Show()
        F.SROptions.CheckBox1.Checked = False
        F.SROptions.CheckBox5.Checked = False
        F.SROptions.CheckBox10.Checked = True
        F.SROptions.ComboBox20.Text = "Often"
        F.SROptions.ToolStripLabel1.PerformClick()
        Try
            For n As Integer = 1 To 30
                Run(F.SRWindow, "write_bararray")
                Dim bar(,,) As String = Field(F.SRWindow, "bar"), units As Integer = 0
                For j As Integer = 0 To Field(F.SRWindow, "arraynumber")
                    If bar(j, 19, 0) <> "" Then units += If(bar(j, 0, 0) = "8", 2, 4)
                Next
                Assert.Equal(16, units)
            Next
        Finally
            F.SROptions.ComboBox20.Text = "Never"
            F.SROptions.CheckBox10.Checked = False
            F.SROptions.CheckBox5.Checked = True
            F.SRWindow.Close()
        End Try
    End Sub

    ' With the guitar tuned down a half step, the chord chart bass note SRWindow strikes on a beat
    ' is the one it releases on the next.
    <Fact>
    Public Sub TheBassNoteStruckOnABeatIsReleasedOnTheNext()
        Dim F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms
        Dim w = F.SRWindow, chords = F.SROptions.ChordCB.Checked
        Midi.MidiOpen(0)
        w.Show()
        F.SROptions.ChordChartCB.Checked = True
        Dim nomer1(,) As String = Field(w, "nomer1")
        nomer1(2, 1) = "52" : nomer1(3, 1) = "55"
        For Each v In {("beat", CObj(2)), ("starter", CObj(True)), ("bassnote", CObj(0))}
            GetType(SRWindow).GetField(v.Item1, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(w, v.Item2)
        Next
        gatpitch = 1
        Try
            Dim bass = MidiSent(Sub()
                                    Run(w, "Tempo_Tick", w, EventArgs.Empty)
                                    Run(w, "Tempo_Tick", w, EventArgs.Empty)
                                End Sub).Where(Function(l) l.StartsWith("midi 92 ")).ToArray()
            Assert.StartsWith("midi 92 27 ", bass(0))
            Assert.Equal("midi 92 27 00", bass(1))
        Finally
            gatpitch = 0
            F.SROptions.ChordChartCB.Checked = False
            F.SROptions.ChordCB.Checked = chords
            w.Close()
        End Try
    End Sub

    ' Groups of three to six whose notes all rest, as random rests can make them, draw their rests
    ' and no beam.
    <Fact>
    Public Sub AGroupOfOnlyRestsDrawsItsRests()
        SightReader_Module.slasher = False
        Dim groups() As Note = {New triplets, New fours, New fives, New sixes}
        For n As Integer = 3 To 6
            Dim g As Object = groups(n - 3)
            g.xposition = 40 : g.length = 200 : g.shunt = 260 : g.Tails = 1 : g.Up = True
            For i As Integer = 1 To n
                g.resting(i) = True : g.Top(i) = 90
            Next
            Dim shot = Drawn(Sub(pb) CallByName(g, "draw" & g.GetType().Name, CallType.Method, pb))
            Assert.True(Inked(shot, New Rectangle(240, 101, 25, 60)))
            Assert.False(Inked(shot, New Rectangle(70, 92, 160, 8)))
        Next
    End Sub

    ' A tuplet bracket sits over the notes it is given, not at the left edge.
    <Fact>
    Public Sub ATupletBracketSitsOverItsNotes()
        Dim g As New groupings With {.grouping = 3, .up = True, .gheight = 100}
        g(1) = 100 : g(2) = 150 : g(3) = 200
        Dim shot = Drawn(Sub(pb) g.drawgroupings(pb))
        Assert.True(Inked(shot, New Rectangle(130, 93, 20, 5)))
    End Sub

    ' In a stems-down stack a head a second above the one before moves 12 pixels left.
    <Fact>
    Public Sub AStemsDownStackMovesACrowdedHeadAside()
        SightReader_Module.get_notenames()
        Dim g As New chordstackeddraw With {.chordxpos1 = 100, .up = False}
        g.stackednotes(1) = "C1" : g.stackednotes(2) = "D1"
        Dim shot = Drawn(Sub(pb) g.drawstackedchords(pb))
        Assert.True(Inked(shot, New Rectangle(88, SightReader_Module.noteheight("D1") + 30, 10, 21)))
    End Sub
End Class
