' Runs the randomised question rounds of a music-theory quiz form: naming the degree of a
' displayed note within a chord or scale, and finding the 3rd and 7th of a chord. Each round
' validates the 'Testing on' list and the checked root notes, then picks an entry and a checked
' root at random. It finds that entry's row in the shared chords or scales table and fills
' buildanswer. It then either draws one note on Intervalstaff (optionally sounding it over MIDI)
' or stores the expected guide tones. The shared fields answer, roottype, answering, pitch and
' buildanswer hold the current question for the code that checks replies.
Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 1 by guidetones at the start of every round.
    ''' </summary>
    Dim smcounter As Object

#Region "DRAW BACKGROUND"
    ''' <summary>
    ''' Fills the client area with a horizontal gradient, white at the left edge to orange at the
    ''' form's full width; the brush is disposed once the fill is done.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        Dim g As Graphics = e.Graphics
        Dim x As System.Drawing.Drawing2D.LinearGradientBrush
        x = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), Color.White, Color.Orange)
        g.FillRectangle(x, ClientRectangle)
        x.Dispose()

    End Sub
#End Region

#Region "HELP AND EXIT"
    Private Sub SeeTheHelpForThisToolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheHelpForThisToolToolStripMenuItem.Click
        ' Opens the PDF through the shell, so it shows in whatever viewer is associated with .pdf
        ' files.
        Process.Start(Fappdata & "\data\Helpfiles\Theory testing Station.pdf")

    End Sub

    Private Sub SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem.Click

        Process.Start(Fappdata & "\data\Helpfiles\Guitar Freak Workstation.pdf")

    End Sub

#End Region

#Region "CHOOSE NOTES OR DEGREES TESTING"
    ''' <summary>
    ''' The three menu items act as mutually exclusive test modes, so choosing guide tones unchecks
    ''' the other two and clears recog.
    ''' </summary>
    Private Sub LearnGuideTones3And7ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LearnGuideTones3And7ToolStripMenuItem.Click
        LearnGuideTones3And7ToolStripMenuItem.Checked = True
        BuildFromTheChooseboxToolStripMenuItem.Checked = False
        RecognizeOnTheStaveToolStripMenuItem.Checked = False
        recog = False


    End Sub
#End Region

