' The form drives a timed sight-reading exercise: Load prepares the staves, fonts, key and MIDI
' program, and PlayBttn starts the Tempo timer at a beat interval taken from the tempo label.
' While Tempo runs, KeyDown lets the player toggle loop markers and step the tempo. chordchart
' fills the nomer3/nomer4 chord slots from compchordslist, and ToolStripTextBox2 stops playback by
' copying those slots into nomer1/nomer2, silencing every note and stopping Notetimer.
' rootnote_change writes the chosen key's scale onto the 96 fret labels. Much of the state is
' shared through form-level fields and the SROptions form.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

#Region "Global Variables"

#End Region

#Region "Sightreader window code"

    Private Sub SRWindow_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' The tempo label is raised on every activation so no overlapping control hides it, and
        ' the help file path is set again from Fappdata.
        TempoLabel.BringToFront()
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
    End Sub

    Private Sub SRWindow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Sends a note-off for every MIDI note number 0 to 127 on channels 0 to 3, so no note
        ' keeps sounding after the window closes.
        For i As Integer = 0 To 127
            Note_Off(0, CByte(i))
            Note_Off(1, CByte(i))
            Note_Off(2, CByte(i))
            Note_Off(3, CByte(i))
        Next

    End Sub


    Private Sub SRWindow_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Keys do nothing unless the Tempo timer is running, which PlayBttn starts and
        ' ToolStripTextBox2 stops.
        If Tempo.Enabled = False Then Exit Sub

        ' Key codes 96, 45 and 76 are NumPad0, Insert and L. The starter flag chooses which marker
        ' is toggled: loop1 while it is True, Loop2 while it is False.
        If e.KeyValue = 96 Or e.KeyValue = 45 Or e.KeyValue = 76 Then   'the numberpad zero key ALWAYS works
            If starter = True Then
                If loop1.Visible = False Then
                    loop1.Visible = True
                Else
                    loop1.Visible = False
                End If
            End If

            If starter = False Then
                If Loop2.Visible = False Then
                    Loop2.Visible = True
                Else
                    Loop2.Visible = False
                End If
            End If

        Else
            ' Any other key hides both loop markers, including the comma and period used below for
            ' tempo.
            loop1.Visible = False
            Loop2.Visible = False
        End If

        ' Key code 188 is the comma key: it lowers the tempo by 10. The guard only checks for a
        ' value above 40, so from 45 the new value would be 35.
        If e.KeyValue = 188 And TempoTrackBar.Value > 40 Then

            TempoTrackBar.Value = TempoTrackBar.Value - 10
            TempoLabel.Text = TempoTrackBar.Value.ToString

        End If

        ' Key code 190 is the period key: it raises the tempo by 10 while the value is below 360.
        If e.KeyValue = 190 And TempoTrackBar.Value < 360 Then

            TempoTrackBar.Value = TempoTrackBar.Value + 10
            TempoLabel.Text = TempoTrackBar.Value.ToString

        End If


    End Sub
    Private Sub SRWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        clickVol.myscale = 0.4
        notevol1.myscale = 0.4

        Icon = My.Resources.GFW

        ' Stretches PictureBox9 from its top edge down to the form's bottom edge.
        PictureBox9.Height = Me.Height - PictureBox9.Top

        '******  This code makes sure that when I open the program with the files minimized, the window is not blank

        Me.SetStyle(ControlStyles.UserPaint Or  _
                     ControlStyles.AllPaintingInWmPaint Or _
                     ControlStyles.DoubleBuffer Or _
                     ControlStyles.ResizeRedraw, True)
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"

        Gatnormal.Checked = True
        keybox.Text = "C"
        accidentalsetup("C")
        Bartime.SelectedItem = "4/4 Time"
        ' Sets the starting instrument and key (C), and the time signature shown on the stave.
        ProgramChange(35, 2)

        timesigone = My.Resources.four4
        timesigtwo = My.Resources.three4
        timesigthree = My.Resources.six8
        timesig1.Image = timesigone
        timesig2.Image = timesigtwo
        timesig2.Visible = False

        rootcircle = My.Resources.root_circle
        notecircle = My.Resources.note_circle
        passingnote = My.Resources.passingnote_circle
        board = My.Resources.fretboardcropped

        ' Fills the frets table before the staves and note names are prepared.
        SetControlArray()
        stave = My.Resources.stave
        PictureBox1.BackgroundImage = stave
        PictureBox2.BackgroundImage = stave
        PictureBox3.BackgroundImage = stave
        PictureBox4.BackgroundImage = stave

        accidentalsetup(keybox.Text)
        tied_over = False
        get_notenames()

        ' Builds one bitmap from PictureBox1's stave with a "U" glyph from the gfn2 font drawn at
        ' (170, 86). The same bitmap object is then set as the Image of both PictureBox1 and
        ' PictureBox2.
        restgraphics = New Bitmap(PictureBox1.Width, PictureBox1.Height)

        PictureBox1.DrawToBitmap(restgraphics, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))
        Using g As Graphics = Graphics.FromImage(restgraphics), f As New Font("gfn2", 36, FontStyle.Regular)
            g.DrawString("U", f, System.Drawing.Brushes.Black, 170, 86)
        End Using
        PictureBox1.Image = restgraphics
        PictureBox2.Image = restgraphics

        keybox.Text = "C"
        clickVol.myscale = 0.4
        notevol1.myscale = 0.4

        ' Options is shown last so its instrument setting replaces the note names loaded by
        ' get_notenames.
        SROptions.Show()
        ' The note names loaded above are the guitar's: the options put back the chosen instrument's.
        SROptions.showinstrument()

    End Sub
    Private Sub OptionsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SROptions.Show()

    End Sub
    ''' <summary>
    ''' Copies the pixels now on screen over PictureBox3 and PictureBox4 into PictureBox1 and
    ''' PictureBox2. Locations are turned into screen points through the form, so the boxes must sit
    ''' directly on the form. Drawing through CreateGraphics is not kept, so a later repaint shows
    ''' each box's Image again.
    ''' </summary>
    Private Sub CopyAndPasteBars()
        Dim g1 As Graphics = PictureBox1.CreateGraphics

        g1.CopyFromScreen(Me.PointToScreen(PictureBox3.Location), New Point(0, 0), PictureBox1.Size)
        g1.Dispose()
        g1 = PictureBox2.CreateGraphics
        g1.CopyFromScreen(Me.PointToScreen(PictureBox4.Location), New Point(0, 0), PictureBox2.Size)
        g1.Dispose()
    End Sub

    ''' <summary>
    ''' Marks every cell of the 12 by 9 frets table with 100.
    ''' </summary>
    Sub SetControlArray()
        For x = 0 To 11
            For y = 0 To 8
                frets(x, y) = 100
            Next y
        Next x
    End Sub

#End Region

#Region "Sight reader article and fretboard code"

    Private Sub rootnote_change()       'This code colors the note that is the current rootnote

        ' Clears all 96 fret labels so notes and circles from the previous key are removed.
        For i = 0 To 95
            fretArray(i).Text = ""  'this clears existing note text labels that are over the accidentalslabel(z).text string and the fret diagram image
            fretArray(i).Image = Nothing
        Next i

        Dim pos As Integer
        ' Finds the row of keys that matches the key box. If more than one entry matches, the last
        ' one wins. If none matches, pos stays 0.
        For i = 1 To 20
            If keynames(i) = keybox.Text Then
                pos = i             'sets pos to the corresponding number in keyname array so keyname(18) usually "C"
            End If
        Next i
        Dim x As Integer = 0
        Dim noten As String
        ' For each fret label, checks all seven scale degrees of the key. x always equals i, so
        ' label i gets fretboard note i.
        For i = 0 To 95
            noten = addscalefretboardnotes(x)
            x = x + 1
            For q = 1 To 7
                Dim note As String = keys(pos, q)

                ' A matching label shows the scale's own spelling, for example F# rather than Gb
                ' in G. If the enharmonic option is checked and the spelling ends in "x", the
                ' fretboard's own name is shown instead.
                If SameNote(note, noten) = "Y" Then
                    fretArray(i).Text = note

                    If SROptions.EnharmonicCheckbox.Checked = True And Strings.Right(note, 1) = "x" Then
                        fretArray(i).Text = noten

                    End If
                End If
            Next q
        Next i

        ' The root circle goes only on labels whose text is exactly the key box text.
        For i = 0 To 95
            If fretArray(i).Text = keybox.Text Then
                fretArray(i).Image = rootcircle
            End If
        Next i

    End Sub
    Private Sub ToolStripTextBox2_Click(sender As Object, e As System.EventArgs) Handles ToolStripTextBox2.Click
        ' Stops playback. Measures 3 and 4's chord slots (rows 1 to 4) are copied into nomer1 and
        ' nomer2, all notes on channels 0 to 3 are silenced, musicarray1 is cleared, and the
        ' options form is shown again.
        Bartime.Enabled = True
        Tempo.Enabled = False
        barone = 0
        For i = 1 To 4
            nomer1(i, 0) = nomer3(i, 0)
            nomer1(i, 1) = nomer3(i, 1)
            nomer2(i, 0) = nomer4(i, 0)
            nomer2(i, 1) = nomer4(i, 1)
        Next
        For x = 0 To 127
            Note_Off(0, CByte(x))
            Note_Off(1, CByte(x))
            Note_Off(2, CByte(x))
            Note_Off(3, CByte(x))
        Next
        For count As Integer = 0 To 120
            For count1 As Integer = 0 To 3
                musicarray1(count, count1) = ""
            Next
        Next
        Notetimer.Enabled = False

        Note_Off(1, CByte(playing(0)))
        SROptions.Show()

    End Sub


    Private Sub TempoTrackBar_Scroll(sender As Object, e As System.EventArgs) Handles TempoTrackBar.Scroll
        TempoLabel.Text = CStr(TempoTrackBar.Value)
    End Sub

    Private Sub PlayBttn_Click(sender As Object, e As System.EventArgs) Handles PlayBttn.Click
        newrange = False
        oddtime = True
        ' Any time signature other than 4/4 goes through timesigvalidator, and playback goes on
        ' only if oddtime is still True afterward.
        If Bartime.Text <> "4/4 Time" Then
            timesigvalidator()
        Else
            oddtime = True
        End If
        If oddtime = False Then Exit Sub

        Bartime.Enabled = False

        ' Clears the 121 by 6 bar3 and bar4 tables before a new run.
        For x = 0 To 120
            For y = 0 To 5
                bar3(x, y) = ""
                bar4(x, y) = ""
            Next y
        Next x

        loop1.Visible = False
        Loop2.Visible = False
        PictureBox1.Refresh()
        PictureBox2.Refresh()
        PictureBox3.Refresh()
        PictureBox4.Refresh()


        ' Nothing starts until the options have set optionstrue. Bartime is enabled again so the
        ' player can still change it.
        If optionstrue = False Then
            MsgBox("Please Open the Options Windows and choose some chord groupings before you begin")
            Bartime.Enabled = True
            Exit Sub
        End If
        ' One beat per timer tick, in milliseconds. At 120 the interval is 60000 / 120 = 500 ms.
        ' At 70 it is about 857 ms.
        Tempo.Interval = (60000 / Val(TempoLabel.Text))
        beat = 1
        newrange = True
        starter = True
        Tempo.Enabled = True

    End Sub
    Private Sub chordchart()
        Dim x As Integer
        Dim y As Integer
        Dim i As Integer
        Dim chordtext As String = SROptions.ChordChartCombo.Text
        If chordtext = "Once Every 2 Bars" Then
            'This subroutine alters the active array next measure because it fires after the eighth note is played in measure 3 and 4
            Randomize()
            ' Int(Rnd() * cclist) + 1 picks a row from 1 to cclist. For example, with cclist = 5
            ' and Rnd() = 0.99, the row is Int(4.95) + 1 = 5. The two columns of the chosen row
            ' are stored in swapped order.
            i = CInt(Int(Rnd() * cclist + 1))        'This takes a random number out of total
            nomer3(1, 0) = compchordslist(i, 1)
            nomer3(1, 1) = compchordslist(i, 0)
        ElseIf chordtext = "Once Every 1 Bar" Then
            Randomize()
            i = CInt(Int(Rnd() * cclist + 1))        'assign measure 3 the first int for its 2 chords
            nomer3(1, 0) = compchordslist(i, 1)
            nomer3(1, 1) = compchordslist(i, 0)
            i = CInt(Int(Rnd() * cclist + 1))        'assign measure 4 second int for its 2 chords
            nomer4(1, 0) = compchordslist(i, 1)
            nomer4(1, 1) = compchordslist(i, 0)
        ElseIf chordtext = "On Any 1/4th Note" Then
            'Whether a chord plays on a beat is decided by a random number whose range depends on how often the user wants chords
            Randomize()
            ' Slots 0 to 4 of measure 3 each get a chord when y is 1. That is a 1-in-20 chance for
            ' Rarely, 1-in-10 for Sometimes and 1-in-3 for Often. A slot that misses keeps its
            ' earlier chord.
            For x = 0 To 4
                If Not SROptions.ChordChartLabel.Text = "None" Then
                    If SROptions.ChordChartLabel.Text = "Rarely" Then
                        y = CInt((Int(Rnd() * 20) + 1))
                    End If
                    If SROptions.ChordChartLabel.Text = "Sometimes" Then
                        y = CInt((Int(Rnd() * 10) + 1))
                    End If
                    If SROptions.ChordChartLabel.Text = "Often" Then
                        y = CInt((Int(Rnd() * 3) + 1))
                    End If
                    If y = 1 Then
                        i = CInt(Int(Rnd() * cclist + 1))
                        nomer3(x, 0) = compchordslist(i, 1)
                        nomer3(x, 1) = compchordslist(i, 0)
                    End If
                End If
            Next
            Randomize()
            ' The same draw repeats for slots 0 to 4 of measure 4.
            For x = 0 To 4
                If Not SROptions.ChordChartLabel.Text = "None" Then
                    If SROptions.ChordChartLabel.Text = "Rarely" Then
                        y = CInt((Int(Rnd() * 20) + 1))
                    End If
                    If SROptions.ChordChartLabel.Text = "Sometimes" Then
                        y = CInt((Int(Rnd() * 10) + 1))
                    End If
                    If SROptions.ChordChartLabel.Text = "Often" Then
                        y = CInt((Int(Rnd() * 3) + 1))
                    End If
                    If y = 1 Then
                        i = CInt(Int(Rnd() * cclist + 1))
                        nomer4(x, 0) = compchordslist(i, 1)
                        nomer4(x, 1) = compchordslist(i, 0)
                    End If
                End If
            Next
        End If
    End Sub

#End Region
End Class
