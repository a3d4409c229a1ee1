' Runs the question cycle of a music theory test form. Each question builder picks a random item
' from the "Testing on" list and a random checked root, looks the item up in the chords or scales
' table, and fills buildanswer with the expected notes or degrees. The user's entries sit in the
' FLanswer labels, and flansnumber marks the selected slot. The submit handler compares those
' labels slot by slot with buildanswer, in the way testtype selects. The builders also clear
' scalemusic and reset smcounter, which the timer walks to play one note per tick, while the list
' handlers fill the choice lists and reload saved tests from savedarray and rootselection.
Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a "notes in chord" question: each chord degree from the table is spelled from
    ''' roottype by Chord_degree, so the expected answers are note names rather than degrees.
    ''' </summary>
    Private Sub notesinchord()
        accidentalsetup("C")
        Intervalstaff.Refresh()
        Dim y As Integer
        Dim o As Integer
        ' Zeroing scalemusic stops the timer at once, since a 0 entry ends playback; smcounter
        ' returns to 1 because playback starts there.
        For y = 0 To 12
            scalemusic(y) = 0
        Next
        smcounter = 1
        ' Only testtype 3 draws a new chord and root here; for other types answer and roottype
        ' keep the values they already hold.
        If testtype = 3 Then
            For y = 1 To 12
                FLanswer(y).Text = ""
            Next
            flansnumber = 1
            Randomize()
            If Choicelistbox.Items.Count = 0 Then
                MsgBox("You need to import the selected chords into the 'Testing on' box!")
                Exit Sub
            End If
            Dim rooter As Integer
            Dim a As Integer
            Dim selectedconfirm As Integer = 0
            ' Confirms that at least one root is checked, because the Do loop below, which draws
            ' until it hits a checked root, would never end otherwise.
            For a = 0 To CheckedListBox1.Items.Count - 1
                If CheckedListBox1.GetItemChecked(a) Then selectedconfirm = 1
            Next
            If selectedconfirm = 0 Then
                MsgBox("You need to choose root notes to select from!")
                Exit Sub
            End If
            ' Rnd lies in [0,1), so Int(Rnd() * Count) is an index from 0 to Count - 1; with 5
            ' items, Rnd = 0.97 gives index 4.
            rooter = Int(Rnd() * Choicelistbox.Items.Count)
            answer = Choicelistbox.Items.Item(rooter)
            y = 0
            Do
                rooter = Int(Rnd() * CheckedListBox1.Items.Count)
            Loop Until CheckedListBox1.GetItemChecked(rooter)
            roottype = CheckedListBox1.Items.Item(rooter)
        End If
        ' Linear search on column 0 of chords with no upper bound, so answer must name a row in
        ' the table.
        While chords(y, 0) <> answer
            y = y + 1
        End While
        For o = 1 To 12
            FLanswer(o).BackColor = Color.Transparent
            FLanswer(o).ForeColor = Color.Black
            buildanswer(o) = ""
        Next
        ' Column 1 of a chords row holds its tone count and the degrees start in column 2, so a
        ' row with count 3 reads columns 2 to 4 into buildanswer(1) to buildanswer(3); later slots
        ' stay empty.
        For o = 2 To Val(chords(y, 1)) + 1
            If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked Then        'build answer for exercises with regular notes.
                buildanswer(o - 1) = Chord_degree(roottype, chords(y, o), "N")
            Else
                buildanswer(o - 1) = Chord_degree(roottype, chords(y, o), "Y")    'for exercises with doubles in them
            End If
        Next
        testlabel.Text = "Give me the correct notes in order for " & roottype & answer
    End Sub

    ''' <summary>
    ''' Builds a "degrees in scale" question, always drawing a new scale and root; the expected
    ''' answers are the table's degree strings copied unchanged.
    ''' </summary>
    Private Sub degreesinscale()
        accidentalsetup("C")
        Intervalstaff.Refresh()
        Dim o As Integer
        For o = 0 To 12
            scalemusic(o) = 0
        Next
        smcounter = 1
        For o = 1 To 12
            FLanswer(o).Text = ""
        Next
        flansnumber = 1
        Randomize()
        If Choicelistbox.Items.Count = 0 Then
            MsgBox("You need to import the selected scales into the 'Testing on' box!")
            Exit Sub
        End If
        Dim rooter As Integer
        Dim a As Integer
        Dim selectedconfirm As Integer = 0
        For a = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(a) Then selectedconfirm = 1
        Next
        If selectedconfirm = 0 Then
            MsgBox("You need to choose root notes to select from!")
            Exit Sub
        End If
        rooter = Int(Rnd() * Choicelistbox.Items.Count)
        answer = Choicelistbox.Items.Item(rooter)
        Do
            rooter = Int(Rnd() * CheckedListBox1.Items.Count)
        Loop Until CheckedListBox1.GetItemChecked(rooter)
        roottype = CheckedListBox1.Items.Item(rooter)
        Dim y As Integer = 0
        ' Same unbounded search as for chords: answer must match column 0 of some scales row.
        While scales(y, 0) <> answer
            y = y + 1
        End While
        For o = 1 To 12
            FLanswer(o).BackColor = Color.Transparent
            FLanswer(o).ForeColor = Color.Black
            buildanswer(o) = ""
        Next
        ' Scale rows share the chord layout, with the count in column 1 and the degrees from
        ' column 2 on.
        For o = 2 To Val(scales(y, 1)) + 1
            buildanswer(o - 1) = scales(y, o)
        Next
        testlabel.Text = "Give me the correct degrees in order for a " & answer & " scale"
    End Sub

    ''' <summary>
    ''' Builds a "degrees in chord" question like the scale version, reading the chords table and
    ''' copying its degree strings as they are.
    ''' </summary>
    Private Sub degreesinchord()
        accidentalsetup("C")
        Intervalstaff.Refresh()
        Dim o As Integer
        For o = 0 To 12
            scalemusic(o) = 0
        Next
        smcounter = 1
        For o = 1 To 12
            FLanswer(o).Text = ""
        Next
        flansnumber = 1
        Randomize()
        If Choicelistbox.Items.Count = 0 Then
            MsgBox("You need to import the selected chords into the 'Testing on' box!")
            Exit Sub
        End If
        Dim rooter As Integer
        Dim a As Integer
        Dim selectedconfirm As Integer = 0
        For a = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(a) Then selectedconfirm = 1
        Next
        If selectedconfirm = 0 Then
            MsgBox("You need to choose root notes to select from!")
            Exit Sub
        End If
        rooter = Int(Rnd() * Choicelistbox.Items.Count)
        answer = Choicelistbox.Items.Item(rooter)
        Do
            rooter = Int(Rnd() * CheckedListBox1.Items.Count)
        Loop Until CheckedListBox1.GetItemChecked(rooter)
        roottype = CheckedListBox1.Items.Item(rooter)
        Dim y As Integer = 0
        While chords(y, 0) <> answer
            y = y + 1
        End While
        For o = 1 To 12
            FLanswer(o).BackColor = Color.Transparent
            FLanswer(o).ForeColor = Color.Black
            buildanswer(o) = ""
        Next
        For o = 2 To Val(chords(y, 1)) + 1
            buildanswer(o - 1) = chords(y, o)
        Next
        testlabel.Text = "Give me the correct degrees in order for a " & answer & " chord"
    End Sub

    ''' <summary>
    ''' Selecting an answer slot highlights only that slot and stores its number in flansnumber;
    ''' empty slots are ignored, so only filled slots can be selected.
    ''' </summary>
    Private Sub Hilightanswerchange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ber As Label = sender
        Dim spnum As Integer
        Dim spstring As String
        If ber.Text = "" Then Exit Sub
        For spnum = 1 To 12
            FLanswer(spnum).BackColor = Color.Transparent
            FLanswer(spnum).ForeColor = Color.Black
        Next
        ber.BackColor = Color.Black
        ber.ForeColor = Color.AntiqueWhite
        ' The slot number comes from the label's name, so "flans7" gives 7, and every answer label
        ' must follow that naming.
        spstring = ber.Name.Replace("flans", "")
        flansnumber = Val(spstring)
    End Sub

    ''' <summary>
    ''' Copies the checked items of chooserListBox into Choicelistbox, the pool the question
    ''' builders draw from.
    ''' </summary>
    Private Sub populatebttn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles populatebttn.Click
        Dim index As Integer

        ' tester is cleared over indexes 0 to 200 and then filled at the same index as the source
        ' item, so unchecked positions stay empty rather than being packed together.
        For index = 0 To 200
            tester(index) = ""      'clearing out a temp array = the answer choice array
        Next
        count = 0
        count = chooserListBox.Items.Count
        Choicelistbox.Items.Clear()
        ' Only an empty chooser list is rejected; if items exist but none is checked,
        ' Choicelistbox stays empty and the builders later report it.
        If count < 1 Then
            MsgBox("You have to choose at least 2 items otherwise it's not really a test is it?")
        Else
            For index = 0 To count - 1
                If chooserListBox.GetItemChecked(index) Then
                    Choicelistbox.Items.Add(chooserListBox.Items(index).ToString)
                    tester(index) = chooserListBox.Items(index).ToString
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Unchecks every chooser item; the handler below checks every one.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim index As Integer
        With chooserListBox
            For index = 0 To .Items.Count - 1
                .SetItemChecked(index, False)
            Next
        End With
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim index As Integer
        With chooserListBox
            For index = 0 To .Items.Count - 1
                .SetItemChecked(index, True)
            Next
        End With
    End Sub


    ''' <summary>
    ''' For testtypes 1 and 2 the chosen item is mirrored into Label6, which the submit handler
    ''' compares with answer.
    ''' </summary>
    Private Sub Choicelistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choicelistbox.SelectedIndexChanged

        If testtype = 1 Or testtype = 2 Then
            Label6.Text = Choicelistbox.Text
        End If

    End Sub

    ''' <summary>
    ''' Grades the current question by testtype, and each branch writes its verdict to testlabel.
    ''' </summary>
    Private Sub submitbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submitbttn.Click
        Dim index As Integer
        ' MIDI note numbers run from 0 to 127, so this sends note off for every possible note on
        ' channel 0 before grading.
        For index = 0 To 127                'conducting a midi panic
            Note_Off(0, index)
        Next
        If testtype = 1 Then            '//==  this routine does the checking if only note name needs to be identified  ==//
            ' Both the root in Label5 and the name in Label6 must match; a correct root with the
            ' wrong chord still gives "Wrong!".
            If Label5.Text = roottype And Label6.Text = answer Then
                testlabel.Text = "Correct!" & "  You Indentified " & roottype & answer & " !"
            Else
                testlabel.Text = "Wrong!" & "  the answer was " & roottype & answer & " !"
            End If
        End If

        If testtype = 2 Then            '//== this routine checks if a specific spelling of a note is needed  ==//
            If Label5.Text = roottype And Label6.Text = answer Then
                testlabel.Text = "Correct!" & "  You Indentified " & roottype & " " & answer & " !"
            Else
                testlabel.Text = "Wrong!" & "  the answer was " & roottype & " " & answer & " !"
            End If
        End If

        ' All 12 slots are compared, including those past the answer's length, and flreal shows
        ' the expected entry per slot in green when SameNote returns "Y" and red otherwise.
        If testtype = 6 Or testtype = 3 Then            '//== does the checking of the exercises for if the normal spellings are needed (6 for degrees in a scale, 3 for notes in a chord) ==//
            FlowLayoutPanel2.Visible = True
            Dim anotherfl As Boolean = False
            For index = 1 To 12
                flreal(index).Text = buildanswer(index)
                If SameNote(buildanswer(index), FLanswer(index).Text) = "Y" Then
                    flreal(index).BackColor = Color.lightgreen
                Else
                    flreal(index).BackColor = Color.Red
                    FLanswer(index).BackColor = Color.Red
                    anotherfl = True
                End If
            Next
            If anotherfl Then
                testlabel.Text = "Incorrect! " & roottype & " " & answer & " is"
            Else
                testlabel.Text = "Correct!!!"
            End If
        End If

        ' Both the expected and the given entry go through Chord_degree from roottype with doubles
        ' allowed, so two different degree spellings count as equal when they give the same note.
        If testtype = 4 Or testtype = 5 Then            '//== does the checking for the presence of the notes in degree form for chords and scales (Double sharps or flats allowed) ==//
            FlowLayoutPanel2.Visible = True
            Dim anotherfl As Boolean = False
            For index = 1 To 12
                flreal(index).Text = buildanswer(index)
                If SameNote(Chord_degree(roottype, buildanswer(index), "Y"), Chord_degree(roottype, FLanswer(index).Text, "Y")) = "Y" Then
                    flreal(index).BackColor = Color.lightgreen
                Else
                    flreal(index).BackColor = Color.Red
                    FLanswer(index).BackColor = Color.Red
                    anotherfl = True
                End If
            Next
            If anotherfl Then
                testlabel.Text = "Incorrect! " & answer & " is"
            Else
                testlabel.Text = "Correct!!!"
            End If
        End If

        ' Only the first two slots are graded for this exercise.
        If testtype = 11 Then           '//== checks the multipluck exercises, comparing what was played to what was called. ==//
            FlowLayoutPanel2.Visible = True
            Dim anotherfl As Boolean = False
            For index = 1 To 2
                flreal(index).Text = buildanswer(index)
                If SameNote(buildanswer(index), FLanswer(index).Text) = "Y" Then
                    flreal(index).BackColor = Color.lightgreen
                Else
                    flreal(index).BackColor = Color.Red
                    FLanswer(index).BackColor = Color.Red
                    anotherfl = True
                End If
            Next
            If anotherfl Then
                testlabel.Text = "Incorrect! " & roottype & " " & answer & " is"
            Else
                testlabel.Text = "Correct!!!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays scalemusic one note per tick: each tick silences all notes, then sounds the entry at
    ''' smcounter at velocity 127 and advances. A 0 entry ends playback without disabling the timer,
    ''' so later ticks keep sending note offs and stop at the same 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim index As Integer
        For index = 0 To 127                'conducting a midi panic
            Note_Off(0, index)

        Next

        If scalemusic(smcounter) = 0 Then
            Exit Sub
        End If
        Note_On(0, scalemusic(smcounter), 127)
        smcounter = smcounter + 1
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' A test can only be saved under a non-empty name in Namer.
    ''' </summary>
    Private Sub Savebttn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebttn.Click
        If Namer.Text = "" Then
            MsgBox("Please Choose a name for your test")
        Else
            save_savebox()
        End If
    End Sub

    Private Sub deletebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebttn.Click
        If SavedBox.SelectedIndex = -1 Then
            MsgBox("You have to select a pattern from the list on the left to delete it")
        Else
            ' Only Yes goes on to delete; No and Cancel leave the test in place.
            If MsgBox("Are you really sure you want to delete this " & SavedBox.SelectedItem & " Test?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            delete_savebox(SavedBox.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Loads a saved test by name. In its savedarray row, column 0 holds the name, column 1 "True"
    ''' for a scales test or "False" for chords, column 2 the item count, and the items start at
    ''' column 3.
    ''' </summary>
    Private Sub SavedBox_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedBox.SelectedIndexChanged
        Choicelistbox.Items.Clear()
        Dim index As Integer
        Dim linum As Integer
        Dim chosen As String = SavedBox.Text
        linum = 0
        ' The search has no bound, so the selected name must exist in savedarray.
        While savedarray(linum, 0) <> chosen
            linum = linum + 1
        End While
        Namer.Text = chosen
        If savedarray(linum, 1) = "True" Then
            populate_scalelist()
            ScalesToolStripMenuItem.Checked = True
            ChordsToolStripMenuItem.Checked = False
        End If
        If savedarray(linum, 1) = "False" Then
            populate_chordlist()
            ChordsToolStripMenuItem.Checked = True
            ScalesToolStripMenuItem.Checked = False
        End If
        ' With a stored count of 4, columns 3 to 6 are added to Choicelistbox.
        For index = 3 To Val(savedarray(linum, 2)) + 2
            Choicelistbox.Items.Add(savedarray(linum, index))
        Next
        ' rootselection holds one flag per root for indexes 0 to 20: "1" checks the box, "0"
        ' unchecks it, and any other value leaves it as it is.
        For index = 0 To 20
            If rootselection(linum, index) = "1" Then
                CheckedListBox1.SetItemChecked(index, True)
            End If
            If rootselection(linum, index) = "0" Then
                CheckedListBox1.SetItemChecked(index, False)
            End If
        Next
    End Sub

End Class
