Public Class SROptionsTests
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    ' SRWindow opens its options; with one string, a scale and one grouping chosen there, the next
    ' bar SRWindow writes holds only that grouping and notes of that scale on that string.
    <Fact>
    Public Sub OptionsChosenInTheDialogSetTheNextBarOfSRWindow()
        Midi.MidiOpen(0)
        F.SRWindow.Show()
        Dim o = F.SROptions
        Assert.True(o.Visible)
        Assert.Equal("Major", o.ScaleListBox.Text)
        For Each cb As CheckBox In {o.AstringCB, o.DstringCB, o.GstringCB, o.BstringCB, o.HEstringCB}
            Raise(cb, "Click")
        Next
        o.ScaleListBox.Text = "Minor Pentatonic"
        o.CheckBox5.Checked = False
        o.CheckBox1.Checked = True
        o.ToolStripLabel1.PerformClick()
        Assert.False(o.Visible)
        Assert.Equal("C Minor Pentatonic", F.SRWindow.Scalelabel.Text)
        Assert.Equal("F0 G0 Bb0", String.Join(" ", SightReader_Module.availsel.Take(SightReader_Module.avsel + 1)))
        Run(F.SRWindow, "write_bararray")
        Dim bar(,,) As String = Field(F.SRWindow, "bar")
        Assert.Equal("1", bar(0, 0, 0))
        Assert.Contains(bar(0, 3, 0), {"G0", "Bb0"})
        Assert.Equal("", bar(1, 0, 0))
    End Sub

    ' A Bass item of the instrument menu names the bass the fretboard is built for and takes the
    ' check mark; Normal Register brings the guitar back.
    <Fact>
    Public Sub InstrumentMenuBassItemSetsTheInstrument()
        Dim o = F.SROptions, shown = o.Visible
        o.Show()
        o.ToolStripMenuItem6.PerformClick()
        Assert.Equal("5 String Bass", SightReader_Module.instrumentname)
        Assert.True(o.ToolStripMenuItem6.Checked)
        Assert.False(o.ToolStripMenuItem2.Checked)
        o.ToolStripMenuItem2.PerformClick()
        Assert.Equal("Guitar", SightReader_Module.instrumentname)
        o.Visible = shown
    End Sub

    ' A preset row written as btnSaveSetup writes it is listed on opening, recalled when chosen and
    ' gone from the list and settings.swc once deleted. Key, strings, scale, the shared chord lists
    ' and the tempo are written as they stand, so the recall leaves them as they were.
    <Fact>
    Public Sub APresetIsRecalledWhenChosenAndGoneOnceDeleted()
        Dim file = Module1.Fappdata & "\data\settings.swc"
        Dim before = IO.File.ReadAllText(file.Replace("\", "/"))
        Dim row As New List(Of Object) From {"Test Preset", instrumentname, "T", "T", "T", "T", "T", "T",
            F.SRWindow.keybox.Text, "Major", "", "", "F", "5ths", "F", "T", "0", "F", "0", "F", "Swing", "None Loaded", "F", "0", "F"}
        For x = 0 To 200 : For y = 0 To 14 : row.Add(PVCL(x, y) & "") : Next : Next
        row.AddRange({peevclist, "F", "Once Every 2 Bars", "0", F.SRWindow.ChordChartBttn.Text})
        For x = 0 To 100 : row.Add(compchordslist(x, 0) & "") : row.Add(compchordslist(x, 1) & "") : Next
        row.Add(cclist)
        For x = 1 To 87 : row.Add(If(x <= 29, "false", "")) : Next
        row.Add(F.SRWindow.TempoLabel.Text)
        FileOpen(1, file, OpenMode.Append) : Write(1, row.ToArray()) : FileClose(1)
        Using o As New SROptions()
            o.Show()
            o.CBSettings.Text = "Test Preset"
            Assert.Equal("5ths", o.IntervalCombo.Text)
            o.BTNdeletesetting.PerformClick()
            Assert.DoesNotContain("Test Preset", o.CBSettings.Items.Cast(Of String)())
        End Using
        Assert.Equal(before, IO.File.ReadAllText(file.Replace("\", "/")))
    End Sub
End Class
