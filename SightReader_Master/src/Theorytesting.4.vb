' Builds random music theory test items and shows or stores them. There are three kinds: a chord
' stacked on a staff, a scale drawn as a row of single notes, or the spelled notes of a scale kept
' as an answer key. When its test type is active, each routine picks a random entry from
' Choicelistbox and a random checked root from CheckedListBox1, then finds the entry's row in the
' chords or scales table. Each listed degree becomes a note name through Chord_degree. The drawing
' routines then match those names against entries in a treble or bass note file opened as file
' number 1, and close it after drawing. The shared fields answer and roottype carry the current
' choice between calls.
Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    Private Sub displaychord()
        'Display theory examples
        'theory chords
        Dim note As String

        Dim fnote As String
        Dim counter As Integer
        Dim counter1 As Integer
        Dim pick As Integer

        'stacked chords
        Dim stackbuild As String

        accidentalsetup("C")


        Intervalstaff.Refresh()
        ' Only test type 1 chooses a new chord, so other test types redraw whatever answer and
        ' roottype already hold.
        If testtype = 1 Then 'chords
            Randomize()
            If Choicelistbox.Items.Count = 0 Then
                MsgBox("You need to import the selected chords into the 'Testing on' box!")
                Exit Sub
            End If

            Dim KES As Integer

            ' KES records whether at least one root is checked, which guarantees the random root
            ' loop below can end.
            KES = 0
            For counter = 0 To CheckedListBox1.Items.Count - 1

                If CheckedListBox1.GetItemChecked(counter) = True Then
                    KES = 1

                End If
            Next
            If KES = 0 Then
                MsgBox("You need to choose root notes to select from!")
                Exit Sub
            End If

            ' Int(Rnd() * n) gives an index from 0 to n - 1, for example 0 to 3 when four chords
            ' are listed.
            pick = Int(Rnd() * Choicelistbox.Items.Count)

            answer = Choicelistbox.Items.Item(pick)


            counter = 0
            ' Column 0 of chords holds the name, column 1 the number of degrees, and columns 2
            ' onward the degrees themselves.
            Do Until chords(counter, 0) = answer
                counter += 1
            Loop

            'random root note
            Do
                ' Keeps drawing random indexes until one lands on a checked root, so roots are
                ' chosen evenly among the checked ones.
                pick = Int(Rnd() * CheckedListBox1.Items.Count)
                If CheckedListBox1.GetItemChecked(pick) = True Then
                    roottype = CheckedListBox1.Items(pick)
                    Exit Do
                End If
            Loop

        End If
        'display answer
        Dim stack As Object = New chordstackeddraw
        ' Both clef files are opened as file number 1, which the Input calls and FileClose below
        ' rely on.
        If TrebleToolStripMenuItem.Checked Then
            FileOpen(1, Fappdata & "\data\theorychord.swc", OpenMode.Input)
        End If
        If BassToolStripMenuItem.Checked Then
            FileOpen(1, Fappdata & "\data\theorychordB.swc", OpenMode.Input)
        End If
        ' Clears all 15 slots so notes from a previous chord cannot remain in the stack.
        For counter1 = 0 To 14
            stack.vab(counter1) = ""
            stack.stackednotes(counter1) = ""
        Next
        ' Degree columns 2 to count + 1 map to stack slots 1 to count, so slot 0 stays empty.
        For counter1 = 2 To Val(chords(counter, 1)) + 1

            If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                fnote = Chord_degree(roottype, chords(counter, counter1), "N")
                If fnote <> "" Then
                    note = "nothing"
                    ' Reads file entries until one, minus its last character, equals the wanted
                    ' note name. Reading carries on from where the previous degree stopped, so
                    ' each degree is matched further down the file than the one before it.
                    Do Until note = fnote
                        Input(1, stackbuild)
                        note = Mid(stackbuild, 1, Len(stackbuild) - 1)

                    Loop
                    stack.stackednotes(counter1 - 1) = stackbuild
                End If
            Else
                fnote = Chord_degree(roottype, chords(counter, counter1), "Y")
                If fnote <> "" Then
                    'find that note
                    note = "nothing"
                    stackbuild = ""
                    Do Until note = fnote
                        Input(1, stackbuild)
                        note = Mid(stackbuild, 1, Len(stackbuild) - 1)

                    Loop
                    stack.stackednotes(counter1 - 1) = stackbuild
                End If
            End If


            If fnote <> Nothing Then
                Dim fs As String
                'store accidental
                fs = fnote.Replace("0", "")
                fs = fnote.Replace("1", "")
                fs = fnote.Replace("2", "")
                fs = fnote.Replace("3", "")
                fs = fnote.Replace("4", "")


                ' A two character name keeps its second character as the accidental, so "F#"
                ' stores "#" in vab.
                If Len(fnote) = 2 Then
                    stack.vab(counter1 - 1) = Mid(fnote, 2, 1)



                End If
            End If

        Next counter1

        'todetect last note

        counter1 = 13
        ' Walks down from slot 13 to the highest filled slot, which becomes the top staff note.
        Do Until stack.stackednotes(counter1) <> ""
            counter1 -= 1
        Loop
        stack.stackedledger(1) = noteledger(stack.stackednotes(counter1))
        stack.staffnote(1) = stack.stackednotes(counter1)

        counter1 = 1
        Do Until stack.stackednotes(counter1) <> ""
            counter1 += 1
        Loop
        stack.stackedledger(0) = noteledger(stack.stackednotes(1))
        stack.staffnote(0) = stack.stackednotes(1)

        ' Sets the chord's position and direction before drawstackedchords renders it on
        ' Intervalstaff.
        stack.chordxpos1 = 100
        stack.up = True
        stack.drawstackedchords(Intervalstaff)


        FileClose(1)

        If PlaynoteCB.Checked = True Then
            ' Sends Note_On on channel 0 at velocity 127 for every filled slot, so the chord
            ' sounds at once.
            For counter = 1 To 13
                If stack.stackednotes(counter) <> "" Then
                    Call Midi.Note_On(0, CByte(notetone(stack.stackednotes(counter))), 127)
                End If
            Next
        End If
    End Sub
    Private Sub displayscale(ByVal sc As String)
        'display theory examples
        'for scales
        accidentalsetup("C")


        Intervalstaff.Refresh()
        Dim notexpos, counter, counter1 As Integer
        Dim pick As Integer
        Dim de, dd, note As String
        Dim scalediff As Integer
        scalediff = 0
        ' Resets the 13 tone slots and smcounter so playback starts from slot 1 of the new scale.
        For counter = 0 To 12
            scalemusic(counter) = 0
        Next
        smcounter = 1
        If testtype = 2 Then 'scales

            Randomize()
            If Choicelistbox.Items.Count = 0 Then
                MsgBox("You need to import the selected scales into the 'Testing on' box!")
                Exit Sub
            End If

            Dim KES As Integer

            KES = 0
            For counter = 0 To CheckedListBox1.Items.Count - 1

                If CheckedListBox1.GetItemChecked(counter) = True Then
                    KES = 1

                End If
            Next
            If KES = 0 Then
                MsgBox("You need to choose root notes to select from!")
                Exit Sub
            End If

            pick = Int(Rnd() * Choicelistbox.Items.Count)

            answer = Choicelistbox.Items.Item(pick)
            counter = 0
            ' In the random branch the chosen name replaces the sc argument.
            sc = answer

            'random root note

            Do
                pick = Int(Rnd() * CheckedListBox1.Items.Count)
                If CheckedListBox1.GetItemChecked(pick) = True Then
                    roottype = CheckedListBox1.Items(pick)

                    Exit Do
                End If
            Loop

        End If
        'find scale note list

        Dim sdg As Object = New singlecrotchet

        Do Until scales(counter, 0) = answer

            counter = counter + 1
        Loop

        ' Spreads the notes evenly across 380 pixels. With 7 notes, 380 / 7 is about 54.3, which
        ' is stored as 54, so the x positions run 50, 104, … up to 374.
        scalediff = 380 / Val(scales(counter, 1))

        notexpos = 50

        If TrebleToolStripMenuItem.Checked Then
            FileOpen(1, Fappdata & "\data\theorychord.swc", OpenMode.Input)
        End If
        If BassToolStripMenuItem.Checked Then
            FileOpen(1, Fappdata & "\data\theorychordB.swc", OpenMode.Input)
        End If

        ' One singlecrotchet object is reused, and its properties are overwritten for each note
        ' before it is drawn.
        For counter1 = 2 To Val(scales(counter, 1)) + 1

            If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                dd = Chord_degree(roottype, scales(counter, counter1), "N")
            Else
                dd = Chord_degree(roottype, scales(counter, counter1), "Y")
            End If
            If dd <> "" Then
                'find that note
                note = "nothing"
                de = ""
                ' Scans forward in the open file for the entry whose text, minus its last
                ' character, equals the note name.
                Do Until note = dd

                    Input(1, de)

                    note = Mid(de, 1, Len(de) - 1)
                Loop
            End If

            sdg.height = noteheight(de)

            ' Stores each note's tone at index counter1 - 1, so the scale occupies slots 1 to
            ' count.
            scalemusic(counter1 - 1) = notetone(de)

            If dd <> Nothing Then
                Dim fs As String
                'store accidental
                fs = dd.Replace("0", "")
                fs = dd.Replace("1", "")
                fs = dd.Replace("2", "")
                fs = dd.Replace("3", "")
                fs = dd.Replace("4", "")

                sdg.accidental = accidentalplug(fs)
            End If


            sdg.xposition = notexpos

            If Val(noteheight(de)) <= 77 Then sdg.up = True
            If Val(noteheight(de)) > 77 Then sdg.up = False
            ' The 83 test decides the final stem direction: a height of 80 gives a stem up, and 90
            ' gives a stem down.
            If Val(noteheight(de)) <= 83 Then sdg.up = True
            If Val(noteheight(de)) > 83 Then sdg.up = False

            If noteledger(de) <> 0 Then
                sdg.ledger = noteledger(de)
            Else
                sdg.ledger = 0
            End If

            sdg.drawsinglecrotchet(Intervalstaff)


            notexpos = notexpos + scalediff

        Next counter1
        ' The tone list is filled and smcounter reset, then Timer1 is enabled at 300 ms only when
        ' playback is ticked.
        Timer1.Interval = 300
        FileClose(1)
        If PlaynoteCB.Checked = True Then Timer1.Enabled = True

    End Sub

    Private Sub notesinscale()
        accidentalsetup("C")

        Intervalstaff.Refresh()

        Dim counter, counter1 As Integer
        Dim pick As Integer

        Dim scalediff As Integer
        scalediff = 0
        For counter = 0 To 12
            scalemusic(counter) = 0
        Next
        smcounter = 1
        If testtype = 6 Then 'notes in scale
            ' Empties the twelve answer boxes, and flansnumber starts again at 1 for the new
            ' question.
            For counter = 1 To 12
                FLanswer(counter).Text = ""

            Next
            flansnumber = 1
            Randomize()

            If Choicelistbox.Items.Count = 0 Then
                MsgBox("You need to import the selected scales into the 'Testing on' box!")
                Exit Sub
            End If

            Dim KES As Integer

            KES = 0
            For counter = 0 To CheckedListBox1.Items.Count - 1

                If CheckedListBox1.GetItemChecked(counter) = True Then
                    KES = 1

                End If
            Next
            If KES = 0 Then
                MsgBox("You need to choose root notes to select from!")
                Exit Sub
            End If

            pick = Int(Rnd() * Choicelistbox.Items.Count)

            answer = Choicelistbox.Items.Item(pick)
            'random root note
            counter = 0
            Do
                pick = Int(Rnd() * CheckedListBox1.Items.Count)
                If CheckedListBox1.GetItemChecked(pick) = True Then
                    roottype = CheckedListBox1.Items(pick)

                    Exit Do
                End If
            Loop

        End If
        'find scale note list

        Do Until scales(counter, 0) = answer
            counter = counter + 1
        Loop


        ' Clears the colors and the expected answers in all twelve slots, so a shorter scale
        ' leaves no old notes behind.
        For counter1 = 1 To 12
            FLanswer(counter1).BackColor = Color.Transparent
            FLanswer(counter1).ForeColor = Color.Black
            buildanswer(counter1) = ""


        Next
        ' Fills buildanswer from index 1 with the spelled scale notes in order, using the same
        ' double sharp and flat option as the drawing routines.
        For counter1 = 2 To Val(scales(counter, 1)) + 1


            If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                buildanswer(counter1 - 1) = Chord_degree(roottype, scales(counter, counter1), "N")
            Else
                buildanswer(counter1 - 1) = Chord_degree(roottype, scales(counter, counter1), "Y")
            End If
        Next


        ' The prompt joins the root and the scale name, for example root "D" with "Major" gives
        ' "...for D Major".
        testlabel.Text = "Give me the correct notes in order for " & roottype & " " & answer

    End Sub
End Class
