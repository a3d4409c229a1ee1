''' <summary>
''' Tests that open forms through the project's default instances and check data that moves between
''' forms and files. Examples are info text reaching the Info window, stencil columns reaching
''' Tester, a chord group file loaded into the sight reader's arrays, an exported group restored by
''' the importer, and a tempo that climbs. Each My.Forms form is one shared instance for the whole
''' class, so a form's state carries from one test to the next. Some tests write chord group files
''' into the data folder and leave them there.
''' </summary>
Public Class SmallFormsTests
    ''' <summary>
    ''' Every access through F returns the same default form instance, which is created on first
    ''' use.
    ''' </summary>
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms
    Private ReadOnly Groups As String = Path.Combine(Module1.Fappdata, "data", "ChordGroups")

    <Fact>
    Public Sub InfoShowsInfoSwcFromTheoryTestingMenu()
        Dim first As String = ""
        ' Input reads the first comma- or line-delimited field of info.swc, using file number 1.
        ' The Info window's text is compared with that field.
        FileOpen(1, Module1.Fappdata & "\data\info.swc", OpenMode.Input) : Input(1, first) : FileClose(1)
        F.TheoryTesting.InforrmationToolStripMenuItem.PerformClick()
        ' A non-empty first field rules out a pass where both sides are empty.
        Assert.NotEqual("", first)
        Assert.Equal(first, F.Info.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub TesterListsTheStencilColumns()
        F.SROptions.Show()
        F.SROptions.Allstringsbttn.PerformClick()
        F.SROptions.Button1.PerformClick()
        ' The last twelve entries of ListBox2 must be row 5 of allstencil, and those of ListBox7
        ' must be row 0. For example, with n = 20 the compared entries are items 8 to 19.
        Dim n = F.Tester.ListBox2.Items.Count
        Assert.True(n >= 12)
        For c = 0 To 11
            Assert.Equal(SightReader_Module.allstencil(5, c), F.Tester.ListBox2.Items(n - 12 + c))
            Assert.Equal(SightReader_Module.allstencil(0, c), F.Tester.ListBox7.Items(n - 12 + c))
        Next
    End Sub

    <Fact>
    Public Sub EbooksLinkToEbooksInTheDataFolder()
        F.Ebooks.Show()
        For Each t In {F.Ebooks.TextBox1, F.Ebooks.TextBox2, F.Ebooks.TextBox3, F.Ebooks.TextBox4}
            ' Each box holds a path to a file. The path is passed as the failure message, so a
            ' missing file shows which one it was.
            Assert.True(File.Exists(t.Text), t.Text)
        Next
    End Sub

    <Fact>
    Public Sub UpdateWindowShowsTheVersionAndText()
        ' Both entries are set before Show, and the window must display them when it opens.
        Module1.vertionater(1) = "9.9.9"
        Module1.vertionater(2) = "What is new"
        F.updatewindow.Show()
        Assert.Contains("9.9.9", F.updatewindow.Label1.Text)
        Assert.Equal("What is new", F.updatewindow.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ImporterRestoresAChangedChordGroup()
        ' A random temporary folder stands for an export. Its copy of the group differs from the
        ' local one, so a pass proves the import overwrote the local file.
        Dim export = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(export, "ChordGroups"))
        File.WriteAllText(Path.Combine(export, "ChordGroups", "Imported.swc"), "exported")
        Directory.CreateDirectory(Groups)
        File.WriteAllText(Path.Combine(Groups, "Imported.swc"), "changed")
        F.Importer.Show()
        F.Importer.importfolder(export)
        Assert.Equal("exported", File.ReadAllText(Path.Combine(Groups, "Imported.swc")))
        Directory.Delete(export, True)
    End Sub

    <Fact>
    Public Sub ChordLibListsAndLoadsAGroupThatSightReaderUses()
        Directory.CreateDirectory(Groups)
        ' Two lines of 15 quoted fields each. Field 9 is "3" in the Maj7 line and "b3" in the m7
        ' line, which lets the PVCL check tell the two rows apart.
        File.WriteAllText(Path.Combine(Groups, "Two Chords.swc"),
            """Maj7"",""E"",""0"",""R"",""0"",""X"",""0"",""7"",""1"",""3"",""1"",""5"",""0"",""X"",""0""" & vbCrLf &
            """m7"",""E"",""0"",""R"",""0"",""X"",""0"",""b7"",""0"",""b3"",""0"",""5"",""0"",""X"",""0""" & vbCrLf)
        F.SROptions.Show()
        F.SROptions.ChordCB.Checked = True
        F.SROptions.LoadChordBttn.PerformClick()
        Assert.Contains("Two Chords", F.ChordLib1.ListBox1.Items.Cast(Of String)())
        F.ChordLib1.ListBox1.Text = "Two Chords"
        F.ChordLib1.LoadBttn.PerformClick()
        Assert.Equal(1, SightReader_Module.peevclist)
        ' Row 1 of PVCL must be the second line of the file.
        Assert.Equal("b3", SightReader_Module.PVCL(1, 9))
        Assert.Equal("Two Chords", F.SROptions.ChordLibLabel.Text)
        F.SROptions.ScaleListBox.Text = "Major"
        F.SROptions.Allstringsbttn.PerformClick()
        ' With the loaded group and the Major scale, generating must leave a non-zero vclist.
        F.SROptions.ToolStripLabel1.PerformClick()
        Assert.True(SightReader_Module.vclist > 0)
    End Sub

    <Fact>
    Public Sub QuickChordsProgrammerPlaysTheAddedChord()
        Midi.MidiOpen(0)
        F.QuickChords.Show()
        ' Item 3 is the chord added to the progression. Item 1 is selected afterwards, so that
        ' playing must switch the selection back to item 3.
        F.QuickChords.Chordslistbox.Text = F.QuickChords.Chordslistbox.Items(3)
        F.QuickChords.QChordsProg.PerformClick()
        F.QuickChordsProg.AddBttn.PerformClick()
        F.QuickChords.Chordslistbox.Text = F.QuickChords.Chordslistbox.Items(1)
        F.QuickChordsProg.PlayBttn.PerformClick()
        Assert.Equal(F.QuickChords.Chordslistbox.Items(3), F.QuickChords.Chordslistbox.Text)
        F.QuickChordsProg.PlayBttn.PerformClick()
    End Sub

    <Fact>
    Public Sub SpeedoRaisesTheTempoAfterABar()
        Midi.MidiOpen(0)
        F.Speedo.Show()
        ' Start 300, step 10, top 340. After one bar the label must read 310 bpm. The test pumps
        ' for up to 10 s waiting for it, and the label must still read 310 after Start is pressed
        ' again.
        F.Speedo.StartTempo.Value = 300
        F.Speedo.StepTempo.Value = 10
        F.Speedo.TopTempo.Value = 340
        F.Speedo.Startbttn.PerformClick()
        Pump(10000, Function() F.Speedo.Speedlabel.Text = "310 bpm")
        F.Speedo.Startbttn.PerformClick()
        Assert.Equal("310 bpm", F.Speedo.Speedlabel.Text)
    End Sub
End Class