#Region "CHORD DIATONIC DEGREES"
    ''' <summary>
    ''' Asks which degree of a random chord a drawn note is. Degrees is unchecked at the start and
    ''' re-checked at the end, so a round that exits on a validation message leaves Notes checked.
    ''' </summary>
    Private Sub chorddegree()
        Dim i As Integer
        Dim fred As Integer
        Dim product As Integer
        Dim note As String
        Dim switchon As Integer = 0
        Dim tempstring As String = ""
        Dim b As Integer

        DegreesToolStripMenuItem.Checked = False
        NotesToolStripMenuItem.Checked = True

        ' Sends Note_Off on channel 0 for every MIDI note number 0 to 127, silencing the note from
        ' the previous question.
        For i = 0 To 127
            Call Midi.Note_Off(0, i)
        Next
        Intervalstaff.Refresh()
        Randomize()
        If Choicelistbox.Items.Count = 0 Then
            MsgBox("You need to import the selected chords into the 'Testing on' box!")
            Exit Sub
        End If

        'CHECK THERE ARE SOME ROOT NOTES SELECTED
        i = 0
        ' i works as a flag here: it becomes 1 if any root note is ticked.
        For b = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(b) = True Then i = 1
        Next
        If i = 0 Then
            MsgBox("You need to choose root notes to select from!")
            Exit Sub
        End If


        'CHOOSE INTERVAL AND ROOT, SUBTRACT 1!
        switchon = CInt(Int((Rnd() * Choicelistbox.Items.Count)))
        answer = Choicelistbox.Items(switchon)

        'CHECK THAT THE CHORD IS IN THE CHECKEDBOX
        Do
            ' Rejection sampling: retries random indexes until a ticked one comes up, which ends
            ' because the check above guarantees at least one ticked root.
            switchon = CInt(Int(Rnd() * CheckedListBox1.Items.Count))

        Loop Until CheckedListBox1.GetItemChecked(switchon) = True
        roottype = CheckedListBox1.Items(switchon)


        b = 0
        ' The answer must appear in column 0 of chords, otherwise the index runs past the end of
        ' the table.
        Do Until chords(b, 0) = answer
            b = b + 1
        Loop

        For i = 1 To 12
            buildanswer(i) = ""
        Next
        ' Column 1 of a row holds how many degrees follow, and columns 2 onward hold the degrees,
        ' copied into buildanswer(1) upward; with a count of 4, columns 2 to 5 fill slots 1 to 4.
        For i = 2 To Val(chords(b, 1)) + 1
            buildanswer(i - 1) = chords(b, i)
        Next
        ' fred becomes 0, 1 or 2 and is appended to the note name below as its octave digit.
        fred = CInt(Int((Rnd() * 3)))
        ' product is 1 to the degree count, so product + 1 addresses one of the degree columns;
        ' product 3 reads column 4.
        product = CInt(Int(Rnd() * Val(chords(b, 1))) + 1)

        answering = chords(b, product + 1)


        testlabel.Text = "What degree of a " + roottype + answer + " chord is this?"


        'Find the note number for this interval
        If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
            note = Chord_degree(roottype, answering, "N") & fred

        Else
            note = Chord_degree(roottype, answering, "Y") & fred

        End If

        Dim nameplay As Object = New singlecrotchet
        nameplay.notenames = note
        nameplay.length = 20
        nameplay.ledger = noteledger(note)
        nameplay.height = noteheight(note)
        nameplay.dot = False
        nameplay.dotonline = noteonline(note)
        nameplay.accidental = ""
        nameplay.xposition = 150

        pitch = Val(notetone(note))


        ' Strips the octave digits and then the letter to leave only the accidental: "F#1" becomes
        ' "F#" and then "#". Replace removes every copy of the first character, not just the first
        ' one.
        tempstring = note
        If tempstring = Nothing Then tempstring = ""
        tempstring = tempstring.Replace("1", "")
        tempstring = tempstring.Replace("2", "")
        tempstring = tempstring.Replace("3", "")
        tempstring = tempstring.Replace("0", "")
        tempstring = tempstring.Replace(Mid(tempstring, 1, 1), "")

        nameplay.accidental = tempstring
        ' Stem direction follows the note's height against a threshold that differs between treble
        ' and bass clef.
        If TrebleToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 77 Then
                nameplay.up = "True"
            End If
            If Val(noteheight(note)) > 77 Then
                nameplay.up = "False"
            End If
        End If

        If BassToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 83 Then
                nameplay.up = "True"
            End If
            If Val(noteheight(note)) > 84 Then

                nameplay.up = "False"
            End If
        End If

        nameplay.drawsinglecrotchet(Intervalstaff)

        ' The note is sounded at full velocity 127 and stays on until the next round's Note_Off
        ' sweep.
        If PlaynoteCB.Checked = True Then
            Call Midi.Note_On(0, pitch, 127)
        End If
        DegreesToolStripMenuItem.Checked = True
        NotesToolStripMenuItem.Checked = False

    End Sub

#End Region

