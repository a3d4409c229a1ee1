' Runs a metronome form that plays MIDI clicks at the tempo set on tempo_trackbar. It can add
' subdivision clicks, a bass note that steps through twelve keys, and a microphone recording of
' the practice run. Timer1 drives each beat: its handler plays the accent or normal click and
' advances the beat count in clickercount. On the first beat it can also sound the next bass note
' from BassNotes, and it restarts Timer2 for subdivision clicks at the interval splitter_get
' computes. Play starts Timer1 and, when recording is armed, RecorderGo; Stop silences notes and
' calls properstop, which ends the recording, converts the WAV take to MP3 through LAME and loads
' it into the media player. Several buttons keep their on/off state only in their caption text, so
' a caption and the strings compared against it must change together.
Imports System.Drawing.Drawing2D
Public Class Metronome
    Private Declare Function SetTimer Lib "user32" (ByVal hWnd As Integer, _
         ByVal nIDEvent As Integer, ByVal uElapse As Integer, _
         ByVal lpTimerFunc As [Delegate]) As Integer

    Private Declare Function KillTimer Lib "user32" (ByVal hwnd As Integer, _
            ByVal nIDEvent As Integer) As Integer
    Dim tmr As Integer 'for use in Timer callback
    ''' <summary>
    ''' Beat position within the bar, counting 1 up to the number in Timesig1; 1 marks the downbeat
    ''' that carries the accent and the bass note.
    ''' </summary>
    Dim clickercount As Integer
    ''' <summary>
    ''' Spelled key names, one row per bass radio button; get_notes copies twelve entries from the
    ''' row of the checked button.
    ''' </summary>
    Dim twelvekeys(13, 12) As String
    ''' <summary>
    ''' Bass radio buttons in a fixed order filled by Get_ControlArrays; the index of the checked
    ''' button is the twelvekeys row get_notes reads.
    ''' </summary>
    Dim Bassplayer(14) As RadioButton
    Dim BassOn As Boolean
    Dim Clickfest As Boolean
    ''' <summary>
    ''' Twelve bass steps: column 0 holds the note name shown in the labels, column 1 the MIDI note
    ''' number stored as a string and converted with Val when played.
    ''' </summary>
    Dim BassNotes(12, 1) As String
    ''' <summary>
    ''' Bass step position as a fraction, advanced per bar by 1, 0.5, 0.25 or 0.125; its whole part
    ''' indexes BassNotes. These fractions are exact in binary, so repeated sums land exactly on 12,
    ''' where the position wraps to 0.
    ''' </summary>
    Dim player As Double
    Dim no_accent As Boolean = False
    ''' <summary>
    ''' Subdivision interval in milliseconds, computed by splitter_get and loaded into
    ''' Timer2.Interval.
    ''' </summary>
    Dim splitter As Double
    ''' <summary>
    ''' Click velocity on the 0 to 127 MIDI scale, recomputed from Metaudiovol at every beat.
    ''' </summary>
    Dim Metvol As Integer = 127
    Dim tapper As Integer
    Dim tapped As Boolean = False
    ''' <summary>
    ''' Playback rate reapplied to the media player on every play state change, so a chosen speed
    ''' survives stops and restarts.
    ''' </summary>
    Dim speedrate As Decimal
    Dim selection(100, 2) As String
    Dim mitem(10) As ToolStripMenuItem
    Dim recentFiles(10, 1) As String ' Maximum amount of Recent Files Listed
    Dim selpitch As Integer
    Dim dur As Integer
    Dim playMAMA As Integer
    Dim pitch As Integer
    Dim currant As String
    Dim done As Boolean
    Dim countdown As Integer
    Dim songtime As Integer
    Dim musicpath As String
    Dim melody(100, 2) As String
    Dim vol As Integer
    Dim audioPlaybackDevices As Integer
    Dim audioInputDevices As Integer
    Dim mamajama As Microsoft.VisualBasic.Devices.Audio

    Dim fileName As String = Nothing
    Dim retVal As Integer = Nothing
    ''' <summary>
    ''' 128-character buffers sized to match the length arguments given with the MCI string calls.
    ''' </summary>
    Dim returnData As String = Space(128)
    Dim errorString As String = Space(128)
    Dim errorSuccess As Boolean
    Dim songLengthMS As Integer = 0
    Dim filename1 As String = Fappdata & "\data\Wave folders"

    'Recording part
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Private Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Integer, ByVal lpstrBuffer As String, ByVal uLength As Integer) As Integer

    Private Declare Function waveOutGetNumDevs Lib "winmm.dll" () As Integer ' Returns the number of available Playback devices.

    Private Declare Function waveInGetNumDevs Lib "winmm.dll" () As Integer ' Returns the number of available Input devices.

    ''' <summary>
    ''' Live input stream while recording; Nothing when idle. RecorderGo, StopRecording and
    ''' FormClosed test it to decide whether a recording is running.
    ''' </summary>
    Dim waveInStream As NAudio.Wave.WaveInStream
    Dim writer As NAudio.Wave.WaveFileWriter
    Dim outputFilename As String
    Dim standard1 As ProcessStartInfo
    ''' <summary>
    ''' Declared WithEvents so LameShell events can be handled on this form; WAVtoMP3 sets its file
    ''' names and options before Start.
    ''' </summary>
    Private WithEvents _lameShell As New LameShell


    ''' <summary>
    ''' Subdivision tick: plays one click, then reloads the current splitter value so a tempo or
    ''' subdivision change takes effect on the next tick. It keeps repeating until a beat handler or
    ''' a Stop turns Timer2 off.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        ' Scales a 0–10 level to MIDI velocity; for example, a level of 5 gives Int(63.5) = 63.
        Midi.Note_On(9, 76, Int(clickVol.level * 127 / 10))
        Timer2.Interval = splitter
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Same beat logic as Timer1_Elapsed, but without the jazz-mode silences and without restarting
    ''' Timer1, so it plays a single beat.
    ''' </summary>
    Private Sub Timergoesoff()
        Metvol = Int(Metaudiovol.level / 10 * 127)
        Dim temp As String = player.ToString
        ' Takes the whole part of player from its text form; for example, 2.5 gives "2" and 10.75
        ' gives "10". This relies on player staying below 100.
        If player >= 10 Then temp = Microsoft.VisualBasic.Left(temp, 2)
        If player < 10 Then temp = Microsoft.VisualBasic.Left(temp, 1)
        Dim play As Integer = Val(temp)
        Timer1.Enabled = False

        ' The downbeat branch, and with it the bass note, runs only when clickercount is 1 and
        ' No_Accent2 is checked.
        If clickercount = 1 And No_Accent2.Checked = True Then
            If BassOn = True Then
                If player = 0 Then Midi.Note_Off(1, BassNotes(11, 1))
                If play > 0 Then Midi.Note_Off(1, BassNotes(play - 1, 1))
                Midi.Note_On(1, Val(BassNotes(play, 1)) - gatpitch, 127) 'Value a low E for bass purposes
                Current.Text = BassNotes(play, 0)
                If play > 0 Then going.Text = BassNotes(play - 1, 0)
                If player < 11 Then coming.Text = BassNotes(play + 1, 0)
                If player = 0 Then going.Text = BassNotes(11, 0)
                If player = 11 Then coming.Text = BassNotes(0, 0)
                If ListBox1.Text = "Change every Bar" Then player += 1
                If ListBox1.Text = "Every 2 Bars" Then player += 0.5
                If ListBox1.Text = "Every 4 Bars" Then player += 0.25
                If ListBox1.Text = "Every 8 Bars" Then player += 0.125
                ' Wraps the twelve-step cycle; with quarter steps, 11.75 + 0.25 reaches exactly 12
                ' and resets to 0.
                If player = 12 Then player = 0
            End If
            Midi.Note_On(9, 60, Metvol)
            If Clickfest = True And ListBox3.Text = "Bar" Then
                Timer2.Enabled = False
                Midi.Note_On(9, 76, Metvol)
                Call splitter_get()
                Timer2.Interval = splitter
                Timer2.Enabled = True
            End If
        Else
            Midi.Note_On(9, 61, Metvol)
        End If

        If Clickfest = True And ListBox3.Text = "Click" Then
            Timer2.Enabled = False
            Midi.Note_On(9, 42, Metvol)
            Call splitter_get()
            Timer2.Interval = splitter
            Timer2.Enabled = True
        End If
        clickercount = clickercount + 1
        ' Wraps the beat count after the last beat of the bar; in 3/4 the count runs 1, 2, 3, 1.
        If clickercount > Val(Timesig1.Text) Then clickercount = 1
        If PictureBox2.Visible = False Then PictureBox2.Visible = True Else PictureBox2.Visible = False

    End Sub

    ''' <summary>
    ''' Starts the beat timer at a fresh bar; the first click sounds one interval later, when Timer1
    ''' first elapses.
    ''' </summary>
    Private Sub Play_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play_button.Click
        ' Milliseconds per beat; for example, 120 bpm gives 500 ms.
        Timer1.Interval = 60000 / tempo_trackbar.Value
        clickercount = 1        'first note to play
        Timer1.Enabled = True     'send timer 1 up
        ' The Button10 caption is the record flag, and recording starts before the first beat so
        ' the take includes it.
        If Button10.Text = "Rec On" Then RecorderGo()
        ' Locks the record toggle during playback; properstop unlocks it when Stop is pressed.
        Button10.Enabled = False
        PictureBox2.Visible = False
        If Timer1.Enabled = True Then Me.Select()
        Stop_button.Select()
    End Sub

    Private Sub Stop_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stop_button.Click
        Dim count As Integer 'to reset for later use in looping functions
        Dim hWnd As System.IntPtr
        ' Releases every note number on channel 1 so no bass note keeps sounding after the stop.
        For count = 0 To 127
            Midi.Note_Off(1, count)
        Next
        Timer1.Enabled = False
        hWnd = Me.Handle  'Required for Kill call below
        KillTimer(hWnd.ToInt32, 1)
        PictureBox2.Visible = False
        Timer2.Enabled = False
        Play_button.Select()
        JazzMetCB.Visible = True
        ' Resets the meter to 4/4, which is also why JazzMetCB is made visible just above, since
        ' jazz mode is offered only in 4/4.
        Timesig1.SelectedItem = "4"
        Timesig2.SelectedItem = "4"

        ' Ends any recording and re-enables the record toggle; this comes last so the MIDI notes
        ' and timers are already stopped.
        Call properstop()

    End Sub

    ''' <summary>
    ''' Closes an active recording without converting it. The stream is stopped before the writer is
    ''' closed so no further data is written to a closed file.
    ''' </summary>
    Private Sub Metronome_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        Timer2.Enabled = False
        If waveInStream IsNot Nothing Then
            waveInStream.StopRecording()
            waveInStream.Dispose()
            waveInStream = Nothing
            writer.Close()
            writer = Nothing
        End If
    End Sub

    Private Sub Metronome_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Me.Select()
    End Sub

    Private Sub extras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extras.Click
        ' The caption doubles as the panel state; the two widths show or hide the extra controls.
        If extras.Text = "ext ras" Then
            Me.Width = 665
            extras.Text = "close"
        Else
            Me.Width = 377
            extras.Text = "ext ras"
        End If
    End Sub

    Private Sub Metronome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Get_ControlArrays()
        Me.Width = 377
    End Sub

    ''' <summary>
    ''' Builds the bass button array; the order, not the control names, decides which twelvekeys row
    ''' each button selects.
    ''' </summary>
    Private Sub Get_ControlArrays()
        Bassplayer(0) = RadioButton1
        Bassplayer(1) = RadioButton2
        Bassplayer(2) = RadioButton4
        Bassplayer(3) = RadioButton3
        Bassplayer(4) = RadioButton6
        Bassplayer(5) = RadioButton5
        Bassplayer(6) = RadioButton8
        Bassplayer(7) = RadioButton7
        Bassplayer(8) = RadioButton14
        Bassplayer(9) = RadioButton13
        Bassplayer(10) = RadioButton10
        Bassplayer(11) = RadioButton9
        Bassplayer(12) = RadioButton12
        Bassplayer(13) = RadioButton11
    End Sub

    ''' <summary>
    ''' Toggles the bass line; on activation the note table is rebuilt from the checked key and
    ''' playback restarts at step 0.
    ''' </summary>
    Private Sub Bass_On_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bass_On_button.Click
        If Bass_On_button.Text = "Activate" Then
            BassOn = True
            Bass_On_button.Text = "Stop"
            Call get_notes()
            player = 0
        Else
            Bass_On_button.Text = "Activate"
            BassOn = False
            coming.Text = ""
            going.Text = ""
            Current.Text = ""
            Dim count As Integer 'to reset for later use in looping functions
            ' Silences any bass note left sounding on channel 1 when the bass is switched off.
            For count = 0 To 127
                Midi.Note_Off(1, count)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Toggles subdivision clicks and computes splitter at once, so the next beat can start Timer2
    ''' with a valid interval.
    ''' </summary>
    Private Sub Clicker_on_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clicker_on_Button.Click
        If Clicker_on_Button.Text = "Activate" Then
            Clickfest = True
            Clicker_on_Button.Text = "Stop"
            If Timer1.Enabled = False Then Play_button.Select()
            If Timer1.Enabled = True Then Stop_button.Select()
            Call splitter_get()
        Else
            Clicker_on_Button.Text = "Activate"
            Clickfest = False
            Timer2.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Requires at least one Bassplayer button to be checked; the first checked index picks the key
    ''' row. It then maps each note name to a pitch and raises every pitch by an octave.
    ''' </summary>
    Private Sub get_notes()
        Dim i As Integer
        Dim j As Integer
        Dim selec As String
        Do While Bassplayer(i).Checked = False
            i += 1
        Loop
        For j = 0 To 11
            BassNotes(j, 0) = twelvekeys(i, j)
        Next
        For j = 0 To 11

            selec = BassNotes(j, 0)
            ' Maps the names onto 16–27, with Eb and D# on 27, so all twelve pitch classes sit in
            ' one octave span and enharmonic spellings share a number.
            If selec = "E" Then BassNotes(j, 1) = 16
            If selec = "E#" Then BassNotes(j, 1) = 17
            If selec = "Eb" Then BassNotes(j, 1) = 27
            If selec = "F" Then BassNotes(j, 1) = 17
            If selec = "Fb" Then BassNotes(j, 1) = 16
            If selec = "F#" Then BassNotes(j, 1) = 18
            If selec = "G" Then BassNotes(j, 1) = 19
            If selec = "Gb" Then BassNotes(j, 1) = 18
            If selec = "G#" Then BassNotes(j, 1) = 20
            If selec = "A" Then BassNotes(j, 1) = 21
            If selec = "Ab" Then BassNotes(j, 1) = 20
            If selec = "A#" Then BassNotes(j, 1) = 22
            If selec = "B" Then BassNotes(j, 1) = 23
            If selec = "Bb" Then BassNotes(j, 1) = 22
            If selec = "B#" Then BassNotes(j, 1) = 24
            If selec = "C#" Then BassNotes(j, 1) = 25
            If selec = "C" Then BassNotes(j, 1) = 24
            If selec = "Cb" Then BassNotes(j, 1) = 23
            If selec = "D" Then BassNotes(j, 1) = 26
            If selec = "Db" Then BassNotes(j, 1) = 25
            If selec = "D#" Then BassNotes(j, 1) = 27
        Next
        ' Adds an octave to every pitch; for example, F# becomes 18 + 12 = 30, and E becomes 28,
        ' the low E noted where the bass note is played.
        For j = 0 To 11
            BassNotes(j, 1) = Val(BassNotes(j, 1)) + 12
        Next
    End Sub

    ''' <summary>
    ''' Computes the subdivision interval for the mode in ListBox3; if it holds neither "Click" nor
    ''' "Bar", splitter keeps its old value.
    ''' </summary>
    Private Sub splitter_get()
        If ListBox3.Text = "Click" Then
            splitter = Val(Clicker_list.Text)
            ' Per-beat division; for example, 120 bpm with Clicker_list at 3 gives 500 / 3 ≈ 166.7
            ' ms.
            splitter = 60000 / tempo_trackbar.Value / splitter
        End If
        If ListBox3.Text = "Bar" Then
            splitter = Val(Clicker_list.Text)
            ' Per-bar division; for example, 120 bpm in 4/4 with Clicker_list at 2 gives 500 × 4 /
            ' 2 = 1000 ms.
            splitter = 60000 / tempo_trackbar.Value * Val(Timesig1.Text) / splitter
        End If
    End Sub

    Private Sub Clicker_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clicker_list.SelectedIndexChanged
        Call splitter_get()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Speedo.Show()
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        Call splitter_get()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Clamped because a TrackBar rejects a Value outside Minimum to Maximum. Timer1 reads the
        ' new tempo at the next beat.
        tempo_trackbar.Value = Math.Max(tempo_trackbar.Minimum, tempo_trackbar.Value - 1)
        Tempolable.Text = tempo_trackbar.Value & " bpm"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        tempo_trackbar.Value = Math.Max(tempo_trackbar.Minimum, tempo_trackbar.Value - 10)
        Tempolable.Text = tempo_trackbar.Value & " bpm"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        tempo_trackbar.Value = Math.Min(tempo_trackbar.Maximum, tempo_trackbar.Value + 1)
        Tempolable.Text = tempo_trackbar.Value & " bpm"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        tempo_trackbar.Value = Math.Min(tempo_trackbar.Maximum, tempo_trackbar.Value + 10)
        Tempolable.Text = tempo_trackbar.Value & " bpm"
    End Sub

    Private Sub Timesig1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Timesig1.MouseClick
        ' Jazz mode is offered only in 4/4; in any other meter the checkbox is hidden, and the
        ' beat handler tests its visibility before using it.
        If Timesig1.Text = "4" And Timesig2.Text = "4" Then JazzMetCB.Visible = True Else JazzMetCB.Visible = False
    End Sub

    ''' <summary>
    ''' Paints a horizontal gradient from white at the left edge to goldenrod at the form's width,
    ''' then disposes of the brush.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim colors As LinearGradientBrush = _
              New LinearGradientBrush(New System.Drawing.Point(0, 0), New System.Drawing.Point(Me.Width, 0), System.Drawing.Color.White, System.Drawing.Color.Goldenrod)
        g.FillRectangle(colors, Me.ClientRectangle)
        colors.Dispose()
    End Sub

    Private Sub tempo_trackbar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles tempo_trackbar.Scroll
        Tempolable.Text = tempo_trackbar.Value & " bpm"
        Call splitter_get()
    End Sub

    Private Sub metronome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The value guards keep each step within range; for example, -10 is allowed only above 39,
        ' so the result stays at 30 or more.
        If (e.KeyValue = 111 Or e.KeyValue = 188) And tempo_trackbar.Value > 39 Then tempo_trackbar.Value = tempo_trackbar.Value - 10 'less 10 divide
        If (e.KeyValue = 106 Or e.KeyValue = 190) And tempo_trackbar.Value < 329 Then tempo_trackbar.Value = tempo_trackbar.Value + 10 'plus 10 multiply
        If (e.KeyValue = 109 Or e.KeyValue = 219) And tempo_trackbar.Value > 30 Then tempo_trackbar.Value = tempo_trackbar.Value - 1 'less 1 subtract
        If (e.KeyValue = 107 Or e.KeyValue = 221) And tempo_trackbar.Value < 331 Then tempo_trackbar.Value = tempo_trackbar.Value + 1 'plus 1 add
        ' Space pauses or resumes Timer1 directly, without the note-offs, recording or beat reset
        ' that the Play and Stop buttons perform.
        If e.KeyValue = 32 Then
            If Timer1.Enabled = True Then Timer1.Enabled = False Else Timer1.Enabled = True
        End If

        If e.KeyValue = 113 Then 'no accent toggle
            If no_accent = True Then
                no_accent = False
                ClickToolStripMenuItem1.Checked = True
                No_Accent2.Checked = False
            Else
                No_Accent2.Checked = True
                no_accent = True
                ClickToolStripMenuItem1.Checked = False
            End If
        End If

        ' Refreshes the label after any key change and returns focus to the form so it keeps
        ' receiving key presses.
        Tempolable.Text = tempo_trackbar.Value & " bpm"
        Me.Select()
        Tempolable.Text = tempo_trackbar.Value & " bpm"
        Me.Select()
    End Sub

    Private Sub transTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles transTrackBar.Scroll
        ' Maps the slider to form opacity; for example, 7 gives 0.7 and 10 gives fully opaque.
        Me.Opacity = transTrackBar.Value / 10
    End Sub

    ''' <summary>
    ''' Beat handler: it stops Timer1 while it works and re-enables it at the end with an interval
    ''' taken from the current tempo, so tempo changes apply from the next beat.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Metvol = Int(Metaudiovol.level / 10 * 127)
        Dim temp As String = player.ToString
        If player >= 10 Then temp = Microsoft.VisualBasic.Left(temp, 2)
        If player < 10 Then temp = Microsoft.VisualBasic.Left(temp, 1)
        Dim play As Integer = Val(temp)
        Timer1.Enabled = False

        If clickercount = 1 And No_Accent2.Checked = True Then
            If BassOn = True Then
                ' The previous bass note is released before the new one is struck; at step 0 the
                ' previous note is step 11, from the last cycle.
                If player = 0 Then Midi.Note_Off(1, BassNotes(11, 1))
                If play > 0 Then Midi.Note_Off(1, BassNotes(play - 1, 1))
                Midi.Note_On(1, Val(BassNotes(play, 1)) - gatpitch, 127) 'Value a low E for bass purposes
                Current.Text = BassNotes(play, 0)
                If play > 0 Then going.Text = BassNotes(play - 1, 0)
                If player < 11 Then coming.Text = BassNotes(play + 1, 0)
                If player = 0 Then going.Text = BassNotes(11, 0)
                If player = 11 Then coming.Text = BassNotes(0, 0)
                If ListBox1.Text = "Change every Bar" Then player += 1
                If ListBox1.Text = "Every 2 Bars" Then player += 0.5
                If ListBox1.Text = "Every 4 Bars" Then player += 0.25
                If ListBox1.Text = "Every 8 Bars" Then player += 0.125
                If player = 12 Then player = 0
            End If
            ' With jazz mode on in 4/4, beat 1 is silent here and beat 3 is silent in the Else
            ' branch below, so only beats 2 and 4 click.
            If JazzMetCB.Visible = True And JazzMetCB.Checked = True Then
                'do nothing
            Else
                ' This branch is entered only when No_Accent2 is checked, so here the test picks
                ' note 60.
                If No_Accent2.Checked = False Then Midi.Note_On(9, 61, Metvol) Else Midi.Note_On(9, 60, Metvol)
            End If
            If Clickfest = True And ListBox3.Text = "Bar" Then
                Timer2.Enabled = False
                Midi.Note_On(9, 76, Metvol)
                Call splitter_get()
                Timer2.Interval = splitter
                Timer2.Enabled = True
            End If
        Else
            ' Silences beat 3 in jazz mode; beats 2 and 4 fall through to the normal click.
            If JazzMetCB.Visible = True And JazzMetCB.Checked = True And clickercount = 3 Then
                'do nothing
            Else
                Midi.Note_On(9, 61, Metvol)
            End If
        End If

        If Clickfest = True And ListBox3.Text = "Click" Then
            Timer2.Enabled = False
            Midi.Note_On(9, 42, Metvol)
            Call splitter_get()
            Timer2.Interval = splitter
            Timer2.Enabled = True
        End If
        clickercount = clickercount + 1
        If clickercount > Val(Timesig1.Text) Then clickercount = 1
        ' Recomputes the beat length each time; for example, moving from 120 to 100 bpm changes
        ' the next wait from 500 ms to 600 ms.
        Timer1.Interval = 60000 / tempo_trackbar.Value
        Timer1.Enabled = True
        If PictureBox2.Visible = False Then PictureBox2.Visible = True Else PictureBox2.Visible = False

    End Sub

    Private Sub Timesig2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Timesig2.MouseClick
        If Timesig1.Text = "4" And Timesig2.Text = "4" Then JazzMetCB.Visible = True Else JazzMetCB.Visible = False
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Me.Close()
    End Sub

    Private Sub clock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clock.Tick
        Label1.Text = TimeOfDay
    End Sub

    Private Sub HideClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideClockToolStripMenuItem.Click
        If HideClockToolStripMenuItem.Checked = True Then Label1.Visible = False Else Label1.Visible = True
    End Sub

    Private Sub ClickToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickToolStripMenuItem1.Click
        If ClickToolStripMenuItem1.Checked = True Then
            no_accent = False
            No_Accent2.Checked = False
        End If
    End Sub

    Private Sub No_Accent2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Accent2.Click
        If No_Accent2.Checked = True Then
            no_accent = True
            ClickToolStripMenuItem1.Checked = False
        End If
    End Sub

    Private Sub OpenPDFForThisPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPDFForThisPageToolStripMenuItem.Click
        Dim PDFFile As String

        PDFFile = (Fappdata & "\data\Helpfiles\The Metronome.pdf")

        System.Diagnostics.Process.Start(PDFFile)
    End Sub

    Private Sub RecorderGo()
        RecControl.BackgroundImage = My.Resources.RecCtrOn
        ' The Media Player could be playing the current recording and using it preventing the new recording to be done, so just empty the URL.
        WMPlayer.URL = Nothing

        ' Start Recording !!!

        If waveInStream Is Nothing Then
            ' The output path is set only once; later takes overwrite the same WAV file.
            If outputFilename Is Nothing Then outputFilename = Fappdata & "\data\Wave folders\GFWRecordedFile.wav"

            ' Sample Rate = 16000
            ' Bit Depth = 16 bits
            ' Channels = 1 (mono)
            Dim newFormat As New NAudio.Wave.WaveFormat(16000, 16, 1)

            ' Input format of 16 kHz, 16-bit mono, which is 32000 bytes per second of audio. The
            ' writer is created first so DataAvailable always has a target.
            writer = New NAudio.Wave.WaveFileWriter(outputFilename, newFormat)
            Try
                ' Records from input device 0; if the stream cannot open, the writer is closed and
                ' both fields stay Nothing, so a later attempt starts clean.
                waveInStream = New NAudio.Wave.WaveInStream(0, newFormat, Me)
            Catch
                writer.Close()
                writer = Nothing
                Throw
            End Try
            ' Each captured buffer is appended to the WAV file as it arrives.
            AddHandler waveInStream.DataAvailable, AddressOf waveInStream_DataAvailable
            waveInStream.StartRecording()
        End If
    End Sub


    ''' <summary>
    ''' Disables the playback controls until InitTimer reads a duration for the new take.
    ''' </summary>
    Private Sub RecordStop()
        RecControl.BackgroundImage = My.Resources.RecCtrOff
        ' Stop Recording !!!
        If waveInStream IsNot Nothing Then
            ' Recording Time Label.
            Label2.Visible = True
            ' freeze on the WMP Player controls.
            PlayBttn.Enabled = False
            PauseBttn.Enabled = False
            StopBttn.Enabled = False
            Call StopRecording()
        End If
    End Sub


    Private Sub Label34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label34.Click
        Shell("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,1") ' Opens the Audio Windows
    End Sub

    ''' <summary>
    ''' The stream must stop before the writer closes so no buffer arrives at a closed file. Closing
    ''' the writer completes the WAV file before LAME reads it.
    ''' </summary>
    Private Sub StopRecording()
        waveInStream.StopRecording()
        waveInStream.Dispose()
        waveInStream = Nothing
        writer.Close()
        writer = Nothing
        ' Need to convert the saved WAV file to MP3 otherwise MediaPlayer fails to play the file. (Beause of the missing WAV codec.)
        If IO.File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") Then _
           IO.File.Delete(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3")
        ' Converts the finished WAV file, then checks for the MP3 output before loading it.
        Call WAVtoMP3()

        'WAVtoMP3 returns once LAME has finished, so a missing mp3 file means the conversion failed.
        If Not IO.File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") Then
            Label2.Visible = False
            MsgBox("The recording could not be converted to MP3, so there is no take to play.")
            Exit Sub
        End If

        'Initialize media player after twiddling wav to mp3 output.
        checkuptimer.Interval = 10
        checkuptimer.Enabled = False
        WMPlayer.settings.autoStart = False
        WMPlayer.URL = Nothing
        WMPlayer.URL = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
        WMPlayer.settings.rate = 1
        speedrate = WMPlayer.settings.rate
        ' Starts playback muted only so the player loads the file and reports its length;
        ' InitTimer stops it and restores the volume.
        WMPlayer.settings.volume = 0      'volume of recording
        Dim a As Integer
        a = WMPlayer.currentMedia.duration

        WMPlayer.Ctlcontrols.play()
        ' The seek bar uses 16 steps per second; for example, a 5-second take gives a maximum of
        ' 80.
        starterbar.Maximum = a * 16
        starterbar.Value = 0
        'Wait for the media player to read the file length

        InitTimer.Interval = 2500
        checkuptimer.Interval = 2
        ' First length check after 2.5 s; InitTimer then retries every 200 ms until the duration
        ' is known.
        InitTimer.Enabled = True
        checkuptimer.Enabled = False

    End Sub

    Private Sub WAVtoMP3()
        ' This sub is used to transform the saved wav file to mp3.
        If IO.File.Exists(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3") Then _
            IO.File.Delete(Fappdata & "\data\Wave folders\GFWRecordedFile.mp3")
        With _lameShell
            .InFile = Fappdata & "\data\Wave folders\GFWRecordedFile.wav"
            .OutFile = Fappdata & "\data\Wave folders\GFWRecordedFile.mp3"
            ' LAME options for 96 kbps, fast mode and mono output, matching the mono recording.
            .Options = "-b 96 -f -m m"
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' Writes only the bytes actually recorded, not the whole buffer.
    ''' </summary>
    Private Sub waveInStream_DataAvailable(ByVal sender As Object, ByVal e As NAudio.Wave.WaveInEventArgs)
        writer.WriteData(e.Buffer, 0, e.BytesRecorded)
    End Sub

    ''' <summary>
    ''' Stores the rate only; the player picks it up at its next play state change.
    ''' </summary>
    Private Sub SpeedRadio1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio1.CheckedChanged
        If SpeedRadio1.Checked = True Then speedrate = 1
    End Sub

    Private Sub SpeedRadio3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio3.CheckedChanged
        If SpeedRadio3.Checked = True Then
            WMPlayer.settings.rate = 1.5 'set the playing speed
            speedrate = 1.5
        End If
    End Sub

    Private Sub SpeedRadio2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedRadio2.CheckedChanged
        If SpeedRadio2.Checked = True Then
            WMPlayer.settings.rate = 0.5 'set the playing speed
            speedrate = 0.5
        End If
    End Sub

    ''' <summary>
    ''' Reapplies speedrate at every state change, because the player may reset its rate when
    ''' playback starts or stops.
    ''' </summary>
    Private Sub WMplayer_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles WMPlayer.PlayStateChange
        If WMPlayer.Ctlcontrols.currentPosition - WMPlayer.currentMedia.duration <> 0 Then
            WMPlayer.settings.rate = speedrate
        End If
        If WMPlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then WMPlayer.settings.rate = speedrate
        WMPlayer.settings.rate = speedrate
        Me.Select()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Button10.Text = "Rec On" Then Button10.Text = "Rec Off" Else Button10.Text = "Rec On"
    End Sub

    ''' <summary>
    ''' Plays at half volume, compared with 100 after loading and 0 during the silent length probe.
    ''' </summary>
    Private Sub PlayBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBttn.Click
        WMPlayer.settings.volume = 50
        WMPlayer.Ctlcontrols.play()
    End Sub

    Private Sub PauseBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseBttn.Click
        WMPlayer.Ctlcontrols.pause()

    End Sub

    Private Sub StopBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBttn.Click
        WMPlayer.Ctlcontrols.stop()
    End Sub

    Private Sub starterbar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles starterbar.Scroll

    End Sub


    ''' <summary>
    ''' Converts seek-bar steps back to seconds; for example, 40 / 16 = 2.5 s. Setting Value in code
    ''' also triggers this handler, so a reset to 0 seeks to the start.
    ''' </summary>
    Private Sub starterbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles starterbar.ValueChanged

        WMPlayer.Ctlcontrols.currentPosition = starterbar.Value.ToString / 16
        checkuptimer.Interval = 2
        checkuptimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls until the player reports a length, then stops the muted probe, enables the controls
    ''' and sizes the seek bar.
    ''' </summary>
    Private Sub InitTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitTimer.Tick

        InitTimer.Enabled = False

        dur = WMPlayer.currentMedia.duration 'Read the lenght
        If dur > 0 Then
            WMPlayer.Ctlcontrols.stop()
            Label2.Visible = False
            PlayBttn.Enabled = True
            PauseBttn.Enabled = True
            StopBttn.Enabled = True

            starterbar.Maximum = dur * 16
            starterbar.Value = 0
            WMPlayer.settings.volume = 100      'restitute saved volume

        Else
            InitTimer.Interval = 200
            InitTimer.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Stops the recording only if it was armed, then unlocks the record toggle that Play disabled.
    ''' </summary>
    Private Sub properstop()
        If Button10.Text = "Rec On" Then RecordStop()
        Button10.Enabled = True
    End Sub

    Dim startdate As DateTime
    Dim stopdate As DateTime

    ''' <summary>
    ''' Tap tempo: the first click stores a start time, and the second turns the time between the
    ''' two clicks into beats per minute.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Label3.Text = "Start" Then
            startdate = Now
            Label3.Text = "Stop"
        Else
            stopdate = Now
            Dim difference As TimeSpan = stopdate.Subtract(startdate)
            ' Truncates to whole bpm; for example, taps 0.5 s apart give 120, and 0.7 s gives
            ' Int(85.7) = 85.
            Dim result As Integer = Int(60 / difference.TotalSeconds)
            ' Only values from 31 to 329 move the trackbar, but the label shows the tapped result
            ' even when it falls outside that range.
            If result > 30 And result < 330 Then tempo_trackbar.Value = result
            Tempolable.Text = result & " bpm"
            Label3.Text = "Start"
        End If
    End Sub
End Class
