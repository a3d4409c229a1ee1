' Plays generated sight-reading bars over MIDI using two timers: Tempo ticks once per beat and
' Notetimer is set to each note's length. Tempo_Tick sounds the click and a one-beat bass note
' taken from the chord chart. On beat 1 it loads the next bar into musicarray1, refills the queued
' bars bar3 and bar4 from musicarray after redrawing PictureBox3 and PictureBox4, and calls
' Player1 or Player2. starter picks which of the two charts is current and flips at each bar end
' unless a loop marker is visible. Player1 (straight) and Player2 (swing) turn a duration code
' into milliseconds, set Notetimer to it and strike the note, sharing notebeat, kickstart and
' tieplayer with Tempo_Tick.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form


    Private Sub Tempo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempo.Tick
        ' Volume controls give a level on a 0–10 scale, rescaled to MIDI velocity 0–127 and
        ' truncated by Int; e.g. level 5 gives Int(63.5) = 63.
        clickvol1 = Int((clickVol.level / 10) * 127)
        notevol = Int((notevol1.level / 10) * 127)
        ' beat counts 1 to 4 (1 to 3 when the time label isn't "4/4 Time"); each case first
        ' silences the previous beat's bass note, so a bass note lasts exactly one beat.
        Select Case beat
            Case 1
                ' The bass sounds on channel 2 shifted down by gatpitch, so the note-off must use
                ' the same bassnote - gatpitch pitch as the note-on.
                If bassnote <> 0 Then Midi.Note_Off(2, bassnote - gatpitch)
                ' Stops the outgoing bar's note timer; the Player call below turns it on again
                ' when the bar has notes and music notes are on.
                Notetimer.Enabled = False
                If Tempo.Enabled = False Then
                    Tempo.Interval = Math.Round(60000 / Val(TempoLabel.Text), 0)
                    Tempo.Enabled = False
                End If
                ' Restarts note indexing for the new bar; the Player routines also force it to 0
                ' while kickstart is False.
                notebeat = 0

                ' A tie from the previous bar leaves tieplayer set, so the note-off sweep over
                ' channel 1 pitches 1–126 is skipped and the tied note keeps sounding into this
                ' bar.
                If tieplayer = False Then
                    For c = 1 To 126
                        Midi.Note_Off(1, c)
                    Next
                End If

                ' kickstart False marks the next Player call as the bar's first note: it resets
                ' notebeat, resets Tempo.Interval and enables Notetimer.
                kickstart = False

                ' Beat 1 gets the accent click (percussion pitch 61 on channel 9), silent when
                ' clicks are off and in on-2-and-4 mode.
                If On2And4ToolStripMenuItem.Checked = False And NoClickToolStripMenuItem.Checked = False Then
                    Midi.Note_On(9, 61, clickvol1)
                End If

                'Time to change bars
                If starter = True Then
                    ' loop1 visible means the first chart is looped, so musicarray1 keeps the bar
                    ' already loaded; otherwise the bar queued in bar3 becomes the playing bar,
                    ' with barthree as its last row.
                    If loop1.Visible = False Then
                        For cc = 0 To barthree
                            musicarray1(cc, 0) = bar3(cc, 0)
                            musicarray1(cc, 1) = bar3(cc, 1)
                            musicarray1(cc, 2) = bar3(cc, 2)
                            musicarray1(cc, 3) = bar3(cc, 3)
                            musicarray1(cc, 4) = bar3(cc, 4)
                        Next
                        barone = barthree

                    End If
                    kickstart = False
                    playnumber = barone

                    ' The swing button's caption selects the timing table: "Straight Feel" plays
                    ' through Player1, any other caption through Player2; nothing is played unless
                    ' Mute shows "Music Notes On".
                    If SROptions.Swingbttn.Text = "Straight Feel" Then
                        If Mute.Text = "Music Notes On" Then
                            Player1()
                        End If
                    Else
                        If Mute.Text = "Music Notes On" Then
                            Player2()
                        End If
                    End If
                    ' Moves the second chart's queued bar from bar4 into bar2 now, so the Else
                    ' branch can load bar2 at the next bar without waiting on generation.
                    If loop1.Visible = False Then
                        bartwo = barfour
                        For c = 0 To barfour
                            bar2(c, 0) = bar4(c, 0)
                            bar2(c, 1) = bar4(c, 1)
                            bar2(c, 2) = bar4(c, 2)
                            bar2(c, 3) = bar4(c, 3)
                            bar2(c, 4) = bar4(c, 4)

                        Next
                    End If
                    ' Chord symbols move the same way: nomer3 and nomer4 become the current chords
                    ' of the first and second chart, rows 1–4 being beats 1–4.
                    If loop1.Visible = False Then
                        For c = 1 To 4
                            nomer1(c, 0) = nomer3(c, 0)
                            nomer1(c, 1) = nomer3(c, 1)
                            nomer2(c, 0) = nomer4(c, 0)
                            nomer2(c, 1) = nomer4(c, 1)
                        Next


                        If SROptions.ChordChartCB.Checked = True Then
                            chordchart()
                        End If
                    End If

                    ' Column 1 of a chord entry is read as a MIDI root and dropped 12 for an
                    ' octave-lower bass, e.g. "48" gives 36. An empty entry leaves bassnote at the
                    ' previous pitch, so the bass repeats it.
                    If nomer1(1, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer1(1, 1)) - 12
                    End If


                    ' The bass is struck only with the chord chart option on and the bass button
                    ' showing "Bass Play On".
                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If



                    ' While not looping, CopyAndPasteBars and write_bararray run, PictureBox3 is
                    ' drawn by Graphix_Engine through currentbox and rows 0 to playnumber of
                    ' musicarray are queued in bar3; a second write_bararray pass does the same
                    ' for PictureBox4 and bar4.
                    If loop1.Visible = False Then

                        CopyAndPasteBars()
                        write_bararray()

                        PictureBox3.Refresh()
                        currentbox = PictureBox3
                        Graphix_Engine()


                        ' The queued bar's last row comes from playnumber as it stands after the
                        ' generation calls, and the copy loop uses the same bound.
                        barthree = playnumber
                        For c = 0 To barthree
                            bar3(c, 0) = musicarray(c, 0)
                            bar3(c, 1) = musicarray(c, 1)
                            bar3(c, 2) = musicarray(c, 2)
                            bar3(c, 3) = musicarray(c, 3)
                            bar3(c, 4) = musicarray(c, 4)

                        Next

                        write_bararray()


                        PictureBox4.Refresh()
                        currentbox = PictureBox4
                        Graphix_Engine()

                        barfour = playnumber
                        For c = 0 To barfour
                            bar4(c, 0) = musicarray(c, 0)
                            bar4(c, 1) = musicarray(c, 1)
                            bar4(c, 2) = musicarray(c, 2)
                            bar4(c, 3) = musicarray(c, 3)
                            bar4(c, 4) = musicarray(c, 4)


                        Next
                    End If

                    'Not start ( Chart 2 )
                Else
                    If bassnote <> 0 Then Midi.Note_Off(2, bassnote - gatpitch)
                    If nomer2(1, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer2(1, 1)) - 12
                    End If


                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If


                    ' Loop2 visible keeps the second chart's bar in musicarray1 so it repeats;
                    ' otherwise the bar moved into bar2 on the previous beat 1 is loaded.
                    If Loop2.Visible = False Then
                        For c = 0 To bartwo
                            musicarray1(c, 0) = bar2(c, 0)
                            musicarray1(c, 1) = bar2(c, 1)
                            musicarray1(c, 2) = bar2(c, 2)
                            musicarray1(c, 3) = bar2(c, 3)
                            musicarray1(c, 4) = bar2(c, 4)

                        Next
                    End If
                    kickstart = False
                    playnumber = bartwo
                    ' Recomputes the beat length from the tempo label; e.g. "120" gives
                    ' Math.Round(500) = 500 ms.
                    Tempo.Interval = Math.Round(60000 / Val(TempoLabel.Text), 0)

                    If SROptions.Swingbttn.Text = "Straight Feel" Then
                        If Mute.Text = "Music Notes On" Then
                            Player1()
                        End If
                    Else
                        If Mute.Text = "Music Notes On" Then
                            Player2()
                        End If
                    End If

                End If
                'Beat = 2
            Case 2
                If bassnote <> 0 Then Midi.Note_Off(2, bassnote - gatpitch)
                ' On beats 2–4 starter picks the chord row for the bass: nomer1 for the first
                ' chart, nomer2 for the second, with the row index equal to the beat.
                If starter = True Then
                    If nomer1(2, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer1(2, 1)) - 12
                    End If


                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                Else
                    If nomer2(2, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer2(2, 1)) - 12
                    End If


                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                End If
                If NoClickToolStripMenuItem.Checked = False Then
                    ' Off-beat clicks use pitch 60, distinct from the beat-1 accent at 61.
                    Midi.Note_On(9, 60, clickvol1)
                End If

            Case 3

                If bassnote <> 0 Then Midi.Note_Off(2, bassnote - gatpitch)
                If starter = True Then

                    If nomer1(3, 1) <> "" And SROptions.ChordChartCB.Checked = True Then

                        bassnote = Val(nomer1(3, 1)) - 12
                    End If


                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                Else
                    If nomer2(3, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer2(3, 1)) - 12
                    End If

                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                End If
                'If the 2 4 truck is not checked and the 3 is on put it through.
                If On2And4ToolStripMenuItem.Checked = False And NoClickToolStripMenuItem.Checked = False Then
                    ' In on-2-and-4 mode beat 3 stays silent, leaving clicks on beats 2 and 4
                    ' only.
                    Midi.Note_On(9, 60, clickvol1)
                End If
            ' Reached only in 4/4, since the other time signature wraps beat back to 1 after beat
            ' 3.
            Case 4
                If bassnote <> 0 Then Midi.Note_Off(2, bassnote - gatpitch)
                If starter = True Then

                    If nomer1(4, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer1(4, 1)) - 12
                    End If


                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                Else
                    If nomer2(4, 1) <> "" And SROptions.ChordChartCB.Checked = True Then
                        bassnote = Val(nomer2(4, 1)) - 12
                    End If
                    If bassnote <> 0 And SROptions.ChordChartCB.Checked = True _
                    And ChordChartBttn.Text = "Bass Play On" Then
                        Midi.Note_On(2, bassnote - gatpitch, notevol)
                    End If
                End If
                If NoClickToolStripMenuItem.Checked = False Then
                    Midi.Note_On(9, 60, clickvol1)
                End If
        End Select
        ' At a bar end starter flips so the other chart plays next, unless either loop marker is
        ' visible, which holds the current chart.
        beat = beat + 1
        ' With a time label other than "4/4 Time" the bar has three beats, so beat 4 wraps
        ' straight to 1.
        If beat = 4 And Bartime.Text <> "4/4 Time" Then
            If loop1.Visible = False And Loop2.Visible = False Then
                If starter = False Then
                    starter = True
                Else
                    starter = False
                End If
            End If
            beat = 1
        End If

        If beat = 5 Then
            If loop1.Visible = False And Loop2.Visible = False Then
                If starter = False Then
                    starter = True
                Else
                    starter = False
                End If
            End If
            beat = 1
        End If

    End Sub

    ''' <summary>
    ''' Plays the next note of musicarray1 with straight timing: column 0 is the pitch, 1 a duration
    ''' code, 2 a tie mark "T", 4 an optional chord row in VCL; the note's length is left as
    ''' Notetimer's interval.
    ''' </summary>
    Private Sub Player1()
        ' tempotempo is one beat in milliseconds; e.g. 120 bpm gives 500.
        tempotempo = (60000 / Val(TempoLabel.Text))
        ' An empty duration in row 0 means the bar has no notes, so nothing is struck and no timer
        ' is started.
        If musicarray1(0, 1) <> "" Then

            Dim count2 As Integer
            Dim sarapitch As Integer
            count2 = Val(TempoLabel.Text)
            ' notebeat advances before the lookup; on the bar's first call kickstart is False and
            ' it is forced back to row 0.
            notebeat = notebeat + 1
            If kickstart = False Then
                notebeat = 0
            End If

            ' Durations in beats: W 4, M 2, M. 3, C 1, C. 1.5, Q 1/2, Q. 3/4, S 1/4, M3 4/3, C3
            ' 2/3, Q3 and Q6 1/3, Q5 2/5, S3 and S6 1/6, S5 1/5. At 120 bpm a Q. lasts 250 + 125 =
            ' 375 ms. An unlisted code leaves playnotetime at the previous note's value.
            Select Case musicarray1(notebeat, 1)
                Case "W"
                    playnotetime = tempotempo * 4
                Case "M"
                    playnotetime = tempotempo * 2
                Case "M."
                    playnotetime = tempotempo * 2 + tempotempo
                Case "M3"
                    playnotetime = tempotempo * 4 / 3
                Case "C"
                    playnotetime = tempotempo
                Case "C."
                    playnotetime = tempotempo / 2 + tempotempo / 2 + tempotempo / 2
                Case "C3"
                    playnotetime = tempotempo * 2 / 3
                Case "Q"
                    playnotetime = tempotempo / 2
                Case "Q."
                    playnotetime = tempotempo / 2 + tempotempo / 4
                Case "Q3"
                    playnotetime = tempotempo / 3
                Case "Q5"
                    playnotetime = (tempotempo * 2) / 5
                Case "Q6"
                    playnotetime = (tempotempo * 2) / 6
                Case "S"
                    playnotetime = tempotempo / 4
                Case "S3"
                    playnotetime = tempotempo / 6
                Case "S5"
                    playnotetime = tempotempo / 5

                Case "S6"
                    playnotetime = tempotempo / 6
            End Select

            ' The interval is an Integer, so fractional milliseconds are rounded; e.g. Q3 at 120
            ' bpm, 166.67, becomes 167.
            Notetimer.Interval = playnotetime

            ' Only the bar's first note starts the timers and realigns Tempo's beat length to the
            ' current tempo.
            If kickstart = False Then
                kickstart = True
                Notetimer.Enabled = True
                Tempo.Interval = tempotempo
                If Tempo.Enabled = False Then Tempo.Enabled = True
            End If


            If musicarray1(notebeat, 1) = "W" Then count2 = count2

            ' PBoctave shifts the written pitch; a result of 0 or less is treated as a rest and
            ' strikes nothing.
            playing(0) = Val(musicarray1(notebeat, 0)) + PBoctave

            ' A note following a tie is not re-struck, so the tied note sounds through.
            If tieplayer = False Then
                If playing(0) > 0 And slasher = False Then
                    Midi.Note_On(1, playing(0) - gatpitch, notevol)
                End If
                ' Slash mode replaces the pitch with a percussion hit (pitch 63 on channel 9) to
                ' give the rhythm only.
                If playing(0) > 0 And slasher = True Then
                    Midi.Note_On(9, 63, clickvol1)
                End If

                ' Column 4 indexes a row of VCL whose columns 7–12 hold chord tones; each non-zero
                ' value is struck on channel 1 as given, without gatpitch.
                If musicarray1(notebeat, 4) <> "" Then
                    For g = 7 To 12
                        sarapitch = Val(VCL(Val(musicarray1(notebeat, 4)), g))
                        If sarapitch <> Nothing Then
                            Midi.Note_On(1, sarapitch, notevol)
                        End If

                    Next
                End If
            End If
            ' Clearing before the check below limits a tie to the one following note, unless that
            ' note is itself marked "T".
            If tieplayer = True Then
                tieplayer = False
            End If

            If musicarray1(notebeat, 2) = "T" Then
                tieplayer = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Swing counterpart of Player1 with the same columns, state and striking logic; only the
    ''' duration-to-milliseconds step differs, using column 3, the note's position string, to split
    ''' offbeat quavers long–short.
    ''' </summary>
    Private Sub Player2()
        tempotempo = (60000 / Val(TempoLabel.Text))
        If musicarray1(0, 1) <> "" Then

            Dim count2 As Integer
            Dim si As Integer
            count2 = Val(TempoLabel.Text)
            notebeat = notebeat + 1
            If kickstart = False Then
                notebeat = 0
            End If

            ' Base table: Q becomes 2/3 beat, C. 5/3 and S3 1/6; "S" has no entry here and is set
            ' below.
            Select Case musicarray1(notebeat, 1)
                Case "W"
                    playnotetime = tempotempo * 4
                Case "M"
                    playnotetime = tempotempo * 2
                Case "M."
                    playnotetime = tempotempo * 2 + tempotempo
                Case "M3"
                    playnotetime = tempotempo * 4 / 3
                Case "C"
                    playnotetime = tempotempo
                Case "C."
                    playnotetime = tempotempo + tempotempo / 3 * 2
                Case "C3"
                    playnotetime = tempotempo * 2 / 3
                Case "Q"
                    playnotetime = tempotempo / 3 * 2
                Case "Q."
                    playnotetime = tempotempo / 4 + tempotempo / 2
                Case "Q3"
                    playnotetime = tempotempo / 3
                Case "Q5"
                    playnotetime = (tempotempo * 2) / 5
                Case "Q6"
                    playnotetime = (tempotempo * 2) / 6
                Case "S3"
                    playnotetime = tempotempo / 2 / 3
                Case "S5"
                    playnotetime = tempotempo / 5
                Case "S6"
                    playnotetime = tempotempo / 6
            End Select
            ' Positions are matched as strings in steps of 4, so each list picks one point per
            ' beat; a dotted crotchet at 6, 10 or 14 is shortened to 4/3 beat.
            If musicarray1(notebeat, 3) = "14" Or musicarray1(notebeat, 3) = "10" Or musicarray1(notebeat, 3) = "6" Then
                If musicarray1(notebeat, 1) = "C." Then
                    playnotetime = tempotempo / 3 + tempotempo / 3 + tempotempo / 3 * 2
                End If
            End If
            ' A quaver at 4, 8, 12 or 16 keeps the long 2/3 and one at 2, 6, 10 or 14 gets the
            ' short 1/3, so a pair fills a beat: at 120 bpm 333.3 + 166.7 = 500 ms.
            If musicarray1(notebeat, 3) = "16" Or _
            musicarray1(notebeat, 3) = "12" Or musicarray1(notebeat, 3) = "8" Or _
            musicarray1(notebeat, 3) = "4" Then
                If musicarray1(notebeat, 1) = "Q" Then
                    playnotetime = tempotempo / 3 * 2
                End If
            End If
            If musicarray1(notebeat, 3) = "14" Or _
                   musicarray1(notebeat, 3) = "10" Or musicarray1(notebeat, 3) = "6" _
                   Or musicarray1(notebeat, 3) = "2" Then
                If musicarray1(notebeat, 1) = "Q" Then
                    playnotetime = tempotempo / 3
                End If
            End If
            ' A semiquaver defaults to a quarter beat from the tempo label held in count2; e.g.
            ' 120 bpm gives 125 ms.
            If musicarray1(notebeat, 1) = "S" Then
                playnotetime = (60000 / count2 / 4)
            End If
            ' A semiquaver at 2, 6, 10 or 14 straight after a quaver gets 1/6 beat.
            If musicarray1(notebeat, 3) = "14" Or musicarray1(notebeat, 3) = "10" Or musicarray1(notebeat, 3) = "6" Or musicarray1(notebeat, 3) = "2" Then
                If musicarray1(notebeat, 1) = "S" And musicarray1(notebeat - 1, 1) = "Q" Then
                    playnotetime = (tempotempo / 3) / 2
                End If
            End If
            'kind of a half-bodged solution to a problem with "S" time when "C" 
            If musicarray1(notebeat, 3) = "13" Or musicarray1(notebeat, 3) = "9" Or musicarray1(notebeat, 3) = "5" Or musicarray1(notebeat, 3) = "1" Then
                ' The guard keeps notebeat - 2 inside the array; a semiquaver at 1, 5, 9 or 13
                ' after another semiquaver and a quaver also gets 1/6 beat, about 83 ms at 120
                ' bpm.
                If notebeat > 1 Then

                    If musicarray1(notebeat, 1) = "S" And musicarray1(notebeat - 1, 1) = "S" And musicarray1(notebeat - 2, 1) = "Q" Then
                        playnotetime = (tempotempo / 2) / 3
                    End If
                End If
            End If


            ' Rounding and the first-note timer start match Player1.
            Notetimer.Interval = playnotetime
            If kickstart = False Then
                kickstart = True
                Tempo.Interval = tempotempo
                If Tempo.Enabled = False Then Tempo.Enabled = True
                Notetimer.Enabled = True
            End If

            ' Pitch, rest, slash, chord and tie handling match Player1.
            playing(0) = Val(musicarray1(notebeat, 0)) + PBoctave

            If tieplayer = False Then
                If playing(0) > 0 And slasher = False Then
                    Midi.Note_On(1, playing(0) - gatpitch, notevol)
                End If


                If playing(0) > 0 And slasher = True Then
                    Midi.Note_On(9, 63, clickvol1)
                End If
                If musicarray1(notebeat, 4) <> "" Then

                    For g = 7 To 12
                        si = Val(VCL(Val(musicarray1(notebeat, 4)), g))
                        If si <> Nothing Then
                            Midi.Note_On(1, si, notevol)
                        End If
                    Next
                End If
            End If

            If tieplayer = True Then
                tieplayer = False
            End If

            If musicarray1(notebeat, 2) = "T" Then
                tieplayer = True
            End If
        End If

    End Sub

End Class