#Region "SCALE DEGREES"
    ''' <summary>
    ''' Same flow as chorddegree, but the entry and its degree list come from the scales table; the
    ''' note is still spelt through Chord_degree.
    ''' </summary>
    Private Sub scaledegree()
        Dim i As Integer
        Dim fred As Integer
        Dim product As Integer
        Dim note As String
        Dim switchon As Integer = 0
        Dim tempstring As String = ""
        Dim b As Integer

        DegreesToolStripMenuItem.Checked = False
        NotesToolStripMenuItem.Checked = True

        For i = 0 To 127
            Call Midi.Note_Off(0, i)
        Next
        Intervalstaff.Refresh()
        Randomize()
        If Choicelistbox.Items.Count = 0 Then
            MsgBox("You need to import the selected chords into the 'Testing on' box!")
            Exit Sub
        End If

        'CHECK THERE ARE SOME ROOT NOTES SELECTED
        i = 0
        For b = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(b) = True Then i = 1
        Next
        If i = 0 Then
            MsgBox("You need to choose root notes to select from!")
            Exit Sub
        End If


        'CHOOSE INTERVAL AND ROOT, SUBTRACT 1!
        switchon = CInt(Int((Rnd() * Choicelistbox.Items.Count)))
        answer = Choicelistbox.Items(switchon)

        'CHECK THAT THE scale IS IN THE CHECKEDBOX
        Do
            switchon = CInt(Int(Rnd() * CheckedListBox1.Items.Count))

        Loop Until CheckedListBox1.GetItemChecked(switchon) = True
        roottype = CheckedListBox1.Items(switchon)


        b = 0
        ' Like the chord search, this expects the answer to exist in column 0 of scales.
        Do Until scales(b, 0) = answer
            b = b + 1
        Loop

        For i = 1 To 12
            buildanswer(i) = ""
        Next
        For i = 2 To Val(scales(b, 1)) + 1
            buildanswer(i - 1) = scales(b, i)
        Next
        fred = CInt(Int((Rnd() * 3)))
        product = CInt(Int(Rnd() * Val(scales(b, 1))) + 1)

        answering = scales(b, product + 1)


        ' Unlike the chord prompt, a space separates the root from the scale name.
        testlabel.Text = "What degree of a " + roottype + " " + answer + " scale is this?"


        'Find the note number for this interval
        If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
            note = Chord_degree(roottype, answering, "N") & fred

        Else
            note = Chord_degree(roottype, answering, "Y") & fred

        End If

        Dim nameplay As Object = New singlecrotchet
        nameplay.notenames = note
        nameplay.length = 20
        nameplay.ledger = noteledger(note)
        nameplay.height = noteheight(note)
        nameplay.dot = False
        nameplay.dotonline = noteonline(note)
        nameplay.accidental = ""
        nameplay.xposition = 150

        pitch = Val(notetone(note))


        tempstring = note
        If tempstring = Nothing Then tempstring = ""
        tempstring = tempstring.Replace("1", "")
        tempstring = tempstring.Replace("2", "")
        tempstring = tempstring.Replace("3", "")
        tempstring = tempstring.Replace("0", "")
        tempstring = tempstring.Replace(Mid(tempstring, 1, 1), "")

        nameplay.accidental = tempstring
        If TrebleToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 77 Then
                nameplay.up = "True"
            End If
            If Val(noteheight(note)) > 77 Then
                nameplay.up = "False"
            End If
        End If

        If BassToolStripMenuItem.Checked = True Then
            If Val(noteheight(note)) <= 83 Then
                nameplay.up = "True"
            End If
            If Val(noteheight(note)) > 84 Then

                nameplay.up = "False"
            End If

        End If

        nameplay.drawsinglecrotchet(Intervalstaff)

        If PlaynoteCB.Checked = True Then
            Call Midi.Note_On(0, pitch, 127)
        End If
        DegreesToolStripMenuItem.Checked = True
        NotesToolStripMenuItem.Checked = False

    End Sub

#End Region


