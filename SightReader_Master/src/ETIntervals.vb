''' <summary>
''' Runs an ear-training quiz on a form: it picks a random group of notes from the shared notevalues
''' table, plays them and draws the root on a staff. Each row of notevalues is used as a name in
''' column 0 and a pitch in column 1, and playnotes holds the row indexes of the current group. Note
''' buttons and the interval list both reveal matching notes one at a time, moving xpo right for
''' each drawing. Playback goes through Midi.Note_On, and Timer1 ends it, either all at once after a
''' chord or by chaining one note per tick when melodic is set. The instrument menu items act as one
''' exclusive choice that sends a MIDI program change.
''' </summary>
Public Class ETIntervals

    Dim currentbox As PictureBox
    Dim answer As String
    
    ''' <summary>
    ''' Row indexes into notevalues for the current group, with the root in slot 0; with 13 slots,
    ''' count must stay at 12 or below.
    ''' </summary>
    Dim playnotes(12) As Integer
    ''' <summary>
    ''' Index into playnotes of the note now sounding during melodic playback; Timer1_Tick advances
    ''' it.
    ''' </summary>
    Dim playtime As Integer
    ''' <summary>
    ''' Highest used index in playnotes, one less than the number of notes chosen on the trackbar.
    ''' </summary>
    Dim count As Integer
    ''' <summary>
    ''' X position on the staff for the next note drawn; reset to 60 per group and moved 40 per
    ''' revealed note.
    ''' </summary>
    Dim xpo As Integer

    ''' <summary>
    ''' Read by Timer1_Tick to decide whether to start the next note or just stop after silencing.
    ''' </summary>
    Dim melodic As Boolean
  
    ''' <summary>
    ''' Shows the chosen group size live; the value is only read when the next group is built.
    ''' </summary>
    Private Sub Intervaltrackbar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intervaltrackbar.Scroll
        intervallabel.Text = Intervaltrackbar.Value & " Notes in this test"
    End Sub


    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbttn.Click
        Me.Close()
    End Sub

    Private Sub PerfectPitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerfectPitchToolStripMenuItem.Click
        PerfectPitch.Show()
    End Sub

    Private Sub RecognizeChordAndScalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecognizeChordAndScalesToolStripMenuItem.Click
        ETScalesandChords.Show()

    End Sub

    ''' <summary>
    ''' Each instrument item follows the same pattern: checking it unchecks the other six and sends
    ''' that item's program number, while unchecking it only clears the tick and sends nothing, so
    ''' the last program stays in effect.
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
    ''' Zeroes every slot so no index from the old group survives, and refreshes the staff so
    ''' earlier drawn notes are cleared before the new root is drawn.
    ''' </summary>
    Private Sub nextbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextbutton.Click
        Dim dd As Integer
        For dd = 0 To 12

            playnotes(dd) = Nothing
        Next dd
        Intervalstaff.Refresh()

        musicgroup()
    End Sub

    Private Sub musicgroup()
        melodic = False
        Dim j As Integer
        Dim accident As Boolean
        Dim ledge() As Integer = New Integer(6) {}
        Dim acidant, resp As String
        Dim locate, buttonid, tag, v As Integer
        ' Counts the rows in notevalues up to the first one whose name column is empty; v is then
        ' the exclusive upper bound for random row picks.
        v = 0
        Do Until notevalues(v, 0) = ""
            v = v + 1
        Loop
        acidant = ""
        ' A trackbar value of 4 gives count 3, so playnotes(0) to playnotes(3) are filled.
        count = Intervaltrackbar.Value - 1
        Randomize()
        ' Repeats until the root's name ends in "0" and is not one of E#, Fb, Cb or B#; the flag
        ' forces another pick by setting acidant to "1".
        Do While acidant <> "0"
            locate = Int(Rnd() * v)
            acidant = Mid(notevalues(locate, 0), Len(notevalues(locate, 0)), 1)
            accident = Mid(notevalues(locate, 0), 1, 2) = "E#" Or Mid(notevalues(locate, 0), 1, 2) = "Fb" Or Mid(notevalues(locate, 0), 1, 2) = "Cb" Or Mid(notevalues(locate, 0), 1, 2) = "B#"
            If accident = True Then acidant = "1"
        Loop

        playnotes(0) = locate
        ' For each slot after the root, candidates are drawn until one is at or above the root's
        ' pitch, differs in pitch from every earlier slot, and is not E#, Fb, Cb or B#. The table
        ' needs at least count such distinct pitches, or these loops never end.
        For tag = 1 To count
            For buttonid = 0 To count
                Do
                    Do
                        locate = Int(Rnd() * v)
                    Loop While notevalues(locate, 1) < notevalues(playnotes(0), 1) Or PitchUsed(locate, tag)
                    accident = Mid(notevalues(locate, 0), 1, 2) = "E#" Or Mid(notevalues(locate, 0), 1, 2) = "Fb" Or Mid(notevalues(locate, 0), 1, 2) = "Cb" Or Mid(notevalues(locate, 0), 1, 2) = "B#"
                Loop While accident
                playnotes(tag) = locate
            Next buttonid
        Next tag

        ' Only the root is drawn here; the other notes appear as the user identifies them, each 40
        ' to the right.
        xpo = 60
        ' Lists every note of the group by name, root first.
        ListBox1.Items.Clear()
        For j = 0 To count
            ListBox1.Items.Add(notevalues(playnotes(j), 0))
        Next

        
        drawnote(notevalues(playnotes(0), 0))
        play_harmonically()

    End Sub

    ''' <summary>
    ''' True when the row's pitch equals that of any of playnotes(0) to playnotes(upto - 1), so two
    ''' spellings of one pitch count as used.
    ''' </summary>
    Private Function PitchUsed(ByVal locate As Integer, ByVal upto As Integer) As Boolean
        Dim k As Integer
        For k = 0 To upto - 1
            If notevalues(locate, 1) = notevalues(playnotes(k), 1) Then Return True
        Next k
        Return False
    End Function

    ''' <summary>
    ''' Finds the row for the name by linear search from row 0, then draws a crotchet at xpo whose
    ''' ledger lines and height come from noteledger and noteheight for that name.
    ''' </summary>
    Private Sub drawnote(ByVal noteName As String)
        Dim i As Integer
        Dim dove As String
        i = 0
        While notevalues(i, 0) <> noteName
            i = i + 1
        End While
        Dim q = 200
        currentbox = Me.Intervalstaff
        Dim crotchet = New singlecrotchet
        crotchet.Up = True
        crotchet.xposition = xpo
        crotchet.ledger = noteledger(notevalues(i, 0))
        crotchet.height = noteheight(notevalues(i, 0))
        ' The accidental passed on is the name's second character, "#" for a name such as "F#0".
        dove = Mid(notevalues(i, 0), 2, 1)
        crotchet.accidental = dove
        crotchet.length = 40
        crotchet.drawsinglecrotchet(currentbox)
        Label1.Text = noteName


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        clicked_Note("C")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        clicked_Note("C#")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        clicked_Note("D")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        clicked_Note("Eb")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        clicked_Note("E")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        clicked_Note("F")
    End Sub


    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        clicked_Note("F#")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        clicked_Note("G")

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        clicked_Note("Ab")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        clicked_Note("A")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        clicked_Note("Bb")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        clicked_Note("B")
    End Sub
    ''' <summary>
    ''' Strips the last character of each non-root note's name and asks SameNote whether it matches
    ''' the clicked name; every match moves xpo 40 right and draws that note, so after a new group
    ''' the first match lands at 100. The root is skipped because it is already drawn.
    ''' </summary>
    Private Sub clicked_Note(ByVal note As String)
        Dim f As Integer
        Dim d As Integer
        Dim e As Integer
        Dim b As String
        For f = 1 To count
            b = Mid(notevalues(playnotes(f), 0), 1, Len(notevalues(playnotes(f), 0)) - 1)
            If SameNote(b, note) = "Y" Then
                e = f
                xpo = xpo + 40
                drawnote(notevalues(playnotes(e), 0))
            End If
        Next f

    End Sub

    ''' <summary>
    ''' Maps the chosen interval to a degree string, with compound intervals sharing the degree of
    ''' their simple form, so "Major 10" gives "3" like "Major 3". Text not listed leaves the degree
    ''' empty.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim f As Integer
        Dim d As Integer
        Dim found As Integer

        Dim b As String
        Dim deg1, deg2 As String
        deg1 = ""
        Select Case ListBox2.Text
            Case "Root"
                deg1 = "1"
            Case "minor 2"
                deg1 = "b2"
            Case "Major 2"
                deg1 = "2"
            Case "minor 3"
                deg1 = "b3"
            Case "Major 3"
                deg1 = "3"
            Case "perfect 4"
                deg1 = "4"
            Case "augment 4/ diminished 5th"
                deg1 = "b5"
            Case "perfect 5th"
                deg1 = "5"
            Case "minor 6"
                deg1 = "b6"
            Case "Major 6"
                deg1 = "6"
            Case "minor 7th"
                deg1 = "b7"
            Case "Major 7"
                deg1 = "7"
            Case "octave"
                deg1 = "1"
            Case "minor 9"
                deg1 = "b2"
            Case "Major 9"
                deg1 = "2"
            Case "minor 10"
                deg1 = "b3"
            Case "Major 10"
                deg1 = "3"
            Case "perfect 11"
                deg1 = "4"
            Case "augmented 11/diminished 12th"
                deg1 = "b5"
            Case "perfect 12"
                deg1 = "5"
            Case "minor 13"
                deg1 = "b6"
            Case "Major 13"
                deg1 = "6"
        End Select
       

        ' Root name without its last character, passed to Chord_degree with the degree to get the
        ' note name searched for.
        deg2 = notevalues(playnotes(0), 0)
        deg2 = Mid(deg2, 1, Len(deg2) - 1)


        ' Works like clicked_Note, but the target comes from the root and the chosen interval;
        ' each matching note is drawn further right.
        For f = 1 To count
            b = Mid(notevalues(playnotes(f), 0), 1, Len(notevalues(playnotes(f), 0)) - 1)
            If SameNote(b, Chord_degree(deg2, deg1, "Y")) = "Y" Then
                found = f
                xpo = xpo + 40
                drawnote(notevalues(playnotes(f), 0))
            End If
        Next f

        
    End Sub

    ''' <summary>
    ''' Sounds only the root and arms Timer1; each tick then silences it and starts the next note,
    ''' so the gap comes from SoundTrackBar at each step.
    ''' </summary>
    Private Sub play_melodically()
        melodic = True
        playtime = 0
        Timer1.Interval = SoundTrackBar.Value
        Midi.Note_On(0, notevalues(playnotes(playtime), 1), 127)
        Timer1.Enabled = True
         
    End Sub

    ''' <summary>
    ''' Starts every note of the group at once at velocity 127 on channel 0; Timer1 silences them
    ''' after SoundTrackBar's value in milliseconds.
    ''' </summary>
    Private Sub play_harmonically()
        melodic = False

        Dim y As Integer
        For y = 0 To count
            Midi.Note_On(0, notevalues(playnotes(y), 1), 127)
        Next y
        Timer1.Interval = SoundTrackBar.Value
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Disabling first stops a second tick from firing while notes are silenced and the next is
    ''' started.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim y As Integer
        ' Sends note off for all 128 note numbers on channel 0 instead of tracking which ones were
        ' started.
        For y = 0 To 127
            Midi.Note_Off(0, y)
        Next y
        If melodic = False Then Exit Sub
        playtime = playtime + 1
        ' The group has count + 1 notes, in playnotes(0) to playnotes(count).
        If playtime > count Then
            Exit Sub
        End If
        ' Reads the trackbar again so a change made during playback affects the next note.
        Timer1.Interval = SoundTrackBar.Value
        Midi.Note_On(0, notevalues(playnotes(playtime), 1), 127)
        Timer1.Enabled = True

    End Sub

    Private Sub replaybutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replaybutton.Click

        play_harmonically()

    End Sub

    Private Sub rpl2bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpl2bttn.Click
        play_melodically()
    End Sub

    Private Sub TrackBassMelodyMovementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBassMelodyMovementToolStripMenuItem.Click
        ETMovement.Show()
    End Sub

    ''' <summary>
    ''' Paints the whole client area with a horizontal gradient from white at the left to light
    ''' green at the form's full width.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics

        Using rect As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), Color.White, Color.LightGreen)
            g.FillRectangle(rect, Me.ClientRectangle)
        End Using

    End Sub

    Private Sub ETIntervals_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub
End Class
