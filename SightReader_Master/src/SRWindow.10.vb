' Handles part of the sight-reading window's toolbar, menu and option events, mostly by setting
' form-level fields and swapping images that other code reads. Picking the six-string bass sets
' bass clef images, then chooses a sharp or flat key-signature image from the key box text.
' chordstuff picks a random row of the VCL chord table and, depending on the frequency chosen in
' SROptions, fills that row's columns 36 to 41 via accidentalplug, so that chord tones sharing a
' name share one result. The time-signature handlers map the bar-time text to an image, and
' Button1 stops playback, silences MIDI channels 0 to 3, clears musicarray1 and opens the options
' window.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The five instrument items act as one radio group: this handler ticks only the six-string
    ''' entry, then shows bass clef images on the toolbar button and both staves.
    ''' </summary>
    Private Sub Bass6String_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bass6String.Click
        GatConcert.Checked = False
        Bass4String.Checked = False
        Bass5String.Checked = False
        Bass6String.Checked = True
        Gatnormal.Checked = False

        ToolStripDropDownButton1.Image = My.Resources.basssmall
        cleftop.Image = My.Resources.basscleff
        Clefbottom.Image = My.Resources.basscleff
        ' The key text picks between two images only: C, C#, D, D#, E, F#, G, G#, A and B use the
        ' sharps image, while F and the flat-named keys use the flats image. Any other text,
        ' including an empty box, leaves both key images as they were.
        Select Case keybox.Text
            Case "C"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "C#"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "D"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "D#"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "E"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "F#"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "G"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "G#"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "A"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "B"
                topkey.Image = My.Resources.basssharps
                Bottomkey.Image = My.Resources.basssharps
            Case "F"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Gb"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Ab"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Bb"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Cb"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Db"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
            Case "Eb"
                topkey.Image = My.Resources.bassflats
                Bottomkey.Image = My.Resources.bassflats
        End Select
    End Sub

    ''' <summary>
    ''' Sets the field chorder and returns it through Str, which puts a leading space before
    ''' non-negative numbers, so 4 comes back as " 4". If chords are off or vclist is 0, chorder is
    ''' not touched and its earlier value is returned.
    ''' </summary>
    Public Function chordstuff()
        Dim bo As Boolean
        Dim a As String = ""
        Dim i As Integer


        If SROptions.ChordCB.Checked = True And vclist <> 0 Then

            ' Rnd is in [0, 1), so this gives a whole row index from 0 to vclist - 1; with vclist
            ' = 5 it is 0 to 4.
            chorder = Int(Rnd() * vclist)

            If SROptions.ChordLabel.Text <> "None" Then
                ' An empty label counts as Rarely. Int(Rnd() * 40) is 0 to 39, so it equals 1
                ' about once in 40 calls; the later branches use 10 and 3, giving about 1 in 10
                ' and 1 in 3, and Only Chords always runs.
                If SROptions.ChordLabel.Text = "Rarely" Or SROptions.ChordLabel.Text = "" Then
                    If Int(Rnd() * 40) = 1 Then
                        bo = True
                        For i = 1 To 6
                            If VCL(chorder, i) <> "" Then
                                ' Unlike the other frequency branches, this one passes the whole
                                ' tone string to accidentalplug without dropping its last
                                ' character.
                                VCL(chorder, i + 35) = accidentalplug(VCL(chorder, i))
                            End If
                        Next i
                        ' Compares every pair of filled tones by their text minus the last
                        ' character. All tones in a matching group end up with the column-36-plus
                        ' value of the lowest-numbered tone. Example: if tones 2 and 5 match,
                        ' outer pass 2 copies column 37 into 40, and outer pass 5 copies 40 back
                        ' into 37, so both hold tone 2's result.
                        For chordercount As Integer = 1 To 6
                            For chordercount2 As Integer = 1 To 6
                                If VCL(chorder, chordercount) <> "" And VCL(chorder, chordercount2) <> "" Then
                                    ' Only reached for non-empty strings, so the length passed to
                                    ' Left is at least 0 and Substring cannot get a negative
                                    ' count.
                                    a = Left(VCL(chorder, chordercount), Len(VCL(chorder, chordercount)) - 1)
                                    If a = Left(VCL(chorder, chordercount2), Len(VCL(chorder, chordercount2)) - 1) Then
                                        VCL(chorder, chordercount2 + 35) = VCL(chorder, chordercount + 35)
                                    End If
                                End If
                            Next chordercount2
                        Next chordercount
                        ' Stores the chosen row as text in slot 15 of lastnote. This is done in
                        ' the Rarely and Often branches but not in Sometimes or Only Chords.
                        lastnote(15) = Str(chorder)
                    End If
                End If
                If SROptions.ChordLabel.Text = "Sometimes" Then
                    If Int(Rnd() * 10) = 1 Then
                        bo = True
                        For i = 1 To 6
                            If VCL(chorder, i) <> "" Then
                                ' Here the last character is cut off before accidentalplug is
                                ' called, so it only sees the leading part of the tone text.
                                a = Left(VCL(chorder, i), Len(VCL(chorder, i)) - 1)
                                VCL(chorder, i + 35) = accidentalplug(a)
                            End If
                        Next i
                        For chordercount As Integer = 1 To 6
                            For chordercount2 As Integer = 1 To 6
                                If VCL(chorder, chordercount) <> "" And VCL(chorder, chordercount2) <> "" Then
                                    a = Left(VCL(chorder, chordercount), Len(VCL(chorder, chordercount)) - 1)
                                    If a = Left(VCL(chorder, chordercount2), Len(VCL(chorder, chordercount2)) - 1) Then
                                        VCL(chorder, chordercount2 + 35) = VCL(chorder, chordercount + 35)
                                    End If
                                End If
                            Next chordercount2
                        Next chordercount
                    End If
                End If
                If SROptions.ChordLabel.Text = "Often" Then
                    If Int(Rnd() * 3) = 1 Then
                        bo = True
                        For i = 1 To 6
                            If VCL(chorder, i) <> "" Then
                                a = Left(VCL(chorder, i), Len(VCL(chorder, i)) - 1)
                                VCL(chorder, i + 35) = accidentalplug(a)
                            End If
                        Next i
                        For chordercount As Integer = 1 To 6
                            For chordercount2 As Integer = 1 To 6
                                If VCL(chorder, chordercount) <> "" And VCL(chorder, chordercount2) <> "" Then
                                    a = Left(VCL(chorder, chordercount), Len(VCL(chorder, chordercount)) - 1)
                                    If a = Left(VCL(chorder, chordercount2), Len(VCL(chorder, chordercount2)) - 1) Then
                                        VCL(chorder, chordercount2 + 35) = VCL(chorder, chordercount + 35)
                                    End If
                                End If
                            Next chordercount2
                        Next chordercount
                        lastnote(15) = Str(chorder)
                    End If
                End If
                ' Only Chords needs no random check, so every call that reaches here rewrites the
                ' chosen row.
                If SROptions.ChordLabel.Text = "Only Chords" Then
                    bo = True
                    For i = 1 To 6
                        If VCL(chorder, i) <> "" Then
                            a = Left(VCL(chorder, i), Len(VCL(chorder, i)) - 1)
                            VCL(chorder, i + 35) = accidentalplug(a)
                        End If
                    Next i
                    For chordercount As Integer = 1 To 6
                        For chordercount2 As Integer = 1 To 6
                            If VCL(chorder, chordercount) <> "" And VCL(chorder, chordercount2) <> "" Then
                                a = Left(VCL(chorder, chordercount), Len(VCL(chorder, chordercount)) - 1)
                                If a = Left(VCL(chorder, chordercount2), Len(VCL(chorder, chordercount2)) - 1) Then
                                    VCL(chorder, chordercount2 + 35) = VCL(chorder, chordercount + 35)
                                End If
                            End If
                        Next chordercount2
                    Next chordercount
                End If
            End If
        End If
        Return Str(chorder)
    End Function

    ''' <summary>
    ''' Shadows the Visual Basic Left inside this class. index is a character count from the start,
    ''' and Substring throws if it is negative or longer than str.
    ''' </summary>
    Function Left(ByVal str As String, ByVal index As Integer) As String
        Return str.Substring(0, index)
    End Function

    ' Get Substring of specified number of characters on the right  
    Function Right(ByVal str As String, ByVal index As Integer) As String
        ' Takes the last index characters; for "abc" with index 1 it returns "c", and it throws if
        ' index exceeds the length.
        Return str.Substring(str.Length - index)
    End Function

    ''' <summary>
    ''' Sends Note_Off for every MIDI note number 0 to 127 on channels 0 to 3 before closing, so no
    ''' sound is left hanging after the window goes away.
    ''' </summary>
    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        Dim i As Integer
        For i = 0 To 127
            Midi.Note_Off(0, i)
            Midi.Note_Off(1, i)
            Midi.Note_Off(2, i)
            Midi.Note_Off(3, i)
        Next i
        Me.Close()
    End Sub

    ''' <summary>
    ''' The on/off state lives only in the button text, and the SROptions button gets the same
    ''' caption so both windows agree. Any caption other than "Bass Play On" switches to On.
    ''' </summary>
    Private Sub ChordChartBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChordChartBttn.Click
        If ChordChartBttn.Text = "Bass Play On" Then
            ChordChartBttn.Text = "Bass Play Off"
            SROptions.ChordChartBttn.Text = "Bass Play Off"
        Else
            ChordChartBttn.Text = "Bass Play On"
            SROptions.ChordChartBttn.Text = "Bass Play On"
        End If
    End Sub

    ''' <summary>
    ''' These three items work as a group: whenever one ends up checked, the other two are cleared.
    ''' Clearing one does not check another, so all three can be off.
    ''' </summary>
    Private Sub SeeNoteNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeNoteNamesToolStripMenuItem.Click
        If SeeNoteNamesToolStripMenuItem.Checked = True Then
            On2And4ToolStripMenuItem.Checked = False
            NoClickToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub On2And4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles On2And4ToolStripMenuItem.Click
        If On2And4ToolStripMenuItem.Checked = True Then
            SeeNoteNamesToolStripMenuItem.Checked = False
            NoClickToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub NoClickToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoClickToolStripMenuItem.Click
        If NoClickToolStripMenuItem.Checked = True Then
            SeeNoteNamesToolStripMenuItem.Checked = False
            On2And4ToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the shownames field in step with this menu check mark.
    ''' </summary>
    Private Sub ShowNoteNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowNoteNamesToolStripMenuItem.Click
        If ShowNoteNamesToolStripMenuItem.Checked = True Then
            shownames = True
        Else
            shownames = False
        End If

    End Sub

    ''' <summary>
    ''' Slash notes and note names do not run together: turning slashes on also clears names and
    ''' ticks the matching SlashCB box in SROptions. Turning slashes off clears only slasher and
    ''' leaves names off.
    ''' </summary>
    Private Sub SlashNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlashNotesToolStripMenuItem.Click
        If SlashNotesToolStripMenuItem.Checked = True Then
            shownames = False
            slasher = True
            ShowNoteNamesToolStripMenuItem.Checked = False
            SROptions.SlashCB.Checked = True
        Else
            slasher = False
        End If
    End Sub

    ''' <summary>
    ''' This item and the concert-pitch item work as a pair, with PBoctave set to 0 here and 12 for
    ''' concert pitch.
    ''' </summary>
    Private Sub GuitarOrBassTransposedPitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuitarOrBassTransposedPitchToolStripMenuItem.Click
        PBoctave = 0
        ConcertPitchToolStripMenuItem.Checked = False
        GuitarOrBassTransposedPitchToolStripMenuItem.Checked = True
    End Sub

    Private Sub ConcertPitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConcertPitchToolStripMenuItem.Click
        GuitarOrBassTransposedPitchToolStripMenuItem.Checked = False
        ConcertPitchToolStripMenuItem.Checked = True
        PBoctave = 12
    End Sub


    ''' <summary>
    ''' Paints the form background as a horizontal gradient from white at x = 0 to blue at x = form
    ''' width. The brush is disposed at once because a new one is built on every paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim b As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), _
        Color.White, Color.Blue)
        g.FillRectangle(b, Me.ClientRectangle)
        b.Dispose()
    End Sub

    ''' <summary>
    ''' Every Bartime handler below uses the same text-to-image mapping: 3/4 gives timesigtwo, 4/4
    ''' gives timesigone and 6/8 gives timesigthree. Any other text leaves the image unchanged.
    ''' </summary>
    Private Sub Bartime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Bartime.Text = "3/4 Time" Then
            Me.timesig1.Image = timesigtwo
        End If
        If Bartime.Text = "4/4 Time" Then
            Me.timesig1.Image = timesigone
        End If
        If Bartime.Text = "6/8 Time" Then
            Me.timesig1.Image = timesigthree
        End If
    End Sub

    ''' <summary>
    ''' The mute state is held only in the button caption; any caption other than "Music Notes On"
    ''' switches back to On.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mute.Click
        If Mute.Text = "Music Notes On" Then
            Mute.Text = "Music Notes Off"
        Else
            Mute.Text = "Music Notes On"
        End If
    End Sub
    ''' <summary>
    ''' Running the same mapping on click, drop-down, leave and text change keeps the time-signature
    ''' image in step with the box, whatever way its text was changed.
    ''' </summary>
    Private Sub Bartime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bartime.Click
        If Bartime.Text = "3/4 Time" Then
            Me.timesig1.Image = timesigtwo
        End If
        If Bartime.Text = "4/4 Time" Then
            Me.timesig1.Image = timesigone
        End If
        If Bartime.Text = "6/8 Time" Then
            Me.timesig1.Image = timesigthree
        End If
    End Sub

    Private Sub Bartime_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bartime.DropDown
        If Bartime.Text = "3/4 Time" Then
            Me.timesig1.Image = timesigtwo
        End If
        If Bartime.Text = "4/4 Time" Then
            Me.timesig1.Image = timesigone
        End If
        If Bartime.Text = "6/8 Time" Then
            Me.timesig1.Image = timesigthree
        End If
    End Sub

    Private Sub Bartime_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bartime.Leave
        If Bartime.Text = "3/4 Time" Then
            Me.timesig1.Image = timesigtwo
        End If
        If Bartime.Text = "4/4 Time" Then
            Me.timesig1.Image = timesigone
        End If
        If Bartime.Text = "6/8 Time" Then
            Me.timesig1.Image = timesigthree
        End If
    End Sub

    Private Sub Bartime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bartime.TextChanged
        If Bartime.Text = "3/4 Time" Then
            Me.timesig1.Image = timesigtwo
        End If
        If Bartime.Text = "4/4 Time" Then
            Me.timesig1.Image = timesigone
        End If
        If Bartime.Text = "6/8 Time" Then
            Me.timesig1.Image = timesigthree
        End If
    End Sub
    ''' <summary>
    ''' Sets oddtime to True if at least one of SROptions CheckBox3 or CheckBox5 to CheckBox29 is
    ''' ticked; CheckBox4 is not tested. If none is ticked, it warns the user that no note choice
    ''' fits a 3/4 bar and sets oddtime to False.
    ''' </summary>
    Private Sub timesigvalidator()
        Dim tester As Boolean = False
        If SROptions.CheckBox3.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox5.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox6.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox7.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox8.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox9.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox10.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox11.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox12.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox13.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox14.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox15.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox16.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox17.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox18.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox19.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox20.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox21.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox22.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox23.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox24.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox25.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox26.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox27.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox28.Checked = True Then
            tester = True
        End If
        If SROptions.CheckBox29.Checked = True Then
            tester = True
        End If
        If tester = True Then
            oddtime = True
        Else
            MsgBox("Sorry, in 3/4 or 6/8 time, you need to choose from the Option grouping tab, a note option of something that fits within a 3/4 bar - for example a dotted minum or a crotchet.")
            oddtime = False
        End If
    End Sub

    Private Sub clickVol_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Scales the control level to the MIDI range 0 to 127, with Int rounding down: a level of
        ' 10 gives 127, and 5 gives 63.5, stored as 63.
        clickvol1 = Int(clickVol.level / 10 * 127)
    End Sub

    Private Sub SeeTheHelpForThisToolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheHelpForThisToolToolStripMenuItem.Click
        ' Process.Start with a document path opens it in the PDF viewer registered with the shell.
        ' It throws if the file under Fappdata is missing.
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\SightReader Master Extreme.pdf")
    End Sub

    Private Sub SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\SightReader Master Extreme Options Page.pdf")
    End Sub

    Private Sub SeeTheTipsOnSightreadingPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeTheTipsOnSightreadingPDFToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Sight-reading Tips.pdf")
    End Sub

    ''' <summary>
    ''' Stops a run and returns to setup: Bartime is unlocked and Tempo locked, the bar counter is
    ''' reset, and rows 1 to 4 of nomer1 and nomer2 are restored from nomer3 and nomer4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i, j As Integer
        Bartime.Enabled = True
        Tempo.Enabled = False
        barone = 0
        For j = 1 To 4
            nomer1(j, 0) = nomer3(j, 0)
            nomer1(j, 1) = nomer3(j, 1)
            nomer2(j, 0) = nomer4(j, 0)
            nomer2(j, 1) = nomer4(j, 1)
        Next j
        ' Silences every note on channels 0 to 3 so nothing keeps sounding once the timer stops.
        For i = 0 To 127
            Midi.Note_Off(0, i)
            Midi.Note_Off(1, i)
            Midi.Note_Off(2, i)
            Midi.Note_Off(3, i)
        Next i
        ' Blanks rows 0 to 120 and columns 0 to 3 of musicarray1, so nothing from the old run is
        ' left in the array.
        For i = 0 To 120
            For j = 0 To 3
                musicarray1(i, j) = ""
            Next j
        Next i
        ' With the timer off, no further notes are scheduled. The extra Note_Off on channel 1
        ' targets the note held in playing(0) before the options window is shown.
        Notetimer.Enabled = False
        Midi.Note_Off(1, playing(0))
        SROptions.Show()
    End Sub

End Class
