Imports System.Reflection

''' <summary>
''' Each test builds its form inside Using so that it is disposed even when an assertion fails; the
''' tests that read the module's scales or chords tables first call populate_scalelist so those
''' tables are filled.
''' </summary>
Public Class ChordScaleTests
    <Fact>
    Public Sub AddChordSavesAChordUnderTheChosenOneAndDeletesIt()
        ' The path is built with backslashes and turned to forward slashes before reading, so it
        ' also works where / is the separator; the text kept here must match the file at the end,
        ' so makechord and deletechord together must leave it as found.
        Dim file = Fappdata & "\data\chord.txt"
        Dim before = IO.File.ReadAllText(file.Replace("\", "/"))
        SightReader_Module.populate_scalelist()
        Using f As New AddChord()
            f.Show()
            ' The new chord goes under entry 0, so the assertions expect it at list item 1 and in
            ' chords row 2, one row ahead of its list index; ticking b7 and 9 must store degrees
            ' 3, 1, b7, 9 in that order.
            f.Chordslistbox.SelectedIndex = 0
            f.NameText.Text = "testchord"
            f.Flat7.Checked = True
            f.nine.Checked = True
            Run(f, "makechord")
            Assert.Equal("testchord", f.Chordslistbox.Items(1))
            Assert.Equal({"3", "1", "b7", "9"}, {chords(2, 1), chords(2, 2), chords(2, 3), chords(2, 4)})
            f.Chordslistbox.SelectedIndex = 1
            Run(f, "deletechord")
            Assert.DoesNotContain("testchord", f.Chordslistbox.Items.Cast(Of String)())
        End Using
        Assert.Equal(before, IO.File.ReadAllText(file.Replace("\", "/")))
    End Sub

    <Fact>
    Public Sub AddChordUntickingSharpNineTakesItsMarksOffTheFretboard()
        SightReader_Module.populate_scalelist()
        Using f As New AddChord()
            f.Show()
            ' Uses Is, so it counts only labels holding that very notecircle object; a label
            ' showing an equal-looking but different image is not counted.
            Dim marked = Function() CType(Field(f, "fretArray"), Label()).Count(Function(l) l.Image Is Field(f, "notecircle"))
            f.Sharp9.Checked = True
            Assert.NotEqual(0, marked())
            f.Sharp9.Checked = False
            Assert.Equal(0, marked())
        End Using
    End Sub

    <Fact>
    Public Sub AddChordClickingAFlatTwoFretTwiceTicksAndUnticksFlatNine()
        SightReader_Module.populate_scalelist()
        Using f As New AddChord()
            f.Show()
            Raise(f.Db1, "Click")
            Assert.True(f.Flat9.Checked)
            Raise(f.Db1, "Click")
            Assert.False(f.Flat9.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AddChordSavingTheKeysKeepsTheSavedScales()
        SightReader_Module.populate_scalelist()
        ' Clone gives a shallow copy of the array; after populate_scalelist reloads from disk,
        ' Assert.Equal compares element by element, so save_scale must write back exactly what was
        ' loaded.
        Dim before = scales.Clone()
        Using f As New AddChord()
            Run(f, "save_scale")
        End Using
        SightReader_Module.populate_scalelist()
        Assert.Equal(before, scales)
    End Sub

    <Fact>
    Public Sub QuickChordsListsKeysScalesAndChords()
        SightReader_Module.populate_scalelist()
        Using f As New QuickChords()
            f.Show()
            Assert.Equal(20, f.Keylist.Items.Count)
            Assert.Equal(scales(1, 0), f.chordplaybttn.Items(0))
            Assert.Equal(chords(3, 0), f.Chordslistbox.Text)
            Assert.Equal("1", CType(Field(f, "chordblock"), String(,,))(15, 2, 3))
        End Using
    End Sub

    <Fact>
    Public Sub BassInvertorSavesAPatternAndDeletesIt()
        Using f As New BassInvertor()
            ' instrum is a private field, so reflection sets it, and this must happen before
            ' populate_savedlist runs.
            f.GetType().GetField("instrum", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, 4)
            Run(f, "populate_savedlist")
            f.Saved_textbox.Text = "testpattern"
            Run(f, "makescale")
            Assert.Contains("testpattern", f.Saved_listbox.Items.Cast(Of String)())
            Run(f, "deletescale", "testpattern")
            Assert.DoesNotContain("testpattern", f.Saved_listbox.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub SavedEarTrainingTestsAreListedAgain()
        Using f As New ETScalesandChords()
            f.Namer.Text = "testset"
            f.Choicelistbox.Items.Add("Dorian")
            Run(f, "save_savebox")
            ' The ETScalesandChords box is refilled before the check, but the TheoryTesting part
            ' below checks right after save_savebox, so there saving alone must put the name in
            ' the box.
            Run(f, "populate_savedbox")
            Assert.Contains("testset", f.SavedBox.Items.Cast(Of String)())
            Run(f, "delete_savebox", "testset")
            Assert.DoesNotContain("testset", f.SavedBox.Items.Cast(Of String)())
        End Using
        Using f As New TheoryTesting()
            f.Namer.Text = "testset"
            f.Choicelistbox.Items.Add("Dorian")
            Run(f, "save_savebox")
            Assert.Contains("testset", f.SavedBox.Items.Cast(Of String)())
            Run(f, "delete_savebox", "testset")
            Assert.DoesNotContain("testset", f.SavedBox.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ASavedChordTestLoadedInScaleModePlaysTheChord()
        SightReader_Module.populate_scalelist()
        Midi.MidiOpen(0)
        Using f As New ETScalesandChords()
            f.Show()
            Dim saved = CType(Field(f, "savedarray"), String(,))
            Dim r = 0
            ' Finds the first empty row; if every row were filled, r would run past the end and
            ' the indexing would throw.
            While saved(r, 0) <> ""
                r += 1
            End While
            saved(r, 0) = "testchordset" : saved(r, 1) = "False" : saved(r, 2) = "1" : saved(r, 3) = "Maj7"
            f.SavedBox.Items.Add("testchordset")
            f.SavedBox.SelectedItem = "testchordset"
            ' The expected message is a note-on (status 90 hex) for note 30 hex (48) at velocity
            ' 7F (127).
            Assert.Contains("midi 90 30 7F", MidiSent(Sub() Run(f, "play_text")))
        End Using
    End Sub

    ' Without double sharps or flats (the default) the chord and scale displays spell a root Fb as E.
    <Fact>
    Public Sub TheoryTestingWithoutDoublesDrawsFbAsE()
        SightReader_Module.populate_scalelist()
        ' CopyFromScreen reads what is really on screen, so the form is put at the top-left corner
        ' and kept on top; if it were covered or off screen, other pixels would be captured.
        Using f As New TheoryTesting With {.StartPosition = FormStartPosition.Manual, .Location = Point.Empty, .TopMost = True}
            f.Show()
            f.PlaynoteCB.Checked = False
            Dim drawn = Function(root As String, type As Integer, name As String)
                            f.GetType().GetField("testtype", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, type)
                            For i = 0 To f.CheckedListBox1.Items.Count - 1
                                ' Exactly one item ends up checked, the one equal to root, because
                                ' every other item is unchecked in the same pass.
                                f.CheckedListBox1.SetItemChecked(i, f.CheckedListBox1.Items(i) = root)
                            Next
                            f.Choicelistbox.Items.Clear()
                            f.Choicelistbox.Items.Add(name)
                            If type = 1 Then Run(f, "displaychord") Else Run(f, "displayscale", "")
                            Dim shot As New Bitmap(f.Intervalstaff.Width, f.Intervalstaff.Height)
                            Using g = Graphics.FromImage(shot)
                                g.CopyFromScreen(f.Intervalstaff.PointToScreen(Point.Empty), Point.Empty, shot.Size)
                            End Using
                            ' Pixels are read row by row into ARGB integers, so Assert.Equal
                            ' compares every pixel; for example, with a width of 100, n = 250
                            ' gives x = 50, y = 2.
                            Return Enumerable.Range(0, shot.Width * shot.Height).Select(Function(n) shot.GetPixel(n Mod shot.Width, n \ shot.Width).ToArgb()).ToArray()
                        End Function
            Assert.Equal(drawn("E", 1, "Minor"), drawn("Fb", 1, "Minor"))
            Assert.Equal(drawn("E", 2, "Natural Minor"), drawn("Fb", 2, "Natural Minor"))
        End Using
    End Sub

    ' Degrees do not change with the spelling option, so the degree tests take them with doubles included too.
    <Fact>
    Public Sub TheoryTestingDegreeTestsAcceptTheDegreesWithDoublesIncluded()
        SightReader_Module.populate_scalelist()
        Midi.MidiOpen(0)
        Using f As New TheoryTesting()
            f.Show()
            ' Turns spelling with doubles on, so this test checks that the degree answers stay
            ' correct under that option.
            f.IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.PerformClick()
            f.Choicelistbox.Items.Add("Major")
            ' Each string is split on spaces: the test type, the method to run, then the answers;
            ' answer w(i) goes to FLanswer(i - 1), so the first answer lands in FLanswer(1) and
            ' FLanswer(0) is left as it was.
            For Each t In {"4 degreesinscale 1 2 3 4 5 6 7", "5 degreesinchord 1 3 5"}
                Dim w = Split(t)
                f.GetType().GetField("testtype", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, CInt(w(0)))
                Run(f, w(1))
                For i = 2 To w.Length - 1
                    CType(Field(f, "FLanswer"), Label())(i - 1).Text = w(i)
                Next
                f.submitbttn.PerformClick()
                Assert.Equal("Correct!!!", f.testlabel.Text)
            Next
        End Using
    End Sub
End Class
