' Turns the fretboard shape selected by viewchord into note numbers and sends them through Midi,
' either as a chord (playchord with Timer1) or as a scale run (scaleplay with Timer2). Both
' players compute the same base pitch from Fretter's text and vertical position, add a fixed
' offset for each string and one for each fret column, and store the results in buffers that the
' matching Tick handler then walks. Each play method fills its buffer and counters before it
' enables its timer. chord_rules edits the shapes in CHchordblock in place, so playchord sounds
' whatever cells those rules leave. The two strum menu items choose how Timer1_Tick advances, and
' the tempo track bar sets the step length Timer2 uses.
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    'Timers for the chords

    'Timers for the scales

    'Timer tempo and note length


    Private Sub playchord()
        Dim ii As Integer = 28
        Dim notfound As Boolean = False
        Dim notesarray(6, 6) As Integer

        ' Clears the buffer and counters that Timer1_Tick reads, so no note from an earlier chord
        ' can be played again. Indices 0 to 50 are cleared, although this method fills at most six
        ' of them (one per string).
        For x1 = 0 To 50
            chplaynotes(x1) = 0
        Next
        chplaytime = 0
        chplaycount = 0


        ' The base pitch is the fret number plus 40. Val returns 0 for empty or non-numeric text,
        ' which gives a base of 40. Example: text "3" with Fretter at MainPicture.Top + 55 gives 3
        ' + 40 - 2 = 41.
        ii = Val(Fretter.Text) + 40

        ' The buffer has already been reset at this point. A slow strum that is still running
        ' therefore stops at its next tick: chplaytime goes from 0 to 1, which is greater than the
        ' zeroed chplaycount, so Timer1_Tick silences everything.
        If Fretter.Visible = False Then Exit Sub
        ' Only these four exact Top offsets lower the base, by 1 to 4. Fretter at any other
        ' position leaves the base unchanged.
        If Fretter.Top = MainPicture.Top + 25 Then ii = ii - 1
        If Fretter.Top = MainPicture.Top + 55 Then ii = ii - 2
        If Fretter.Top = MainPicture.Top + 80 Then ii = ii - 3
        If Fretter.Top = MainPicture.Top + 109 Then ii = ii - 4

        ' String i is offset from the base by 0, 5, 10, 15, 19 or 24 note numbers, and fret column
        ' y adds y - 1. A cell holding "-" is an empty position and produces no note.
        For i = 1 To 6
            notfound = False
            For y = 1 To 6
                If CHchordblock(viewchord, i, y) = "-" Then
                Else
                    If i = 1 Then
                        notesarray(i, y) = ii + y - 1
                    ElseIf i = 2 Then
                        notesarray(i, y) = ii + y - 1 + 5
                    ElseIf i = 3 Then
                        notesarray(i, y) = ii + y - 1 + 10
                    ElseIf i = 4 Then
                        notesarray(i, y) = ii + y - 1 + 15
                    ElseIf i = 5 Then
                        notesarray(i, y) = ii + y - 1 + 19
                    ElseIf i = 6 Then
                        notesarray(i, y) = ii + y - 1 + 24
                    End If
                End If
            Next
        Next

        ' Keeps one note per string. The scan runs from column 6 down to 1, the first non-"-" cell
        ' wins, and notfound makes the rest of that string be skipped. Example: with base 41,
        ' string 2 having cells at columns 1 and 4 yields only 41 + 4 - 1 + 5 = 49. Notes are
        ' stored in string order 1 to 6, which is also the order of a slow strum.
        For i = 1 To 6
            notfound = False
            For y = 6 To 1 Step -1
                If CHchordblock(viewchord, i, y) = "-" Then
                ElseIf notfound = True Then
                ElseIf i = 1 And notfound = False Then
                    notesarray(i, y) = ii + y - 1
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                ElseIf i = 2 And notfound = False Then
                    notesarray(i, y) = ii + y - 1 + 5
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                ElseIf i = 3 And notfound = False Then
                    notesarray(i, y) = ii + y - 1 + 10
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                ElseIf i = 4 And notfound = False Then
                    notesarray(i, y) = ii + y - 1 + 15
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                ElseIf i = 5 And notfound = False Then
                    notesarray(i, y) = ii + y - 1 + 19
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                ElseIf i = 6 And notfound = False Then
                    notesarray(i, y) = ii + y - 1 + 24
                    chplaynotes(chplaycount) = notesarray(i, y)
                    chplaycount = chplaycount + 1
                    notfound = True
                End If
            Next
        Next


        ' Turns the count into the index of the last stored note. With no notes it becomes -1, so
        ' the quick-strum loop below does not run.
        chplaycount = chplaycount - 1

        ' Quick strum sends every note at once. gatpitch is subtracted only when a note is sent,
        ' so the buffer keeps unshifted values. Timer1 then waits 10000 ms before Timer1_Tick
        ' releases all notes.
        If SlowStrumToolStripMenuItem.Checked = False Then
            For x1 = 0 To chplaycount
                Call Midi.Note_On(1, chplaynotes(x1) - SightReader_Module.gatpitch, 127)
            Next
            Timer1.Interval = 10000
            Timer1.Enabled = True
        Else
            ' Slow strum sends the first note now, the second after 100 ms, and each later note
            ' 200 ms after the one before. Example: with three notes, they start at 0, 100 and 300
            ' ms, and everything is silenced at 500 ms.
            chplaytime = 0
            Call Midi.Note_On(1, chplaynotes(chplaytime) - SightReader_Module.gatpitch, 127)
            Timer1.Interval = 100
            Timer1.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Each click flips both items the opposite way, so the two stay mutually exclusive as long as
    ''' exactly one was checked beforehand. Only the Slow item's Checked state is ever read, so
    ''' Quick amounts to "Slow unchecked".
    ''' </summary>
    Private Sub SlowStrumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlowStrumToolStripMenuItem.Click
        If SlowStrumToolStripMenuItem.Checked = False Then
            SlowStrumToolStripMenuItem.Checked = True
            QuickStrumToolStripMenuItem.Checked = False
        Else
            SlowStrumToolStripMenuItem.Checked = False
            QuickStrumToolStripMenuItem.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the Slow handler. Clicking an item that is already checked hands the check to the
    ''' other item rather than leaving both unchecked.
    ''' </summary>
    Private Sub QuickStrumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickStrumToolStripMenuItem.Click
        If QuickStrumToolStripMenuItem.Checked = False Then
            SlowStrumToolStripMenuItem.Checked = False
            QuickStrumToolStripMenuItem.Checked = True
        Else
            QuickStrumToolStripMenuItem.Checked = False
            SlowStrumToolStripMenuItem.Checked = True
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim x1 As Integer
        ' Timer1 fires only once per arming. Only the slow-strum path below sets it going again.
        Timer1.Enabled = False
        ' The mode is read when the timer ticks, not when the chord started. Switching to quick
        ' strum in the middle of a slow strum silences every note at the next tick.
        If SlowStrumToolStripMenuItem.Checked = False Then
            ' Sends Note_Off for all 128 note numbers, not just the ones that were played, so
            ' every sounding note is released whichever path started it.
            For x1 = 0 To 127
                Call Midi.Note_Off(1, x1)
            Next
        Else
            ' Advances to the next stored note. Earlier notes are not turned off, so the strum
            ' keeps ringing until the tick after the last index, which silences everything and
            ' leaves the timer stopped.
            chplaytime = chplaytime + 1
            If chplaytime > chplaycount Then
                For x1 = 0 To 127
                    Call Midi.Note_Off(1, x1)
                Next
                Exit Sub
            End If
            Call Midi.Note_On(1, chplaynotes(chplaytime) - SightReader_Module.gatpitch, 127)
            Timer1.Interval = 200
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rewrites shapes 1 to 15 of CHchordblock in place. Each rule looks for its label anywhere in
    ''' any shape, and if it finds one it changes every shape, not only the one holding the label.
    ''' The rules run in a fixed order and each sees the result of the one before. The method always
    ''' ends by setting (5,1,3) to "1", so shape 5 keeps that cell whatever the rules did.
    ''' </summary>
    Private Sub chord_rules()
        Dim found As Boolean = False

        For x = 0 To chrulescount
            If chrulesarray(x) = "11" Then
            End If
        Next

        '-- 2
        For x = 0 To chrulescount
            ' Checks every chrulesarray entry from 0 through chrulescount. For each entry equal to
            ' "2", shape 15 loses (15,2,5) and gets "2" at (15,5,3). Repeated entries repeat the
            ' same two writes.
            If chrulesarray(x) = "2" Then
                CHchordblock(15, 2, 5) = "-"
                CHchordblock(15, 5, 3) = "2"
            End If
        Next


        '-- 9,b9,#9
        found = False
        ' The first scan only sets found. It is a whole-table search for "9", and the edits happen
        ' in the second scan.
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "9" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' Clears every "1" in every shape. Shapes 4, 5 and 15 that held at least one "1" get it
        ' back only at fixed cells, and every other shape loses its "1" cells. A restored cell may
        ' be reached again later in the same scan, where it is cleared and then set once more, so
        ' the end result does not depend on scan order.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 1, 3) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 3, 5) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                        End If
                    Next
                Next
            Next
        End If

        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "b9" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' b9 rebuilds the "1" cells exactly as the 9 rule does. If both labels are present,
        ' running it a second time leaves the same cells.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 1, 3) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 3, 5) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                        End If
                    Next
                Next
            Next
        End If

        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "#9" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' #9 works like 9 and b9, and also restores shape 10 at (10,5,4).
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 1, 3) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 3, 5) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                            If i = 10 Then
                                CHchordblock(10, 5, 4) = "1"
                            End If
                        End If
                    Next
                Next
            Next
        End If

        '-- 6
        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "6" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' The 6 rule has a fixed cell for every shape except 5. Shape 5's "1" cells are cleared
        ' here and not restored, until the final line of the method puts (5,1,3) back.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 1 Then
                                CHchordblock(1, 1, 3) = "1"
                            End If
                            If i = 2 Then
                                CHchordblock(2, 4, 1) = "1"
                            End If
                            If i = 3 Then
                                CHchordblock(3, 6, 3) = "1"
                            End If
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 6 Then
                                CHchordblock(6, 3, 1) = "1"
                            End If
                            If i = 7 Then
                                CHchordblock(7, 3, 4) = "1"
                            End If
                            If i = 8 Then
                                CHchordblock(8, 3, 1) = "1"
                            End If
                            If i = 9 Then
                                CHchordblock(9, 5, 2) = "1"
                            End If
                            If i = 10 Then
                                CHchordblock(10, 5, 4) = "1"
                            End If
                            If i = 11 Then
                                CHchordblock(11, 5, 2) = "1"
                            End If
                            If i = 12 Then
                                CHchordblock(12, 4, 3) = "1"
                            End If
                            If i = 13 Then
                                CHchordblock(13, 2, 2) = "1"
                            End If
                            If i = 14 Then
                                CHchordblock(14, 4, 3) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                        End If
                    Next
                Next
            Next
        End If


        '-- b7
        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "b7" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' b7 restores a "1" cell for all 15 shapes. For shape 5 it uses (5,6,3) instead of the two
        ' cells the 9 rules use.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 1 Then
                                CHchordblock(1, 1, 3) = "1"
                            End If
                            If i = 2 Then
                                CHchordblock(2, 4, 1) = "1"
                            End If
                            If i = 3 Then
                                CHchordblock(3, 6, 3) = "1"
                            End If
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 6, 3) = "1"
                            End If

                            If i = 6 Then
                                CHchordblock(6, 3, 1) = "1"
                            End If
                            If i = 7 Then
                                CHchordblock(7, 3, 4) = "1"
                            End If
                            If i = 8 Then
                                CHchordblock(8, 3, 1) = "1"
                            End If
                            If i = 9 Then
                                CHchordblock(9, 5, 2) = "1"
                            End If
                            If i = 10 Then
                                CHchordblock(10, 5, 4) = "1"
                            End If
                            If i = 11 Then
                                CHchordblock(11, 5, 2) = "1"
                            End If
                            If i = 12 Then
                                CHchordblock(12, 4, 3) = "1"
                            End If
                            If i = 13 Then
                                CHchordblock(13, 2, 2) = "1"
                            End If
                            If i = 14 Then
                                CHchordblock(14, 4, 3) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                        End If
                        ' These checks run on every cell of shape 4, not only on "1" cells. They
                        ' clear a 9 at string 6 column 5, a #9 at column 6, and a b9 at column 4.
                        If i = 4 And CHchordblock(4, 6, 5) = "9" Then
                            CHchordblock(4, 6, 5) = "-"
                        End If
                        If i = 4 And CHchordblock(4, 6, 6) = "#9" Then
                            CHchordblock(4, 6, 6) = "-"
                        End If
                        If i = 4 And CHchordblock(4, 6, 4) = "b9" Then
                            CHchordblock(4, 6, 4) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 5) = "9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 6) = "#9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 4) = "b9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                    Next
                Next
            Next
        End If

        '-- 7
        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "7" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' The 7 rule repeats the b7 rule cell for cell, so a shape matching both ends up the same
        ' as one matching either.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "1" Then
                            CHchordblock(i, y, z) = "-"
                            If i = 1 Then
                                CHchordblock(1, 1, 3) = "1"
                            End If
                            If i = 2 Then
                                CHchordblock(2, 4, 1) = "1"
                            End If
                            If i = 3 Then
                                CHchordblock(3, 6, 3) = "1"
                            End If
                            If i = 4 Then
                                CHchordblock(4, 3, 5) = "1"
                            End If
                            If i = 5 Then
                                CHchordblock(5, 6, 3) = "1"
                            End If

                            If i = 6 Then
                                CHchordblock(6, 3, 1) = "1"
                            End If
                            If i = 7 Then
                                CHchordblock(7, 3, 4) = "1"
                            End If
                            If i = 8 Then
                                CHchordblock(8, 3, 1) = "1"
                            End If
                            If i = 9 Then
                                CHchordblock(9, 5, 2) = "1"
                            End If
                            If i = 10 Then
                                CHchordblock(10, 5, 4) = "1"
                            End If
                            If i = 11 Then
                                CHchordblock(11, 5, 2) = "1"
                            End If
                            If i = 12 Then
                                CHchordblock(12, 4, 3) = "1"
                            End If
                            If i = 13 Then
                                CHchordblock(13, 2, 2) = "1"
                            End If
                            If i = 14 Then
                                CHchordblock(14, 4, 3) = "1"
                            End If
                            If i = 15 Then
                                CHchordblock(15, 2, 3) = "1"
                            End If
                        End If
                        If i = 4 And CHchordblock(4, 6, 5) = "9" Then
                            CHchordblock(4, 6, 5) = "-"
                        End If
                        If i = 4 And CHchordblock(4, 6, 6) = "#9" Then
                            CHchordblock(4, 6, 6) = "-"
                        End If
                        If i = 4 And CHchordblock(4, 6, 4) = "b9" Then
                            CHchordblock(4, 6, 4) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 5) = "9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 6) = "#9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                        If i = 5 And CHchordblock(5, 6, 4) = "b9" Then
                            CHchordblock(5, 6, 3) = "-"
                        End If
                    Next
                Next
            Next
        End If

        '-- 11,#11,b11
        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "11" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' Any "11" removes every 5, b5 and #5 cell from every shape. The three tests run in
        ' sequence on the same cell, so a cell cleared by one test reads "-" and does not match
        ' the next.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "b5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "#5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                    Next
                Next
            Next
        End If

        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "#11" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' #11 removes the same three fifths as 11.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "b5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "#5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                    Next
                Next
            Next
        End If

        '--13
        found = False
        For i = 1 To 15
            For y = 1 To 6
                For z = 1 To 6
                    If CHchordblock(i, y, z) = "13" Then
                        found = True
                    End If
                Next
            Next
        Next
        ' 13 removes the fifths and also plain "11" cells. Cells holding "#11" are left as they
        ' are.
        If found = True Then
            For i = 1 To 15
                For y = 1 To 6
                    For z = 1 To 6
                        If CHchordblock(i, y, z) = "5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "b5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "#5" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                        If CHchordblock(i, y, z) = "11" Then
                            CHchordblock(i, y, z) = "-"
                        End If
                    Next
                Next
            Next
        End If


        'reset the special

        CHchordblock(5, 1, 3) = "1"
    End Sub

    ''' <summary>
    ''' Builds a scale run from SCscaleblock for the same viewchord index and plays it one note at a
    ''' time through Timer2, using the same base pitch and string offsets as playchord.
    ''' </summary>
    Private Sub scaleplay()
        Dim found As Boolean = False
        Dim notesarray(6, 6) As Integer
        Dim ii As Integer = 28

        ' At most 36 cells (6 strings by 6 columns) can match, which fits within indices 0 to 50.
        For x1 = 0 To 50
            scplaynotes(x1) = 0
        Next
        scplaytime = 0
        scplaycount = 0

        ii = Val(Fretter.Text) + 40
        ' The buffer is already cleared when a hidden Fretter makes the method return, so no scale
        ' note is left from a previous run.
        If Fretter.Visible = False Then Exit Sub
        If Fretter.Top = MainPicture.Top + 25 Then ii = ii - 1
        If Fretter.Top = MainPicture.Top + 55 Then ii = ii - 2
        If Fretter.Top = MainPicture.Top + 80 Then ii = ii - 3
        If Fretter.Top = MainPicture.Top + 109 Then ii = ii - 4

        For i = 1 To 6
            For y = 1 To 6
                ' Like "[xr]" matches a single-character "x" or "r". Unlike playchord, every
                ' matching cell is kept, ordered string by string with the lower column first.
                ' Neighbouring strings can repeat a pitch: string 1 column 6 and string 2 column 1
                ' both give base + 5.
                If SCscaleblock(viewchord, i, y) Like "[xr]" Then

                    If i = 1 Then
                        scplaynotes(scplaycount) = ii + y - 1
                        scplaycount = scplaycount + 1
                    ElseIf i = 2 Then
                        scplaynotes(scplaycount) = ii + y - 1 + 5
                        scplaycount = scplaycount + 1
                    ElseIf i = 3 Then
                        scplaynotes(scplaycount) = ii + y - 1 + 10
                        scplaycount = scplaycount + 1
                    ElseIf i = 4 Then
                        scplaynotes(scplaycount) = ii + y - 1 + 15
                        scplaycount = scplaycount + 1
                    ElseIf i = 5 Then
                        scplaynotes(scplaycount) = ii + y - 1 + 19
                        scplaycount = scplaycount + 1
                    ElseIf i = 6 Then
                        scplaynotes(scplaycount) = ii + y - 1 + 24
                        scplaycount = scplaycount + 1
                    End If

                End If
            Next
        Next

        ' Turns the count into the index of the last stored note, which Timer2_Tick compares
        ' against after each step.
        scplaycount = scplaycount - 1
        scplaytime = 0
        Call Midi.Note_On(1, scplaynotes(scplaytime) - SightReader_Module.gatpitch, 127)

        ' The step length is notespeed divided by tempo, converted to the Integer Interval.
        ' Example: notespeed 30000 and tempo 100 give 300 ms. Tempo must be nonzero and the result
        ' at least 1, because Timer.Interval does not accept values below 1.
        Timer2.Interval = (notespeed / tempo)
        Timer2.Enabled = True


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 fires only once per arming. It is set going again only while notes remain.
        Timer2.Enabled = False
        ' Turns off the current note before advancing, so only one scale note sounds at a time. A
        ' slow strum, by contrast, lets earlier notes ring.
        Call Midi.Note_Off(1, scplaynotes(scplaytime) - SightReader_Module.gatpitch)
        scplaytime = scplaytime + 1
        ' After the last index, all 128 note numbers are released and the timer stays stopped.
        If scplaytime > scplaycount Then
            For x1 = 0 To 127
                Call Midi.Note_Off(1, x1)
            Next
        Else
            Call Midi.Note_On(1, scplaynotes(scplaytime) - SightReader_Module.gatpitch, 127)
            ' The interval is recomputed at every step, so moving the tempo bar mid-run changes
            ' the length of the next note.
            Timer2.Interval = (notespeed / tempo)
            Timer2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Stores the track bar value in tempo, which Timer2 reads on its next step, and shows the same
    ''' number in the label.
    ''' </summary>
    Private Sub TempoTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TempoTrackBar.Scroll
        tempo = TempoTrackBar.Value
        Tempo_label.Text = tempo
    End Sub

End Class
