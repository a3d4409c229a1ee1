' Runs the theory test form's setup and grading: it builds the list of items a test draws from,
' saves and deletes named selections in TheoryCS.swc, picks a numeric testtype from the menu
' checks and the recog flag, and grades the answer buttons. The handlers share form-level state:
' tester and Choicelistbox hold the current selection, savedarray and rootselection hold every
' saved entry, and testtype, answering and flansnumber link question generation to checkanswer.
' recog and the menu checks must be set before testbttn_Click runs, and musicnote must set
' answering before a button press is graded.
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading
Imports System.IO
Imports System.Media
Imports System.Runtime.InteropServices

Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form


#Region "Create Lists and Test Information"
    '  This part of the Testing Form chooses what chords, scales, notes etc.. will be used in the test.
    Private Sub populatebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clears every tester slot first, because later writes only fill the positions of checked
        ' items and entries from an earlier selection would otherwise remain.
        For x = 0 To 200
            tester(x) = ""
        Next
        count = 0
        count = chooserListBox.Items.Count
        Choicelistbox.Items.Clear()
        ' This branch is taken only when the chooser list has no items at all; then nothing is
        ' copied.
        If count < 1 Then
            MsgBox("You have to choose at least 2 items otherwise it's not really a test is it?")
        Else
            For i = 0 To count - 1
                If chooserListBox.GetItemChecked(i) Then
                    Choicelistbox.Items.Add(chooserListBox.Items.Item(i).ToString)
                    ' tester is indexed by chooser position, not by checked order, so checking
                    ' items 2 and 5 fills tester(2) and tester(5) and leaves the slots between
                    ' them as "".
                    tester(i) = chooserListBox.Items.Item(i).ToString
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Unchecks every item in the chooser list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With chooserListBox
            For x = 0 To .Items.Count - 1
                .SetItemChecked(x, False)
            Next
        End With

    End Sub

    ''' <summary>
    ''' Checks every item in the chooser list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With chooserListBox
            For x = 0 To .Items.Count - 1
                .SetItemChecked(x, True)
            Next
        End With
    End Sub


    ''' <summary>
    ''' Hides each GroupBox1 button whose first or second character is "x" or "^"; "F#" stays
    ''' visible and "Fx" is hidden. musicnote skips the same markers when this option is checked.
    ''' </summary>
    Private Sub NoDoubleSharpsOrFlatsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDoubleSharpsOrFlatsToolStripMenuItem.Click
        IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Checked = False
        NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True
        For Each item As Control In Me.GroupBox1.Controls
            If Mid(item.Text, 1, 1) = "x" Then item.Visible = False
            If Mid(item.Text, 1, 1) = "^" Then item.Visible = False
            If Mid(item.Text, 2, 1) = "x" Then item.Visible = False
            If Mid(item.Text, 2, 1) = "^" Then item.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Shows only the buttons hidden by the opposite menu item; all other controls keep their
    ''' current visibility.
    ''' </summary>
    Private Sub IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Click

        IncludeDoubeSharpsAndDoubleFlatsToolStripMenuItem.Checked = True
        NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = False
        For Each item As Control In Me.GroupBox1.Controls
            If Mid(item.Text, 1, 1) = "x" Then item.Visible = True
            If Mid(item.Text, 1, 1) = "^" Then item.Visible = True
            If Mid(item.Text, 2, 1) = "x" Then item.Visible = True
            If Mid(item.Text, 2, 1) = "^" Then item.Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Switches to note recognition: the other test modes are unchecked and the interval panel is
    ''' hidden.
    ''' </summary>
    Private Sub MusicalNoteRecognitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicalNoteRecognitionToolStripMenuItem.Click
        ChordsToolStripMenuItem.Checked = False
        ScalesToolStripMenuItem.Checked = False
        DegreesToolStripMenuItem.Checked = False
        IntervalRecognitionToolStripMenuItem.Checked = False
        Panel1.Visible = False
        Intervalstaff.Refresh()

        DegreesToolStripMenuItem.Checked = False
        NotesToolStripMenuItem.Checked = True


        ' Each control in GroupBox1 receives the next field of choicenotes.txt as its caption, so
        ' the field order in the file must match the order of the controls collection.
        FileOpen(1, Fappdata & "\data\choicenotes.txt", OpenMode.Input)
        For Each item As Control In Me.GroupBox1.Controls
            Input(1, item.Text)
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Adds the current selection to the first row of savedarray with an empty name, then rewrites
    ''' the whole save file. Row layout: column 0 is the name, column 1 is "True" or "False" from
    ''' scalestrue, column 2 is the item count n, and columns 3 to n+2 are the items.
    ''' </summary>
    Private Sub save_savebox()
        Dim i As Integer
        Dim loop1, loop2 As Integer


        i = 0
        'This part finds the next available position in the Savedbox
        Do While savedarray(i, 0) <> "" 'Next available slot in the savedarray
            i = i + 1
        Loop
        ' This part is where I add the info to the savedbox
        savedarray(i, 0) = Namer.Text ' Adds the Nameing bit to the savedarray

        If scalestrue = True Then savedarray(i, 1) = "True"
        If scalestrue = False Then savedarray(i, 1) = "False"


        ' The count is stored as text and read back with Val when the row is written, so it sets
        ' how many columns each row writes.
        savedarray(i, 2) = Choicelistbox.Items.Count ' Adds the number of scale, chord sections selected to the savedbox.
        'this part adds the contents of the choicelistbox to the saved array
        For x = 0 To Choicelistbox.Items.Count - 1
            savedarray(i, x + 3) = Choicelistbox.Items(x)
        Next
        ' This part adds the checked state of the root checklistbox to the rootselection array
        For x = 0 To 20
            ' Stores the first 21 root check states as "1" or "0", one flag per position.
            If CheckedListBox1.GetItemChecked(x) = True Then rootselection(i, x) = "1"
            If CheckedListBox1.GetItemChecked(x) = False Then rootselection(i, x) = "0"
        Next

        ' OpenMode.Output truncates the file, so every non-empty row from 0 to 100 is written
        ' again in row order. For example, a row named "Major" with 2 items writes 5 fields
        ' (columns 0 to 4) and then 21 root flags.
        FileOpen(1, Fappdata & "\data\TheoryCS.swc", OpenMode.Output)
        For loop1 = 0 To 100
            If savedarray(loop1, 0) <> "" Then
                For loop2 = 0 To Val(savedarray(loop1, 2)) + 2
                    Write(1, savedarray(loop1, loop2))
                Next
                For x = 0 To 20
                    Write(1, rootselection(loop1, x))
                Next
            End If
        Next
        FileClose(1)
        populate_savedbox()
    End Sub

    ''' <summary>
    ''' Rewrites the save file in the same layout as save_savebox but leaves out every row whose
    ''' name equals entryName, duplicates included. savedarray itself is not changed here; only the
    ''' file omits the entry.
    ''' </summary>
    Private Sub delete_savebox(ByVal entryName As String)
        Dim u As Integer
        Dim loop1, loop2, filenumber As Integer


        u = 1
        filenumber = 2
        u = u - 1
        ' This part removes the selected part of savedarray and records the remaining data of the saved array to TheoryCS.swc overwriting the original file
        FileOpen(1, Fappdata & "\data\TheoryCS.swc", OpenMode.Output)
        For loop1 = 0 To 100
            If savedarray(loop1, 0) <> "" And savedarray(loop1, 0) <> entryName Then
                For loop2 = 0 To Val(savedarray(loop1, 2)) + 2
                    Write(1, savedarray(loop1, loop2))
                Next
                For x = 0 To 20
                    Write(1, rootselection(loop1, x))
                Next
            End If
        Next
        FileClose(1)
        populate_savedbox()
    End Sub


    ''' <summary>
    ''' Fills the chooser with the names in column 0 of scales, from row 1 to scalenumber; row 0 is
    ''' not listed.
    ''' </summary>
    Private Sub populate_scalelist()
        With chooserListBox
            .Items.Clear()
            For p = 1 To scalenumber
                .Items.Add(scales(p, 0))
            Next

        End With
    End Sub
    ''' <summary>
    ''' Fills the chooser with chord names in the same way, from row 1 to chordnumber.
    ''' </summary>
    Private Sub populate_chordlist()
        With chooserListBox
            .Items.Clear()
            For p = 1 To chordnumber
                .Items.Add(chords(p, 0).ToString)
            Next

        End With
    End Sub
#End Region
#Region "Testing"

    ''' <summary>
    ''' Input reads a single delimited field, so the rich text box receives only the first field of
    ''' info.swc.
    ''' </summary>
    Private Sub InforrmationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InforrmationToolStripMenuItem.Click
        Info.Show()
        FileOpen(1, Fappdata & "\data\info.swc", OpenMode.Input)
        Input(1, Info.RichTextBox1.Text)
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Resets the result label and sends Note_Off for all 128 MIDI note numbers on channel 0, so no
    ''' sound carries over from the previous question.
    ''' </summary>
    Private Sub testbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testbttn.Click
        testlabel.Text = "Test Waiting"
        FlowLayoutPanel2.Visible = False
        Timer1.Enabled = False
        For x As Integer = 0 To 127
            Midi.Note_Off(0, x)
        Next
        ' The checks run in sequence and a later match overwrites an earlier one. Chords and Notes
        ' checked with recog False gives 3; a checked guide-tones item always ends as 11.
        If MusicalNoteRecognitionToolStripMenuItem.Checked = True Then testtype = 0
        If ChordsToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = True And recog = True Then testtype = 1 ' Chord Degree
        If ChordsToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = False And recog = False Then testtype = 5 ' chord name in degrees
        If ChordsToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = False And recog = True Then testtype = 8 ' chord degree

        If ChordsToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = True And recog = False Then testtype = 3 ' chord name in Notes
        If ScalesToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = True And recog = True Then testtype = 2 ' Scale Degree
        If ScalesToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = False And recog = False Then testtype = 4 ' degrees in scale
        If ScalesToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = False And recog = True Then testtype = 9 ' scale degree

        If ScalesToolStripMenuItem.Checked = True And NotesToolStripMenuItem.Checked = True And recog = False Then testtype = 6 ' Notes in scale
        If IntervalRecognitionToolStripMenuItem.Checked = True And recog = True Then testtype = 7
        If IntervalRecognitionToolStripMenuItem.Checked = True And recog = False Then testtype = 10

        If LearnGuideTones3And7ToolStripMenuItem.Checked = True Then testtype = 11

        ' Shows the chosen test number in TextBox1.
        TextBox1.Text = testtype
        ' Types 7 and 10 are assigned above but have no call in this dispatch.
        If testtype = 0 Then musicnote()
        If testtype = 1 Then displaychord()
        If testtype = 2 Then displayscale("")
        If testtype = 6 Then notesinscale()
        If testtype = 3 Then notesinchord()
        If testtype = 4 Then degreesinscale()
        If testtype = 5 Then degreesinchord()
        If testtype = 8 Then chorddegree()
        If testtype = 9 Then scaledegree()
        If testtype = 11 Then guidetones()
    End Sub

    ''' <summary>
    ''' Draws one random note on the staff and stores its letter and accidental in answering, which
    ''' checkanswer compares against when testtype is 0.
    ''' </summary>
    Private Sub musicnote()
        Dim t As Integer
        Dim tone As Integer
        Dim singlenotetone As Object
        Dim note As String
        Dim total As Integer
        Dim under As String
        DegreesToolStripMenuItem.Checked = False
        NotesToolStripMenuItem.Checked = True

        FileOpen(1, Fappdata & "\data\choicenotes.txt", OpenMode.Input)
        For Each item As Control In Me.GroupBox1.Controls
            Input(1, item.Text)
        Next
        FileClose(1)
        Me.Intervalstaff.Refresh()
        tone = 0
        total = 0

        For t = 0 To 127 'Turning off notes
            Midi.Note_Off(0, t)
        Next
        Do
            Randomize()
            ' Int(Rnd() * testrange) gives an index from 0 to testrange - 1; a testrange of 30
            ' yields a row from 0 to 29 of notevalues.
            tone = Int(Rnd() * testrange)
            singlenotetone = New singlecrotchet()
            note = notevalues(tone, 0)
            singlenotetone.notenames = note
            singlenotetone.length = 20
            singlenotetone.ledger = noteledger(note)
            singlenotetone.height = noteheight(note)
            singlenotetone.dot = False
            singlenotetone.dotonline = noteonline(note)
            singlenotetone.accidental = ""
            singlenotetone.xposition = 150
            pitch = Val(notetone(note))


            ' Removes the octave digits 0 to 3, so "Bb3" becomes "Bb"; that string is the expected
            ' answer.
            under = note
            If under = Nothing Then under = ""
            under = under.Replace("1", "")
            under = under.Replace("2", "")
            under = under.Replace("3", "")
            under = under.Replace("0", "")
            answering = under ' Grabs the answer without the complications.
            ' Removing every occurrence of the first letter leaves only the accidental: "Bb" gives
            ' "b" and "C" gives "".
            under = under.Replace(Mid(under, 1, 1), "")

            singlenotetone.accidental = under
            ' When double accidentals are excluded, a note marked "x" or "^" is discarded and a
            ' new note is drawn.
            If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                If under = "x" Or under = "^" Then Continue Do
            End If
            Exit Do
        Loop
        ' The stem direction comes from the note height. In treble, a height of 77 or less sets up
        ' to "True" and a greater height sets "False". In bass, the threshold for "True" is 83 or
        ' less.
        If TrebleToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 77 Then singlenotetone.up = "True"
            If Val(noteheight(note)) > 77 Then singlenotetone.up = "False"
        End If
        If BassToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 83 Then singlenotetone.up = "True"
            If Val(noteheight(note)) > 84 Then singlenotetone.up = "False"
        End If


        ' The note is played at full velocity 127 on channel 0 only while PlaynoteCB is checked.
        singlenotetone.drawsinglecrotchet(Intervalstaff) ' draws the note on the monitor
        ' Plays the notes on the notepiano. This is important for learning to hear the pitches.
        If PlaynoteCB.Checked = True Then Midi.Note_On(0, pitch, 127)

    End Sub


    ''' <summary>
    ''' Grades or records a button press according to testtype; the button caption is the answer
    ''' given.
    ''' </summary>
    Private Sub checkanswer(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pully As Button
        Dim pressed As String
        If testtype = 0 Then 'Musical note recognition
            pully = CType(sender, Button)
            pressed = pully.Text
            If pressed = answering Then
                testlabel.Text = "CORRECT. The note is " & pressed
            Else
                testlabel.Text = "Wrong. The note is " & answering & " not " & pressed

            End If
        End If

        ' For types 1 and 2 the press is only shown in Label5; no grading happens here.
        If testtype = 1 Or testtype = 2 Then ' scale or chord degree
            pully = CType(sender, Button)
            pressed = pully.Text
            Me.Label5.Text = pressed
        End If

        ' For multi-answer types, each press fills the next FLanswer slot. The index stops at 12,
        ' so presses after that keep overwriting slot 12.
        If testtype = 3 Or testtype = 6 Or testtype = 4 Or testtype = 5 Or testtype = 11 Then
            pully = CType(sender, Button)
            pressed = pully.Text
            FLanswer(flansnumber).Text = pressed
            If flansnumber < 12 Then flansnumber = flansnumber + 1 ' 12 is the maximum number of answers for these test options.
        End If

        ' Degree answers are compared with answering, and the degree display mode is forced on.
        If testtype = 8 Or testtype = 9 Then
            DegreesToolStripMenuItem.Checked = True
            NotesToolStripMenuItem.Checked = False
            pully = CType(sender, Button)
            pressed = pully.Text
            If pressed = answering Then
                testlabel.Text = "CORRECT! The degree is " & pressed

            Else
                testlabel.Text = "Wrong. The degree is " & answering & " not " & pressed
            End If


            DegreesToolStripMenuItem.Checked = True
            NotesToolStripMenuItem.Checked = False
        End If

    End Sub

#End Region
#Region "Interval Recognition Form"

    ''' <summary>
    ''' Selects interval recognition and shows the interval panel; the guide-tone item is not
    ''' unchecked here.
    ''' </summary>
    Private Sub IntervalRecognitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntervalRecognitionToolStripMenuItem.Click
        ChordsToolStripMenuItem.Checked = False
        MusicalNoteRecognitionToolStripMenuItem.Checked = False
        ScalesToolStripMenuItem.Checked = False
        IntervalRecognitionToolStripMenuItem.Checked = True
        Panel1.Visible = True
    End Sub
    ''' <summary>
    ''' Sets recog to True, which selects the recognition variants (types 1, 2, 7, 8, 9) in
    ''' testbttn_Click.
    ''' </summary>
    Private Sub RecognizeOnTheStaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecognizeOnTheStaveToolStripMenuItem.Click
        BuildFromTheChooseboxToolStripMenuItem.Checked = False
        RecognizeOnTheStaveToolStripMenuItem.Checked = True
        LearnGuideTones3And7ToolStripMenuItem.Checked = False
        recog = True
    End Sub
    ''' <summary>
    ''' Sets recog to False, which selects the build-from-list variants (types 3, 4, 5, 6, 10).
    ''' </summary>
    Private Sub BuildFromTheChooseboxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildFromTheChooseboxToolStripMenuItem.Click
        RecognizeOnTheStaveToolStripMenuItem.Checked = False
        BuildFromTheChooseboxToolStripMenuItem.Checked = True
        LearnGuideTones3And7ToolStripMenuItem.Checked = False
        recog = False
    End Sub

#End Region

End Class
