' Runs an ear-training quiz for scales and chords. The user checks names from the scales or chords
' tables to build a test list; each test picks one name at random, turns its interval labels into
' MIDI note numbers above a chosen or random root, plays them, and grades the first name the user
' then selects. Notes sound one after another through Timer1 stepping along playnotes up to index
' count, or all at once for chords in harmonic mode. SoundTrackBar sets each note's length in
' milliseconds. The fields scalestrue, pitch, answer, count and melodic carry state from the test
' button to the replay button, the timer and the grading handler. Named test lists live in
' savedarray and are rewritten in full to ChordsandScales.swc on every save or delete.
Partial Public Class ETScalesandChords
    ''' <summary>
    ''' chordnumber and scalenumber hold the last filled row index of chords and scales, found in
    ''' Load; count holds the index of the last playnotes entry to sound and is shared with
    ''' Timer1_Tick.
    ''' </summary>
    Dim chordnumber, scalenumber, count As Integer
    ''' <summary>
    ''' True when the quiz uses the scales table, False for chords; it decides both which names the
    ''' chooser lists and which table play_text searches.
    ''' </summary>
    Dim scalestrue As Boolean
    ''' <summary>
    ''' Read for chord playback: True sounds the notes one after another, False sounds them
    ''' together.
    ''' </summary>
    Dim melodic As Boolean = True
    ''' <summary>
    ''' Set once the current test has been graded, so later selections in Choicelistbox are ignored
    ''' until the next test starts.
    ''' </summary>
    Dim nextgo As Boolean = False
    ''' <summary>
    ''' Filled by populatebttn_Click at the same index as each checked item, so positions of
    ''' unchecked items stay empty.
    ''' </summary>
    Dim tester(200) As String
    Dim rootnote, answer As String
    ''' <summary>
    ''' One row per saved test: column 0 the name, column 1 "True" or "False" for scales or chords,
    ''' column 2 the item count, and columns 3 onward the item names; a row with an empty name is a
    ''' free slot.
    ''' </summary>
    Dim savedarray(100, 200) As String
    Dim pitch As Integer
    ''' <summary>
    ''' MIDI note numbers of the test being played; the 16 slots hold up to 15 intervals plus the
    ''' octave added for scales.
    ''' </summary>
    Dim playnotes(15) As Integer
    ''' <summary>
    ''' Index into playnotes of the note sounding during melodic playback.
    ''' </summary>
    Dim playtime As Integer
    ''' <summary>
    ''' Twelve rows, each with a root name in column 0 and its MIDI note number in column 1, filled
    ''' by set_melody and used when the root is chosen at random.
    ''' </summary>
    Dim melody(11, 1)
    ''' <summary>
    ''' Sends a note-off for every MIDI note number from 0 to 127 on the first three channels, so no
    ''' note keeps sounding after the form closes.
    ''' </summary>
    Private Sub ETScalesandChords_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        For x = 0 To 127
            Midi.Note_Off(0, x)
            Midi.Note_Off(1, x)
            Midi.Note_Off(2, x)
        Next
    End Sub
    Private Sub ETScalesandChords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        ' PictureBox8 is 4.86% of the form width, truncated: a 1000-pixel form gives Int(48.6) =
        ' 48. The Resize handler keeps both boxes at this width.
        PictureBox8.Width = Int(0.0486 * Width)
        PictureBox4.Width = PictureBox8.Width
        ' F1 help comes from the compiled help file under the application data folder.
        HelpProvider1.HelpNamespace = Fappdata + "\data\GuitarFreakWorkstation.chm"

        ' Counting starts at row 1 and stops at the first empty name, and the later subtraction
        ' leaves the last filled row: rows 1 to 7 filled stops the loop at 8, which becomes 7.
        ' Each table needs an empty name after its last row.
        chordnumber = 1
        While chords(chordnumber, 0) <> ""
            chordnumber = chordnumber + 1
        End While
        scalenumber = 1
        While scales(scalenumber, 0) <> ""
            scalenumber = scalenumber + 1
        End While
        scalenumber = scalenumber - 1
        chordnumber = chordnumber - 1
        ' PlayMode is shown only in chord mode, where melodic chooses between the two chord
        ' playback paths.
        PlayModeToolStripMenuItem.Visible = False
        scalestrue = True

        ' Lists scale names 1 to scalenumber, matching the scale mode set just above.
        chooserListBox.Items.Clear()
        For x = 1 To scalenumber
            chooserListBox.Items.Add(scales(x, 0))
        Next
        ' The saved-test list must be ready before a selection in SavedBox looks its name up in
        ' savedarray.
        populate_savedbox()
        ' The root defaults to C = MIDI note 48, matching the first row of melody.
        pitch = 48
        Rootlistbox.Text = "C"
        ' melody must be filled here, because the test button reads it whenever a random root is
        ' used.
        set_melody()
        ' Double buffering and user painting let OnPaint draw the gradient background without
        ' flicker on resize.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint, True)
    End Sub
    ''' <summary>
    ''' Clicking this item flips between the two modes: when unchecked it switches to scales, and
    ''' when checked it switches to chords. Either way the test list is cleared, because its names
    ''' belong to the other table.
    ''' </summary>
    Private Sub RecognizeScalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecognizeScalesToolStripMenuItem.Click
        If RecognizeScalesToolStripMenuItem.Checked = False Then
            scalestrue = True
            Choicelistbox.Items.Clear()
            RecognizeScalesToolStripMenuItem.Checked = True
            RecognizeChordsToolStripMenuItem.Checked = False
            chooserListBox.Items.Clear()
            For x = 1 To scalenumber
                chooserListBox.Items.Add(scales(x, 0))
            Next
            PlayModeToolStripMenuItem.Visible = False
        Else
            RecognizeScalesToolStripMenuItem.Checked = False
            Choicelistbox.Items.Clear()
            scalestrue = False
            RecognizeChordsToolStripMenuItem.Checked = True
            populate_chordlist()
            PlayModeToolStripMenuItem.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Lists rows 1 to scalenumber of the scales table by name in chooserListBox.
    ''' </summary>
    Private Sub populate_scalelist()
        With chooserListBox
            .Items.Clear()
            For x = 1 To scalenumber
                .Items.Add(scales(x, 0))
            Next
        End With

    End Sub
    ''' <summary>
    ''' Mirror of the scales item: when unchecked it switches to chords, and when checked it
    ''' switches back to scales, clearing the test list in both cases.
    ''' </summary>
    Private Sub RecognizeChordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecognizeChordsToolStripMenuItem.Click

        If RecognizeChordsToolStripMenuItem.Checked = False Then
            scalestrue = False
            Choicelistbox.Items.Clear()
            RecognizeChordsToolStripMenuItem.Checked = True
            RecognizeScalesToolStripMenuItem.Checked = False

            chooserListBox.Items.Clear()
            For x = 1 To chordnumber
                chooserListBox.Items.Add(chords(x, 0))
            Next
            PlayModeToolStripMenuItem.Visible = True
        Else
            RecognizeChordsToolStripMenuItem.Checked = False
            scalestrue = True
            Choicelistbox.Items.Clear()
            RecognizeScalesToolStripMenuItem.Checked = True
            populate_scalelist()
            PlayModeToolStripMenuItem.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Lists rows 1 to chordnumber of the chords table by name in chooserListBox.
    ''' </summary>
    Private Sub populate_chordlist()
        With chooserListBox
            .Items.Clear()
            For x = 1 To chordnumber
                .Items.Add(chords(x, 0))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Copies every checked name in chooserListBox into Choicelistbox, the pool each test draws
    ''' from, and into tester at the same index.
    ''' </summary>
    Private Sub populatebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles populatebttn.Click
        ' tester is cleared first so that names from an earlier build don't remain.
        For x = 0 To 200
            tester(x) = ""
        Next

        ' This local count hides the field of the same name, so building the list leaves the
        ' playback count untouched.
        Dim count As Integer
        count = 0
        count = chooserListBox.Items.Count
        Choicelistbox.Items.Clear()
        ' With nothing checked, only the message is shown and Choicelistbox stays empty, so later
        ' test and replay clicks return without playing.
        If chooserListBox.CheckedItems.Count < 1 Then
            MsgBox("You have to choose at least 2 items otherwise it's not really a test is it?")
        Else
            For x = 0 To count - 1
                If chooserListBox.GetItemChecked(x) = True Then
                    Choicelistbox.Items.Add(chooserListBox.Items(x).ToString)
                    tester(x) = chooserListBox.Items(x).ToString

                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' A name is required because SavedBox lists tests by name and a selection finds its row by
    ''' that name.
    ''' </summary>
    Private Sub Savebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebttn.Click
        If Namer.Text = "" Then
            MsgBox("Please Choose a name for your test")
        Else
            save_savebox()
        End If
    End Sub
    ''' <summary>
    ''' Deletion needs a selected saved test and a Yes in the confirmation box.
    ''' </summary>
    Private Sub deletebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebttn.Click
        If SavedBox.SelectedIndex = -1 Then
            MsgBox("You have to select a pattern from the list on the left to delete it")
        Else

            ' No and Cancel both leave the list untouched.
            If MsgBox("Are you really sure you want to delete this " _
                    & SavedBox.SelectedItem & " Test?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' Every saved row whose name equals the selection is dropped, so all duplicates of
            ' that name go together.
            delete_savebox(SavedBox.SelectedItem)

        End If
    End Sub
    ''' <summary>
    ''' Rewrites ChordsandScales.swc from savedarray, leaving out every row named torun, then calls
    ''' populate_savedbox.
    ''' </summary>
    Private Sub delete_savebox(ByVal torun As String)
        Dim y As Integer

        ' OpenMode.Output truncates the file, so every kept record must be written back; file
        ' number 1 must not already be open.
        FileSystem.FileOpen(1, Fappdata + "\data\ChordsandScales.swc", OpenMode.Output)
        For x = 0 To 100
            If savedarray(x, 0) <> "" And savedarray(x, 0) <> torun Then
                ' Each record is fields 0 through count + 2, meaning name, mode, count and then
                ' the items; a 3-item test writes 6 fields.
                For y = 0 To Val(savedarray(x, 2)) + 2
                    Write(1, savedarray(x, y))
                Next
            End If
        Next
        FileSystem.FileClose(1)
        populate_savedbox()
    End Sub
    ''' <summary>
    ''' Loads a saved test back into the form: column 1 sets the mode, the chooser is refilled for
    ''' that table, and the stored names go into Choicelistbox.
    ''' </summary>
    Private Sub SavedBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedBox.SelectedIndexChanged

        Choicelistbox.Items.Clear()
        Dim y As Integer = 1
        Dim x As Integer
        Dim tos As String = SavedBox.Text
        x = 0
        ' Scans from slot 0 for the selected name; the name must be present in savedarray, and the
        ' first match wins.
        While savedarray(x, 0) <> tos
            x = x + 1
        End While
        Namer.Text = tos
        ' Only the exact strings "True" and "False" switch the mode; any other value leaves the
        ' current mode in place.
        If savedarray(x, 1) = "True" Then
            scalestrue = True
            RecognizeScalesToolStripMenuItem.Checked = True
            RecognizeChordsToolStripMenuItem.Checked = False
            populate_scalelist()
        End If
        If savedarray(x, 1) = "False" Then
            scalestrue = False
            RecognizeChordsToolStripMenuItem.Checked = True
            RecognizeScalesToolStripMenuItem.Checked = False
            populate_chordlist()
        End If
        ' The items sit in columns 3 to count + 2, so a count of 3 reads columns 3, 4 and 5.
        For y = 3 To Val(savedarray(x, 2)) + 2
            Choicelistbox.Items.Add(savedarray(x, y))

        Next
    End Sub
    ''' <summary>
    ''' Stores the current test list in the first free slot, then rewrites the whole file. A name
    ''' already saved is not replaced: a second row with the same name is added.
    ''' </summary>
    Private Sub save_savebox()
        Dim x As Integer = 0
        While savedarray(x, 0) <> ""
            x = x + 1
        End While
        savedarray(x, 0) = Namer.Text
        If scalestrue = True Then
            savedarray(x, 1) = "True"
        End If
        If scalestrue = False Then
            savedarray(x, 1) = "False"
        End If


        ' The integer count is stored as text here and read back with Val.
        savedarray(x, 2) = Choicelistbox.Items.Count
        Dim y As Integer
        For y = 0 To Choicelistbox.Items.Count - 1
            ' Items start at column 3, after the name, mode and count.
            savedarray(x, y + 3) = Choicelistbox.Items(y)
        Next
        FileSystem.FileOpen(1, Fappdata + "\data\ChordsandScales.swc", OpenMode.Output)
        ' Writes every slot that has a name, from 0 to 100, in slot order.
        For x = 0 To 100
            If savedarray(x, 0) <> "" Then
                For y = 0 To Val(savedarray(x, 2)) + 2

                    Write(1, savedarray(x, y))
                Next
            End If
        Next
        FileSystem.FileClose(1)
        populate_savedbox()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With chooserListBox
            For x = 0 To .Items.Count - 1
                .SetItemChecked(x, False)
            Next
        End With


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        With chooserListBox
            For x = 0 To .Items.Count - 1
                .SetItemChecked(x, True)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Selecting an instrument unchecks the others and sends Midi.ProgramChange with its program
    ''' number. Clicking the already checked item only unchecks it, and the program last sent stays
    ''' in force. The other instrument handlers below follow the same pattern.
    ''' </summary>
    Private Sub AcousticSteelStringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcousticSteelStringToolStripMenuItem.Click
        If AcousticSteelStringToolStripMenuItem.Checked = False Then
            AcousticSteelStringToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            Midi.ProgramChange(25, 0)
        Else
            AcousticSteelStringToolStripMenuItem.Checked = False
        End If

    End Sub

    Private Sub JazzGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JazzGuitarToolStripMenuItem.Click
        If JazzGuitarToolStripMenuItem.Checked = False Then
            JazzGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(26, 0)
        Else
            JazzGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub CleanGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanGuitarToolStripMenuItem.Click
        If CleanGuitarToolStripMenuItem.Checked = False Then
            CleanGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(27, 0)
        Else
            CleanGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub OverdrivenGuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverdrivenGuitarToolStripMenuItem.Click
        If OverdrivenGuitarToolStripMenuItem.Checked = False Then
            OverdrivenGuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(29, 0)
        Else
            OverdrivenGuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub KeyboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboardToolStripMenuItem.Click
        If KeyboardToolStripMenuItem.Checked = False Then
            KeyboardToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(16, 0)
        Else
            KeyboardToolStripMenuItem.Checked = False
        End If

    End Sub

    Private Sub PianoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PianoToolStripMenuItem.Click
        If PianoToolStripMenuItem.Checked = False Then
            PianoToolStripMenuItem.Checked = True
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            GuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(0, 0)
        Else
            PianoToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub GuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuitarToolStripMenuItem.Click
        If GuitarToolStripMenuItem.Checked = False Then
            GuitarToolStripMenuItem.Checked = True
            PianoToolStripMenuItem.Checked = False
            KeyboardToolStripMenuItem.Checked = False
            OverdrivenGuitarToolStripMenuItem.Checked = False
            CleanGuitarToolStripMenuItem.Checked = False
            JazzGuitarToolStripMenuItem.Checked = False
            AcousticSteelStringToolStripMenuItem.Checked = False
            Midi.ProgramChange(24, 0)
        Else
            GuitarToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Maps the root name to a MIDI note number in the octave from 48 (C) to 59 (B), the same table
    ''' that set_melody builds; a flat name takes the semitone between naturals, for example Bb =
    ''' 58. Text not in the table leaves pitch as it was.
    ''' </summary>
    Private Sub Rootlistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rootlistbox.SelectedIndexChanged
        Dim rootnote As String = Rootlistbox.Text
        If rootnote = "C" Then
            pitch = 48
        ElseIf rootnote = "D" Then
            pitch = 50
        ElseIf rootnote = "E" Then
            pitch = 52
        ElseIf rootnote = "F" Then
            pitch = 53
        ElseIf rootnote = "G" Then
            pitch = 55
        ElseIf rootnote = "A" Then
            pitch = 57
        ElseIf rootnote = "B" Then
            pitch = 59
        ElseIf rootnote = "Bb" Then
            pitch = 58
        ElseIf rootnote = "Eb" Then
            pitch = 51
        ElseIf rootnote = "Ab" Then
            pitch = 56
        ElseIf rootnote = "Db" Then
            pitch = 49
        ElseIf rootnote = "Gb" Then
            pitch = 54
        End If

    End Sub

    ''' <summary>
    ''' The test button reads Rootlistbox's visibility: visible means use the chosen root, and
    ''' hidden (set by RandomChoice) means pick one at random. Clicking the checked item only
    ''' unchecks it and leaves the visibility as it is.
    ''' </summary>
    Private Sub SetByYourselfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetByYourselfToolStripMenuItem.Click
        If SetByYourselfToolStripMenuItem.Checked = False Then
            SetByYourselfToolStripMenuItem.Checked = True
            Rootlistbox.Visible = True
            Label1.Visible = True
            RandomChoiceToolStripMenuItem.Checked = False
        Else
            SetByYourselfToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Hides the root chooser so that each test picks its root at random.
    ''' </summary>
    Private Sub RandomChoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomChoiceToolStripMenuItem.Click
        If RandomChoiceToolStripMenuItem.Checked = False Then
            RandomChoiceToolStripMenuItem.Checked = True
            Rootlistbox.Visible = False
            Label1.Visible = False
            SetByYourselfToolStripMenuItem.Checked = False
        Else
            RandomChoiceToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Sets melodic, which play_text, Button3_Click and Timer1_Tick read; clicking the checked item
    ''' unchecks it without changing melodic.
    ''' </summary>
    Private Sub MelodicallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MelodicallyToolStripMenuItem.Click
        If MelodicallyToolStripMenuItem.Checked = False Then
            MelodicallyToolStripMenuItem.Checked = True
            melodic = True
            HarmonicallyToolStripMenuItem.Checked = False
        Else
            MelodicallyToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub HarmonicallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HarmonicallyToolStripMenuItem.Click
        If HarmonicallyToolStripMenuItem.Checked = False Then
            HarmonicallyToolStripMenuItem.Checked = True
            melodic = False
            MelodicallyToolStripMenuItem.Checked = False
        Else
            HarmonicallyToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Starts a new test: clears the previous verdict, re-arms grading by clearing nextgo, and
    ''' silences channel 0 before play_text picks and plays a new answer.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testerbttn.Click
        answerlabel.Text = ""
        nextgo = False
        For x = 0 To 127
            Midi.Note_Off(0, x)
        Next
        ' A hidden Rootlistbox means random roots: Int(Rnd() * 12) gives 0 to 11, a row of melody
        ' whose note number replaces pitch and is reused by Button3_Click replays.
        If Rootlistbox.Visible = False Then
            Randomize()
            Dim ig As Integer
            ig = Int(Rnd() * 12)
            rootnote = melody(ig, 0)
            pitch = melody(ig, 1)
            testerbttn.Text = "Testing with the root of " & rootnote
            play_text()
        Else
            ' In set mode, pitch already holds the note chosen through
            ' Rootlistbox_SelectedIndexChanged.
            testerbttn.Text = "Testing with the root of " & Rootlistbox.Text
            play_text()
        End If

    End Sub
    ''' <summary>
    ''' Same name-to-note table as Rootlistbox_SelectedIndexChanged; the two must stay in step so
    ''' that a random root sounds the same as the named one.
    ''' </summary>
    Private Sub set_melody()
        melody(0, 0) = "C"
        melody(1, 0) = "D"
        melody(2, 0) = "E"
        melody(3, 0) = "F"
        melody(4, 0) = "G"
        melody(5, 0) = "A"
        melody(6, 0) = "B"
        melody(7, 0) = "Bb"
        melody(8, 0) = "Eb"
        melody(9, 0) = "Ab"
        melody(10, 0) = "Db"
        melody(11, 0) = "Gb"
        melody(0, 1) = 48
        melody(1, 1) = 50
        melody(2, 1) = 52
        melody(3, 1) = 53
        melody(4, 1) = 55
        melody(5, 1) = 57
        melody(6, 1) = 59
        melody(7, 1) = 58
        melody(8, 1) = 51
        melody(9, 1) = 56
        melody(10, 1) = 49
        melody(11, 1) = 54

    End Sub
    ''' <summary>
    ''' Picks one name at random from Choicelistbox as answer, finds its row in scales or chords,
    ''' turns its interval labels into MIDI notes above pitch, and starts playback on Timer1.
    ''' </summary>
    Private Sub play_text()
        Dim z As Integer
        Dim star As Integer
        Dim pick As Integer

        Dim w As String
        ' An empty test list leaves nothing to choose, so answer stays as it was and nothing
        ' plays.
        If Choicelistbox.Items.Count = 0 Then
            Exit Sub
        End If
        ' Zeroing clears notes left over from a longer earlier test.
        For z = 0 To 15
            playnotes(z) = 0
        Next
        Randomize()
        ' Int(Rnd() * n) yields 0 to n - 1, which is always a valid index into the n items.
        pick = Int(Rnd() * Choicelistbox.Items.Count)
        answer = Choicelistbox.Items(pick)
        If scalestrue = True Then
            z = 0
            ' The name must exist in the table; the scan starts at row 0 and stops at the first
            ' match.
            While scales(z, 0) <> answer
                z = z + 1
            End While
            count = 0

            ' Column 1 holds the interval count and columns 2 onward hold the labels, so a count
            ' of 7 reads columns 2 to 8.
            For star = 2 To (Val(scales(z, 1)) + 1)
                w = scales(z, star)
                ' Each label adds its semitone distance from the root. Enharmonic pairs such as #4
                ' and b5 give the same note, and a label not listed is skipped without using a
                ' slot. With pitch 48, labels 1, b3 and 5 give 48, 51 and 55.
                If w = "1" Then
                    playnotes(count) = pitch
                    count = count + 1
                ElseIf w = "b2" Then
                    playnotes(count) = pitch + 1
                    count = count + 1
                ElseIf w = "2" Then
                    playnotes(count) = pitch + 2
                    count = count + 1
                ElseIf w = "b3" Then
                    playnotes(count) = pitch + 3
                    count = count + 1
                ElseIf w = "3" Then
                    playnotes(count) = pitch + 4
                    count = count + 1
                ElseIf w = "4" Then
                    playnotes(count) = pitch + 5
                    count = count + 1
                ElseIf w = "#4" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "b5" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "5" Then
                    playnotes(count) = pitch + 7
                    count = count + 1

                ElseIf w = "#5" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "b6" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "6" Then
                    playnotes(count) = pitch + 9
                    count = count + 1

                ElseIf w = "b7" Then
                    playnotes(count) = pitch + 10
                    count = count + 1
                ElseIf w = "7" Then
                    playnotes(count) = pitch + 11
                    count = count + 1

                ElseIf w = "8" Then
                    playnotes(count) = pitch + 12
                    count = count + 1
                ElseIf w = "b9" Then
                    playnotes(count) = pitch + 13
                    count = count + 1

                ElseIf w = "9" Then
                    playnotes(count) = pitch + 14
                    count = count + 1
                ElseIf w = "#9" Then
                    playnotes(count) = pitch + 15
                    count = count + 1


                ElseIf w = "11" Then
                    playnotes(count) = pitch + 17
                    count = count + 1
                ElseIf w = "#11" Then
                    playnotes(count) = pitch + 18
                    count = count + 1
                ElseIf w = "b13" Then
                    playnotes(count) = pitch + 20
                    count = count + 1
                ElseIf w = "13" Then
                    playnotes(count) = pitch + 21
                    count = count + 1

                End If

            Next
            ' The octave above the root is added after the last interval without advancing count,
            ' so count becomes the index of that final note: seven intervals put the octave in
            ' slot 7, and playback runs through slots 0 to 7.
            playnotes(count) = pitch + 12
            ' The first note sounds now; Timer1_Tick ends it after SoundTrackBar.Value
            ' milliseconds and, when melodic is True, sounds the next one.
            playtime = 0
            Timer1.Interval = SoundTrackBar.Value
            Midi.Note_On(0, playnotes(playtime), 127)
            Timer1.Enabled = True
        End If
        If scalestrue = False Then
            z = 0
            While chords(z, 0) <> answer
                z = z + 1
            End While
            count = 0

            For star = 2 To (Val(chords(z, 1)) + 1)
                w = chords(z, star)
                If w = "1" Then
                    playnotes(count) = pitch
                    count = count + 1
                ElseIf w = "b2" Then
                    playnotes(count) = pitch + 1
                    count = count + 1
                ElseIf w = "2" Then
                    playnotes(count) = pitch + 2
                    count = count + 1
                ElseIf w = "b3" Then
                    playnotes(count) = pitch + 3
                    count = count + 1
                ElseIf w = "3" Then
                    playnotes(count) = pitch + 4
                    count = count + 1
                ElseIf w = "4" Then
                    playnotes(count) = pitch + 5
                    count = count + 1
                ElseIf w = "#4" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "b5" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "5" Then
                    playnotes(count) = pitch + 7
                    count = count + 1

                ElseIf w = "#5" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "b6" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "6" Then
                    playnotes(count) = pitch + 9
                    count = count + 1

                ElseIf w = "b7" Then
                    playnotes(count) = pitch + 10
                    count = count + 1
                ElseIf w = "7" Then
                    playnotes(count) = pitch + 11
                    count = count + 1

                ElseIf w = "8" Then
                    playnotes(count) = pitch + 12
                    count = count + 1
                ElseIf w = "b9" Then
                    playnotes(count) = pitch + 13
                    count = count + 1

                ElseIf w = "9" Then
                    playnotes(count) = pitch + 14
                    count = count + 1
                ElseIf w = "#9" Then
                    playnotes(count) = pitch + 15
                    count = count + 1


                ElseIf w = "11" Then
                    playnotes(count) = pitch + 17
                    count = count + 1
                ElseIf w = "#11" Then
                    playnotes(count) = pitch + 18
                    count = count + 1
                ElseIf w = "b13" Then
                    playnotes(count) = pitch + 20
                    count = count + 1
                ElseIf w = "13" Then
                    playnotes(count) = pitch + 21
                    count = count + 1

                End If

            Next

            ' Chords get no added octave, so count is lowered to the index of the last interval:
            ' labels 1, 3 and 5 at pitch 48 give 48, 52 and 55, with count 2.
            count = count - 1
            ' Harmonic mode sounds every note at once and lets Timer1 end them all after one
            ' interval; melodic mode sounds the first note and leaves the rest to Timer1_Tick.
            If melodic = False Then
                For x = 0 To count
                    Midi.Note_On(0, playnotes(x), 127)

                Next
                Timer1.Interval = SoundTrackBar.Value
                Timer1.Enabled = True
            Else
                playtime = 0
                Timer1.Interval = SoundTrackBar.Value
                Midi.Note_On(0, playnotes(playtime), 127)
                Timer1.Enabled = True

            End If
        End If
    End Sub
    ''' <summary>
    ''' Each tick silences channel 0. In melodic mode it then advances playtime and stops once
    ''' playtime passes count, or else sounds the next note and re-arms the timer. In harmonic mode
    ''' the tick only ends the chord.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        For x = 0 To 127
            Midi.Note_Off(0, x)
        Next
        If melodic = False Then

        Else
            playtime = playtime + 1
            ' With count = 2, notes 0, 1 and 2 sound, and the tick that raises playtime to 3 ends
            ' playback.
            If playtime = count + 1 Then
                Exit Sub
            End If
            Timer1.Interval = SoundTrackBar.Value

            Midi.Note_On(0, playnotes(playtime), 127)
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Replays the current answer without picking a new one, using the same steps as play_text with
    ''' the current pitch, so a root changed in Rootlistbox since the test changes what is heard.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim z, star As Integer
        Dim w As String
        ' An empty test list returns at once, as in play_text.
        If Choicelistbox.Items.Count = 0 Then
            Exit Sub
        End If

        For z = 0 To 15
            playnotes(z) = 0
        Next

        If scalestrue = True Then
            z = 0
            ' Same lookup as play_text; answer must name a row of the table for the current mode.
            While scales(z, 0) <> answer
                z = z + 1
            End While
            count = 0

            For star = 2 To (Val(scales(z, 1)) + 1)
                w = scales(z, star)
                If w = "1" Then
                    playnotes(count) = pitch
                    count = count + 1
                ElseIf w = "b2" Then
                    playnotes(count) = pitch + 1
                    count = count + 1
                ElseIf w = "2" Then
                    playnotes(count) = pitch + 2
                    count = count + 1
                ElseIf w = "b3" Then
                    playnotes(count) = pitch + 3
                    count = count + 1
                ElseIf w = "3" Then
                    playnotes(count) = pitch + 4
                    count = count + 1
                ElseIf w = "4" Then
                    playnotes(count) = pitch + 5
                    count = count + 1
                ElseIf w = "#4" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "b5" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "5" Then
                    playnotes(count) = pitch + 7
                    count = count + 1

                ElseIf w = "#5" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "b6" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "6" Then
                    playnotes(count) = pitch + 9
                    count = count + 1

                ElseIf w = "b7" Then
                    playnotes(count) = pitch + 10
                    count = count + 1
                ElseIf w = "7" Then
                    playnotes(count) = pitch + 11
                    count = count + 1

                ElseIf w = "8" Then
                    playnotes(count) = pitch + 12
                    count = count + 1
                ElseIf w = "b9" Then
                    playnotes(count) = pitch + 13
                    count = count + 1

                ElseIf w = "9" Then
                    playnotes(count) = pitch + 14
                    count = count + 1
                ElseIf w = "#9" Then
                    playnotes(count) = pitch + 15
                    count = count + 1


                ElseIf w = "11" Then
                    playnotes(count) = pitch + 17
                    count = count + 1
                ElseIf w = "#11" Then
                    playnotes(count) = pitch + 18
                    count = count + 1
                ElseIf w = "b13" Then
                    playnotes(count) = pitch + 20
                    count = count + 1
                ElseIf w = "13" Then
                    playnotes(count) = pitch + 21
                    count = count + 1

                End If

            Next
            ' As in play_text, the octave goes after the intervals and count marks its slot.
            playnotes(count) = pitch + 12
            playtime = 0
            Timer1.Interval = SoundTrackBar.Value
            Midi.Note_On(0, playnotes(playtime), 127)
            Timer1.Enabled = True
        End If
        If scalestrue = False Then
            z = 0
            While chords(z, 0) <> answer
                z = z + 1
            End While
            count = 0

            For star = 2 To (Val(chords(z, 1)) + 1)
                w = chords(z, star)
                If w = "1" Then
                    playnotes(count) = pitch
                    count = count + 1
                ElseIf w = "b2" Then
                    playnotes(count) = pitch + 1
                    count = count + 1
                ElseIf w = "2" Then
                    playnotes(count) = pitch + 2
                    count = count + 1
                ElseIf w = "b3" Then
                    playnotes(count) = pitch + 3
                    count = count + 1
                ElseIf w = "3" Then
                    playnotes(count) = pitch + 4
                    count = count + 1
                ElseIf w = "4" Then
                    playnotes(count) = pitch + 5
                    count = count + 1
                ElseIf w = "#4" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "b5" Then
                    playnotes(count) = pitch + 6
                    count = count + 1
                ElseIf w = "5" Then
                    playnotes(count) = pitch + 7
                    count = count + 1

                ElseIf w = "#5" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "b6" Then
                    playnotes(count) = pitch + 8
                    count = count + 1
                ElseIf w = "6" Then
                    playnotes(count) = pitch + 9
                    count = count + 1

                ElseIf w = "b7" Then
                    playnotes(count) = pitch + 10
                    count = count + 1
                ElseIf w = "7" Then
                    playnotes(count) = pitch + 11
                    count = count + 1

                ElseIf w = "8" Then
                    playnotes(count) = pitch + 12
                    count = count + 1
                ElseIf w = "b9" Then
                    playnotes(count) = pitch + 13
                    count = count + 1

                ElseIf w = "9" Then
                    playnotes(count) = pitch + 14
                    count = count + 1
                ElseIf w = "#9" Then
                    playnotes(count) = pitch + 15
                    count = count + 1


                ElseIf w = "11" Then
                    playnotes(count) = pitch + 17
                    count = count + 1
                ElseIf w = "#11" Then
                    playnotes(count) = pitch + 18
                    count = count + 1
                ElseIf w = "b13" Then
                    playnotes(count) = pitch + 20
                    count = count + 1
                ElseIf w = "13" Then
                    playnotes(count) = pitch + 21
                    count = count + 1

                End If

            Next

            ' As in play_text, count is lowered to the index of the last interval before playing.
            count = count - 1
            If melodic = False Then
                For x = 0 To count
                    Midi.Note_On(0, playnotes(x), 127)

                Next
                Timer1.Interval = SoundTrackBar.Value
                Timer1.Enabled = True
            Else
                playtime = 0
                Timer1.Interval = SoundTrackBar.Value
                Midi.Note_On(0, playnotes(playtime), 127)
                Timer1.Enabled = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Grades only the first selection after each test; nextgo blocks further grading until the
    ''' test button clears it.
    ''' </summary>
    Private Sub Choicelistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choicelistbox.SelectedIndexChanged
        If nextgo = True Then Exit Sub
        ' The displayed name is compared directly, and answer was taken from this same list, so a
        ' correct pick matches exactly.
        If Choicelistbox.Text = answer Then
            answerlabel.Text = "Correct!"
        Else : answerlabel.Text = "Sorry, wrong answer.  The answer was " & answer
        End If
        nextgo = True
    End Sub
    ''' <summary>
    ''' Fills the client area with a horizontal gradient from white at the left edge to light green
    ''' at the form's width; the brush is disposed after each paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim graphicsObj As Graphics = e.Graphics
        Dim myBrush As New System.Drawing.Drawing2D.LinearGradientBrush( _
          New Point(0, 0), _
          New Point(Me.Width, 0), _
          Color.White, _
          Color.LightGreen)

        graphicsObj.FillRectangle(myBrush, Me.ClientRectangle)
        myBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Shows the note length set by the track bar, whose value in milliseconds is also Timer1's
    ''' interval: 1500 reads 1.5 Seconds, 1000 reads 1 Second, and 500 reads 0.5 of a Second.
    ''' </summary>
    Private Sub SoundTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SoundTrackBar.Scroll
        SoundLabel.Text = "Sound Time is " & (SoundTrackBar.Value / 1000) & " Seconds"
        If SoundTrackBar.Value = 1000 Then SoundLabel.Text = "Sound Time is 1 Second"
        If SoundTrackBar.Value < 1000 Then SoundLabel.Text = "Sound Time is " & (SoundTrackBar.Value / 1000) & " of a Second"
    End Sub

    ''' <summary>
    ''' Flips the switch images, then waits one second on Timer3 before hiding the form.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        PictureBox7.BackgroundImage = My.Resources.offswtch
        PictureBox6.BackgroundImage = My.Resources.toggledown
        Timer3.Interval = 1000
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Hide keeps the form and its state for the next showing; the images are reset so the switch
    ''' looks on again when the form reappears.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        Me.Hide()
        PictureBox7.BackgroundImage = My.Resources.onswitch
        PictureBox6.BackgroundImage = My.Resources.toggleup

    End Sub
    ''' <summary>
    ''' Keeps the two side boxes at 4.86% of the form width, as set in Load.
    ''' </summary>
    Private Sub ETScalesandChords_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        PictureBox4.Width = Int(0.0486 * Width)
        PictureBox8.Width = PictureBox4.Width

    End Sub

    ''' <summary>
    ''' Opens the PDF help file with whatever program the system associates with PDF files.
    ''' </summary>
    Private Sub PressF1ForHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressF1ForHelpToolStripMenuItem.Click
        Process.Start(Fappdata + "\data\Helpfiles\Chord and Scales Ear training.pdf")
    End Sub
End Class
