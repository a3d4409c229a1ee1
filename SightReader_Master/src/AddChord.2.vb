' Builds a custom chord or scale on a form from interval checkboxes, a fretboard of note controls
' and a stored chord table, and can play the result as a MIDI arpeggio. SetControlArray fills
' fretArray with the fretboard controls and fills frets, which maps each note to its positions on
' the fretboard. fretcolor turns the mark at one fretboard position into checking or unchecking
' that note's interval box relative to the key; the box handlers in turn call surffretboard or
' cleannote. loadscale reads a row of chords back into the boxes, and save_scale rewrites the keys
' and scales tables to a flat file. To play, Button3 first sets transpose, then player1 fills
' playing, num_notes and player and sounds the first note, and each Timer1 tick moves on to the
' next note.
Partial Public Class AddChord
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills fretArray with 96 controls at indices 0–95 and fills frets, a 12-row lookup. Each
    ''' frets row is a note, with row 0 for E through row 11 for Eb following the control names, and
    ''' it holds the fretArray indices where that note sits.
    ''' </summary>
    Sub SetControlArray()

        Dim J As Integer
        Dim I As Integer


        ' The blank marker 100 is outside 0–95, so it never matches a real fretArray index. Only
        ' rows 0, 1 and 3 fill all nine slots; the other rows keep 100 in their tail slots.
        For J = 0 To 11 Step 1
            For I = 0 To 8 Step 1
                frets(J, I) = 100   'initialize array to blank
            Next I
        Next J


        ' The indices are not one plain chromatic run: after G11 at 15 the next is A2 at 16. This
        ' means frets must be read against these exact indices and cannot be computed by adding
        ' 12.
        fretArray(0) = E1
        fretArray(1) = F1
        fretArray(2) = Gb1
        fretArray(3) = G1
        fretArray(4) = Ab1
        fretArray(5) = A1
        fretArray(6) = Bb1
        fretArray(7) = B1
        fretArray(8) = C1
        fretArray(9) = Db1
        fretArray(10) = D1
        fretArray(11) = Eb1
        fretArray(12) = E11
        fretArray(13) = F11
        fretArray(14) = Gb11
        fretArray(15) = G11
        fretArray(16) = A2
        fretArray(17) = Bb2
        fretArray(18) = B2
        fretArray(19) = C2
        fretArray(20) = Db2
        fretArray(21) = D2
        fretArray(22) = Eb2
        fretArray(23) = E2
        fretArray(24) = F2
        fretArray(25) = Gb2
        fretArray(26) = G2
        fretArray(27) = Ab2
        fretArray(28) = A21
        fretArray(29) = Bb21
        fretArray(30) = B21
        fretArray(31) = C21
        fretArray(32) = D3
        fretArray(33) = Eb3
        fretArray(34) = E3
        fretArray(35) = F3
        fretArray(36) = Gb3
        fretArray(37) = G3
        fretArray(38) = Ab3
        fretArray(39) = A3
        fretArray(40) = Bb3
        fretArray(41) = B3
        fretArray(42) = C3
        fretArray(43) = Db3
        fretArray(44) = D31
        fretArray(45) = Eb31
        fretArray(46) = E31
        fretArray(47) = F31
        fretArray(48) = G4
        fretArray(49) = Ab4
        fretArray(50) = A4
        fretArray(51) = Bb4
        fretArray(52) = B4
        fretArray(53) = C4
        fretArray(54) = Db4
        fretArray(55) = D4
        fretArray(56) = Eb4
        fretArray(57) = E4
        fretArray(58) = F4
        fretArray(59) = Gb4
        fretArray(60) = G41
        fretArray(61) = Ab41
        fretArray(62) = A41
        fretArray(63) = Bb41
        fretArray(64) = B5
        fretArray(65) = C5
        fretArray(66) = Db5
        fretArray(67) = D5
        fretArray(68) = Eb5
        fretArray(69) = E5
        fretArray(70) = F5
        fretArray(71) = Gb5
        fretArray(72) = G5
        fretArray(73) = Ab5
        fretArray(74) = A5
        fretArray(75) = Bb5
        fretArray(76) = B51
        fretArray(77) = C51
        fretArray(78) = Db51
        fretArray(79) = D51
        fretArray(80) = E6


        ' Each row lists its indices in ascending order. For example, row 4 is 4, 27, 38, 49, 61,
        ' 73, 84, which are the controls Ab1, Ab2, Ab3, Ab4, Ab41, Ab5 and Ab6. The later
        ' fretArray assignments mixed in below each write a distinct index, so their order does
        ' not matter.
        frets(0, 0) = 0      'setup fretboardlocator array E to E6
        frets(0, 1) = 12
        frets(0, 2) = 23
        frets(0, 3) = 34
        frets(0, 4) = 46
        frets(0, 5) = 57
        frets(0, 6) = 69
        frets(0, 7) = 80
        frets(0, 8) = 92
        fretArray(81) = F6
        frets(1, 0) = 1
        frets(1, 1) = 13
        frets(1, 2) = 24
        frets(1, 3) = 35
        frets(1, 4) = 47
        frets(1, 5) = 58
        frets(1, 6) = 70
        frets(1, 7) = 81
        frets(1, 8) = 93
        fretArray(82) = Gb6
        frets(2, 0) = 2
        frets(2, 1) = 14
        frets(2, 2) = 25
        frets(2, 3) = 36
        frets(2, 4) = 59
        frets(2, 5) = 71
        frets(2, 6) = 82
        frets(2, 7) = 94
        fretArray(83) = G6
        frets(3, 0) = 3
        frets(3, 1) = 15
        frets(3, 2) = 26
        frets(3, 3) = 37
        frets(3, 4) = 48
        frets(3, 5) = 60
        frets(3, 6) = 72
        frets(3, 7) = 83
        frets(3, 8) = 95
        fretArray(84) = Ab6
        frets(4, 0) = 4
        frets(4, 1) = 27
        frets(4, 2) = 38
        frets(4, 3) = 49
        frets(4, 4) = 61
        frets(4, 5) = 73
        frets(4, 6) = 84
        fretArray(85) = A6
        frets(5, 0) = 5
        frets(5, 1) = 16
        frets(5, 2) = 28
        frets(5, 3) = 39
        frets(5, 4) = 50
        frets(5, 5) = 62
        frets(5, 6) = 74
        frets(5, 7) = 85
        fretArray(86) = Bb6
        frets(6, 0) = 6
        frets(6, 1) = 17
        frets(6, 2) = 29
        frets(6, 3) = 40
        frets(6, 4) = 51
        frets(6, 5) = 63
        frets(6, 6) = 75
        frets(6, 7) = 86
        fretArray(87) = B6
        frets(7, 0) = 7
        frets(7, 1) = 18
        frets(7, 2) = 30
        frets(7, 3) = 41
        frets(7, 4) = 52
        frets(7, 5) = 64
        frets(7, 6) = 76
        frets(7, 7) = 87
        fretArray(88) = C6
        frets(8, 0) = 8
        frets(8, 1) = 19
        frets(8, 2) = 31
        frets(8, 3) = 42
        frets(8, 4) = 53
        frets(8, 5) = 65
        frets(8, 6) = 77
        frets(8, 7) = 88
        fretArray(89) = Db6
        frets(9, 0) = 9
        frets(9, 1) = 20
        frets(9, 2) = 43
        frets(9, 3) = 54
        frets(9, 4) = 66
        frets(9, 5) = 78
        frets(9, 6) = 89
        fretArray(90) = D6
        frets(10, 0) = 10
        frets(10, 1) = 21
        frets(10, 2) = 32
        frets(10, 3) = 44
        frets(10, 4) = 55
        frets(10, 5) = 67
        frets(10, 6) = 79
        frets(10, 7) = 90
        fretArray(91) = Eb6
        frets(11, 0) = 11
        frets(11, 1) = 22
        frets(11, 2) = 33
        frets(11, 3) = 45
        frets(11, 4) = 56
        frets(11, 5) = 68
        frets(11, 6) = 91
        fretArray(92) = E61
        fretArray(93) = F61
        fretArray(94) = Gb61
        fretArray(95) = G61

    End Sub

    ''' <summary>
    ''' Mirrors one fretboard position, INDEXER, into the interval boxes. When Vfretboard1 at that
    ''' position is 0, it checks the box for the note's degree in Keylist.Text; otherwise it
    ''' unchecks that box. The first matching degree exits, and a degree with no box, such as "1",
    ''' changes nothing.
    ''' </summary>
    Private Sub fretcolor()
        Dim triad As String
        Dim note As String
        Dim i As Integer
        If Vfretboard1(INDEXER) = 0 Then
            note = addchordfretboardnotes(INDEXER)
            For i = 1 To 7 Step 1     'assumes symbols in third position after letter Ab#9,AbMaj,Abdim,AbMin or Ab7
                triad = keys(0, i)
                If SameNote(triad, note) = "Y" Then 'found a notename match
                    If EnharmonicCheckbox.Checked = True And Strings.Right(triad, 1) = "x" Then

                    Else

                    End If


                End If
            Next
            ' The note is respelled to match Button7's "#" or "b" before Deduce_degree, so the
            ' degree name follows the chosen spelling.
            If Button7.Text = "#" Then note = swap_notes(note, "#")  'gettting note name for color comparison
            If Button7.Text = "b" Then note = swap_notes(note, "b")  'gettting note name for color comparison
            Dim triadname = Deduce_degree(Keylist.Text, note)   'calculates chord tone #'s
            ' "b9" and "b2" both set Flat9, since one box stands for that pitch. An actual change
            ' of Checked raises that box's CheckedChanged handler.
            If triadname = "b9" Then
                Me.Flat9.Checked = True
                Exit Sub
            End If
            If triadname = "b2" Then
                Me.Flat9.Checked = True
                Exit Sub
            End If
            If triadname = "2" Then
                Me.twobox.Checked = True
                Exit Sub
            End If
            If triadname = "9" Then
                Me.nine.Checked = True
                Exit Sub
            End If
            If triadname = "b3" Then
                Me.FlatThree.Checked = True
                Exit Sub
            End If
            If triadname = "#9" Then
                Me.Sharp9.Checked = True
                Exit Sub
            End If
            If triadname = "3" Then
                Me.Three.Checked = True
                Exit Sub
            End If
            If triadname = "4" Then
                Me.Four.Checked = True
                Exit Sub
            End If
            If triadname = "11" Then
                Me.eleven.Checked = True
                Exit Sub
            End If
            If triadname = "b5" Then
                Me.Flat5.Checked = True
                Exit Sub
            End If
            If triadname = "#11" Then
                Me.Sharp11.Checked = True
                Exit Sub
            End If
            If triadname = "5" Then
                Me.Five.Checked = True
                Exit Sub
            End If
            If triadname = "#5" Then
                Me.Sharp5.Checked = True
                Exit Sub
            End If
            If triadname = "b6" Then
                Me.Flat6.Checked = True
                Exit Sub
            End If
            If triadname = "6" Then
                Me.Six.Checked = True
                Exit Sub
            End If
            If triadname = "13" Then
                Me.Thirteen.Checked = True
                Exit Sub
            End If
            If triadname = "b7" Then
                Me.Flat7.Checked = True
                Exit Sub
            End If
            If triadname = "7" Then
                Me.Seven.Checked = True
                Exit Sub
            End If



        Else
            'single clicked on unselected button
            If Vfretboard1(INDEXER) <> 0 Then

                note = addchordfretboardnotes(INDEXER)

                For i = 1 To 7 Step 1     'assumes symbols in third position after letter Ab#9,AbMaj,Abdim,AbMin or Ab7
                    triad = keys(0, i)
                    If SameNote(triad, note) = "Y" Then 'found a notename match
                        If EnharmonicCheckbox.Checked = True And Strings.Right(triad, 1) = "x" Then

                        Else

                        End If


                    End If
                Next


                ' Same degree lookup as the branch above, but this one clears the box. Again, b9
                ' and b2 share Flat9.
                Dim triadname = Deduce_degree(Keylist.Text, note)   'calculates chord tone #'s
                If triadname = "b9" Then
                    Me.Flat9.Checked = False
                    Exit Sub
                End If
                If triadname = "b2" Then
                    Me.Flat9.Checked = False
                    Exit Sub
                End If
                If triadname = "2" Then
                    Me.twobox.Checked = False
                    Exit Sub
                End If
                If triadname = "9" Then
                    Me.nine.Checked = False
                    Exit Sub
                End If
                If triadname = "b3" Then
                    Me.FlatThree.Checked = False
                    Exit Sub
                End If
                If triadname = "#9" Then
                    Me.Sharp9.Checked = False
                    Exit Sub
                End If
                If triadname = "3" Then
                    Me.Three.Checked = False
                    Exit Sub
                End If
                If triadname = "4" Then
                    Me.Four.Checked = False
                    Exit Sub
                End If
                If triadname = "11" Then
                    Me.eleven.Checked = False
                    Exit Sub
                End If
                If triadname = "b5" Then
                    Me.Flat5.Checked = False
                    Exit Sub
                End If
                If triadname = "#11" Then
                    Me.Sharp11.Checked = False
                    Exit Sub
                End If
                If triadname = "5" Then
                    Me.Five.Checked = False
                    Exit Sub
                End If
                If triadname = "#5" Then
                    Me.Sharp5.Checked = False
                    Exit Sub
                End If
                If triadname = "b6" Then
                    Me.Flat6.Checked = False
                    Exit Sub
                End If
                If triadname = "6" Then
                    Me.Six.Checked = False
                    Exit Sub
                End If
                If triadname = "13" Then
                    Me.Thirteen.Checked = False
                    Exit Sub
                End If
                If triadname = "b7" Then
                    Me.Flat7.Checked = False
                    Exit Sub
                End If
                If triadname = "7" Then
                    Me.Seven.Checked = False
                    Exit Sub
                End If
            End If
        End If
    End Sub


    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        cleannote("b9")
    End Sub

    ''' <summary>
    ''' Runs on every CheckedChanged of clearb3, whether it was turned on or off. It clears both
    ''' names of that pitch, #9 and b3.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clearb3.CheckedChanged

        cleannote("#9")
        cleannote("b3")
    End Sub

    ''' <summary>
    ''' b5 and #11 are cleared together as one pitch, each time Clearb5 changes.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clearb5.CheckedChanged

        cleannote("b5")
        cleannote("#11")
    End Sub

    ''' <summary>
    ''' #5 and b6 are the same pitch, so both names are cleared whenever ClearS5 changes.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearS5.CheckedChanged
        cleannote("#5")
        cleannote("b6")
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cleannote("b7")

    End Sub

    ''' <summary>
    ''' Flips between "#" and "b". Any other text is left as it is, and then fretcolor does no
    ''' respelling.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Button7.Text = "#" Then
            Button7.Text = "b"
        Else
            If Button7.Text = "b" Then
                Button7.Text = "#"
            Else
            End If
        End If
    End Sub


    'saving custom scale to flat file
    Private Sub save_scale()
        Dim i, I1 As Integer
        ' Output mode rewrites the file: the 20 key rows, then the saved scales. File number 1
        ' must not be open elsewhere while this runs.
        FileOpen(1, Fappdata & "\data\scale.txt", OpenMode.Output)

        ' Writes rows 1 to 20 of keys, seven fields each, in row order; row 0 is not written.
        ' keynames is refreshed from column 1 of each row, so the names match what was saved.
        For i = 1 To 20 Step 1
            For I1 = 1 To 7 Step 1
                Write(1, keys(i, I1))

            Next
            keynames(i) = keys(i, 1) 'added that line here due to the 23rd row import on a custom type and not built in
        Next
        ' The scales table goes into the same open file number 1 after the keys, so this call must
        ' come before FileClose.
        writetable(1, scales, 2, 0, 0, Nothing)

        FileClose(1)
    End Sub

    Private Sub SaveBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        ' Both checks run before makechord, so it never runs without a list selection or a name.
        If Chordslistbox.SelectedIndex = -1 Then
            MsgBox("Please choose a scale on the left to insert this new scale underneath")
            Exit Sub
        End If
        If NameText.Text = "" Then
            MsgBox("Please Choose a name for your scale")
            Exit Sub
        End If


        makechord()
    End Sub

    ''' <summary>
    ''' Clears all fretboard marks and interval boxes, then checks the boxes stored for the chord
    ''' selected in Chordslistbox. Each box that changes raises its handler, so unchecking can call
    ''' cleannote.
    ''' </summary>
    Private Sub loadscale()

        Dim scale5 As Integer
        Dim chordindex2 As Integer
        Dim chordindex3 As Integer
        Dim Interval As String
        Dim i As Integer

        For i = 0 To 95 Step 1
            Vfretboard1(i) = 0
        Next

        twobox.Checked = False
        Flat9.Checked = False
        Three.Checked = False
        FlatThree.Checked = False
        Sharp9.Checked = False
        clearb3.Checked = False
        Four.Checked = False
        Sharp11.Checked = False
        Flat5.Checked = False
        Clearb5.Checked = False
        Five.Checked = False
        Sharp5.Checked = False
        Flat6.Checked = False
        ClearS5.Checked = False
        Six.Checked = False
        Thirteen.Checked = False
        Clear6.Checked = False
        Flat7.Checked = False
        Three.Checked = False
        Seven.Checked = False
        nine.Checked = False
        eleven.Checked = False


        rootnote_change()

        ' chords rows are one ahead of list positions, so list item 0 reads row 1. In a row,
        ' column 0 is the name, column 1 the note count, columns 2 to count+1 the intervals, and
        ' the next column the description.
        scale5 = Chordslistbox.SelectedIndex + 1
        NameText.Text = chords(scale5, 0)
        chordindex2 = Val(chords(scale5, 1)) 'how many notes

        For chordindex3 = 1 To chordindex2 Step 1
            Interval = chords(scale5, chordindex3 + 1)

            ' "1" is the root and has no box. "#4" and "#11" both check Sharp11. Any interval text
            ' not listed here is skipped.
            If Interval = "1" Then

            ElseIf Interval = "b9" Then
                Flat9.Checked = True

            ElseIf Interval = "9" Then
                nine.Checked = True

            ElseIf Interval = "2" Then
                twobox.Checked = True

            ElseIf Interval = "b3" Then
                FlatThree.Checked = True

            ElseIf Interval = "#9" Then
                Sharp9.Checked = True

            ElseIf Interval = "3" Then
                Three.Checked = True

            ElseIf Interval = "4" Then
                Four.Checked = True

            ElseIf Interval = "b5" Then
                Flat5.Checked = True
            ElseIf Interval = "#4" Then
                Sharp11.Checked = True 'all the same
            ElseIf Interval = "5" Then
                Five.Checked = True
            ElseIf Interval = "#5" Then
                Sharp5.Checked = True
            ElseIf Interval = "b6" Then
                Flat6.Checked = True
            ElseIf Interval = "6" Then
                Six.Checked = True
            ElseIf Interval = "11" Then
                eleven.Checked = True
            ElseIf Interval = "#11" Then
                Sharp11.Checked = True
            ElseIf Interval = "13" Then
                Thirteen.Checked = True
            ElseIf Interval = "b7" Then
                Flat7.Checked = True
            ElseIf Interval = "7" Then
                Seven.Checked = True
            End If
        Next

        ' After the loop, chordindex3 is count+1, so this reads column count+2. For example, 3
        ' intervals in columns 2–4 leave chordindex3 at 4, and the description comes from column
        ' 5. A count that Val reads as 0 skips the loop and reads column 2.
        DescriptionText.Text = chords(scale5, chordindex3 + 1)
        defaultpopulate = Chordslistbox.Items.Count  'resetting flag that has to be forced back to default
        populate_chordlist() 'rebuilds big list for database searches
    End Sub

    Private Sub LoadBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadBtn.Click
        loadscale()

    End Sub


    ''' <summary>
    ''' When fretclicker is True, checking does not call surffretboard. Unchecking always calls
    ''' cleannote for "13".
    ''' </summary>
    Private Sub Thirteen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Thirteen.CheckedChanged
        If Thirteen.Checked = True Then
            If fretclicker = False Then
                surffretboard("13")
            End If
        Else
            cleannote("13")
        End If
    End Sub

    ''' <summary>
    ''' Sets transpose to the root's MIDI note number. C to D# give 60–63 and E to B give 52–59, so
    ''' a matched root lies between 52 and 63. If no name matches, transpose keeps its previous
    ''' value.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        If SameNote(Keylist.Text, "C") = "Y" Then transpose = 60
        If SameNote(Keylist.Text, "C#") = "Y" Then transpose = 61
        If SameNote(Keylist.Text, "D") = "Y" Then transpose = 62
        If SameNote(Keylist.Text, "D#") = "Y" Then transpose = 63
        If SameNote(Keylist.Text, "E") = "Y" Then transpose = 52
        If SameNote(Keylist.Text, "F") = "Y" Then transpose = 53
        If SameNote(Keylist.Text, "F#") = "Y" Then transpose = 54
        If SameNote(Keylist.Text, "G") = "Y" Then transpose = 55
        If SameNote(Keylist.Text, "G#") = "Y" Then transpose = 56
        If SameNote(Keylist.Text, "A") = "Y" Then transpose = 57
        If SameNote(Keylist.Text, "A#") = "Y" Then transpose = 58
        If SameNote(Keylist.Text, "B") = "Y" Then transpose = 59
        ' Finds the key's position in ChromaticLine. The loop has no upper bound, so Keylist.Text
        ' must match some entry.
        Do While SameNote(Keylist.Text, ChromaticLine(i)) <> "Y"
            i = i + 1
        Loop
        player1(i)
    End Sub
    Private Sub TempoTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TempoTrackBar.Scroll
        ' player1 and every Timer1 tick read tempo, so a change here alters the speed of a playing
        ' arpeggio from its next note on.
        tempo = TempoTrackBar.Value
        Tempo_label.Text = tempo

    End Sub
    Private Sub Notespeed_list_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notespeed_list.SelectedIndexChanged
        ' 60000 is the number of milliseconds in a minute, and each shorter note value halves it.
        ' notespeed / tempo is then one note's length in ms; for example, 1/8 notes at tempo 120
        ' give 30000 / 120 = 250 ms. Any other text leaves notespeed unchanged.
        If Notespeed_list.Text = "1/4 notes" Then notespeed = 60000
        If Notespeed_list.Text = "1/8 notes" Then notespeed = 30000
        If Notespeed_list.Text = "1/16 notes" Then notespeed = 15000
        If Notespeed_list.Text = "1/32 notes" Then notespeed = 7500

    End Sub
    Private Sub player1(ByVal i As Object)
        Dim i1 As Integer
        ' Slot 0 is the root. Each checked box adds its semitone offset from transpose, from low
        ' to high. For example, transpose 60 with Three and Five checked and no upper boxes gives
        ' playing 60, 64, 67, 72 and num_notes 3.
        playing(0) = transpose
        i1 = 1

        If twobox.Checked = True Then
            playing(i1) = transpose + 2
            i1 = i1 + 1
        End If
        If FlatThree.Checked = True Then
            playing(i1) = transpose + 3
            i1 = i1 + 1
        End If
        If Three.Checked = True Then
            playing(i1) = transpose + 4
            i1 = i1 + 1
        End If
        If Four.Checked = True Then
            playing(i1) = transpose + 5
            i1 = i1 + 1
        End If
        If Flat5.Checked = True Then
            playing(i1) = transpose + 6
            i1 = i1 + 1
        End If
        If Five.Checked = True Then
            playing(i1) = transpose + 7
            i1 = i1 + 1
        End If
        ' Sharp5 and Flat6 are both +8, so checking both queues the same pitch twice.
        If Sharp5.Checked = True Then
            playing(i1) = transpose + 8
            i1 = i1 + 1
        End If
        If Flat6.Checked = True Then
            playing(i1) = transpose + 8
            i1 = i1 + 1
        End If
        If Six.Checked = True Then
            playing(i1) = transpose + 9
            i1 = i1 + 1
        End If
        If Flat7.Checked = True Then
            playing(i1) = transpose + 10
            i1 = i1 + 1
        End If
        If Seven.Checked = True Then
            playing(i1) = transpose + 11
            i1 = i1 + 1
        End If


        ' The octave root (+12) is added only when none of the six upper interval boxes is
        ' checked.
        If Flat9.Checked = False And nine.Checked = False And Sharp9.Checked = False And eleven.Checked = False And Sharp11.Checked = False And Thirteen.Checked = False Then
            playing(i1) = transpose + 12
            i1 = i1 + 1
        End If

        If Flat9.Checked = True Then
            playing(i1) = transpose + 13
            i1 = i1 + 1
        End If
        If nine.Checked = True Then
            playing(i1) = transpose + 14
            i1 = i1 + 1
        End If
        If Sharp9.Checked = True Then
            playing(i1) = transpose + 15
            i1 = i1 + 1
        End If
        If eleven.Checked = True Then
            playing(i1) = transpose + 17
            i1 = i1 + 1
        End If
        If Sharp11.Checked = True Then
            playing(i1) = transpose + 18
            i1 = i1 + 1
        End If
        If Thirteen.Checked = True Then
            playing(i1) = transpose + 21
            i1 = i1 + 1
        End If

        ' i1 points one slot past the last note. num_notes becomes the index of the last note,
        ' which Timer1_Tick compares player against.
        i1 = i1 - 1 'set for last playing note
        num_notes = i1

        ' The interval is in milliseconds, and the quotient is turned into an Integer when it is
        ' assigned.
        Timer1.Interval = notespeed / tempo    'edit the speed factor on timer here

        player = 0

        ' The first note starts at once, without waiting for a tick. gatpitch is subtracted at
        ' send time, and Timer1_Tick subtracts the same offset for Note_Off so the right note is
        ' ended.
        Midi.Note_On(0, playing(player) - gatpitch, 127)

        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Each tick ends the current note and starts the next, so every note lasts one interval. The
    ''' timer is disabled first and is turned back on only while notes remain. After the last
    ''' Note_Off it stays off.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False
        Midi.Note_Off(0, playing(player) - gatpitch)

        If player < num_notes Then
            player = player + 1
            Midi.Note_On(0, playing(player) - gatpitch, 127)

            ' Recomputed on each tick, so changes to tempo or note speed take effect during
            ' playback.
            Timer1.Interval = notespeed / tempo 'edit the speed factor on timer here
            Timer1.Enabled = True

        End If

    End Sub

End Class