#Region "TESTING 3 AND 7"
    ''' <summary>
    ''' Sets up a round asking for the 3rd and 7th of a random chord; the expected notes go into
    ''' buildanswer(1) and buildanswer(2).
    ''' </summary>
    Private Sub guidetones()
        'THIS TEST IS JUST ON ROOT WITHOUT ACCOUNTING FOR SCALE NUMBER!
        Dim fred As Integer
        Dim i As Integer
        Dim switchon As Integer = 0
        Dim note1 As Integer
        Dim found As Integer
        Dim countintervals As Integer
        Dim accidentalcount As Integer
        Dim tempstring As Integer

        ' Resets accidentals to the key of C and clears the staff before anything is drawn.
        accidentalsetup("C")
        Intervalstaff.Refresh()

        For fred = 0 To 12
            scalemusic(fred) = 0
        Next
        smcounter = 1

        ' Only testtype 11 picks a fresh chord and root; otherwise the search below uses the
        ' answer and roottype already set.
        If testtype = 11 Then
            ' Clears the twelve reply boxes and restarts the reply counter at 1.
            For i = 1 To 12
                FLanswer(i).Text = ""
            Next

            flansnumber = 1

            Randomize()
            If Choicelistbox.Items.Count = 0 Then
                MsgBox("You need to import the selected chords into the 'Testing on' box!")
                Exit Sub
            End If
            'CHECK THERE ARE SOME ROOT NOTES SELECTED
            i = 0
            For fred = 0 To CheckedListBox1.Items.Count - 1
                If CheckedListBox1.GetItemChecked(fred) = True Then i = 1
            Next
            If i = 0 Then
                MsgBox("You need to choose root notes to select from!")
                Exit Sub
            End If

            ' note1 starts at Count - 1 and drops by one for each qualifying chord, so it goes
            ' negative only when every listed chord qualifies. For three chords where all qualify
            ' it ends at -1; if one fails, it ends at 0 and the message below appears.
            note1 = Choicelistbox.Items.Count - 1
            For fred = 0 To Choicelistbox.Items.Count - 1
                found = 0
                countintervals = 0
                Do
                    If chords(found, 0) = Choicelistbox.Items(fred) Then
                        For i = 2 To Val(chords(found, 1)) + 1
                            ' tempstring is an Integer here and holds the length of the degree
                            ' text.
                            tempstring = Len(chords(found, i))

                            ' A one-character degree must be exactly "3" or "7"; a two-character
                            ' one such as "b3" or "^7" is judged by its second character.
                            If tempstring = 1 Then If chords(found, i) = "3" Then countintervals = countintervals + 1
                            If tempstring = 1 Then If chords(found, i) = "7" Then countintervals = countintervals + 1

                            If tempstring = 2 Then If Mid(chords(found, i), 2, 1) = "3" Then countintervals = countintervals + 1
                            If tempstring = 2 Then If Mid(chords(found, i), 2, 1) = "7" Then countintervals = countintervals + 1

                        Next

                        ' Counting more than one hit treats the chord as having both a 3rd and a
                        ' 7th, although two entries of the same number would also pass.
                        If countintervals > 1 Then note1 = note1 - 1
                        Exit Do
                    Else
                        found = found + 1
                    End If
                Loop
            Next
            If note1 >= 0 Then MsgBox("You need to import chords that have a 3 and a 7 (like 4 note chords without sus2 etc...)") : Exit Sub


            switchon = CInt(Int((Rnd() * Choicelistbox.Items.Count)))
            answer = Choicelistbox.Items(switchon)

            'CHECK THAT THE CHORD IS IN THE CHECKEDBOX
            Do
                switchon = CInt(Int(Rnd() * CheckedListBox1.Items.Count))

            Loop Until CheckedListBox1.GetItemChecked(switchon) = True
            roottype = CheckedListBox1.Items(switchon)
            fred = 0

        End If


        ' Linear search for the chord's row; the loop has no bound, so answer must be in the
        ' table.
        Do
            If chords(fred, 0) = answer Then
                Exit Do
            Else
                fred = fred + 1

            End If
        Loop

        ' Resets the reply boxes' colours and clears every answer slot, so only slots 1 and 2 can
        ' hold expected notes.
        For i = 1 To 12
            FLanswer(i).BackColor = Color.Transparent
            FLanswer(i).ForeColor = Color.Black
            buildanswer(i) = ""
        Next
        found = 1


        For i = 2 To Val(chords(fred, 1)) + 1


            tempstring = Len(chords(fred, i))


            ' accidentalcount acts as a category: 1 for any spelling of the 3rd, 2 for any
            ' spelling of the 7th, 0 for everything else.
            accidentalcount = 0
            If chords(fred, i) = "3" Then accidentalcount = 1
            If chords(fred, i) = "b3" Then accidentalcount = 1
            If chords(fred, i) = "#3" Then accidentalcount = 1

            If chords(fred, i) = "7" Then accidentalcount = 2
            If chords(fred, i) = "b7" Then accidentalcount = 2
            If chords(fred, i) = "^7" Then accidentalcount = 2
            If chords(fred, i) = "#7" Then accidentalcount = 2


            ' The 3rd's note goes in slot 1; if a chord lists two thirds, the later one overwrites
            ' the earlier.
            If accidentalcount = 1 Then
                If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                    buildanswer(1) = Chord_degree(roottype, chords(fred, i), "N")
                Else
                    buildanswer(1) = Chord_degree(roottype, chords(fred, i), "Y")

                End If
            End If

            ' The 7th's note goes in slot 2, spelt with or without double accidentals according to
            ' the menu option.
            If accidentalcount = 2 Then
                If NoDoubleSharpsOrFlatsToolStripMenuItem.Checked = True Then
                    buildanswer(2) = Chord_degree(roottype, chords(fred, i), "N")
                Else
                    buildanswer(2) = Chord_degree(roottype, chords(fred, i), "Y")

                End If
            End If

        Next


        ' Root and chord name are joined with no space, for example a root followed directly by
        ' the chord suffix.
        testlabel.Text = "3 and 7 for " + roottype + answer

    End Sub

#End Region


End Class
