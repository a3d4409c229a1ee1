Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills fretarraY with the neck labels one string at a time: 0–22 from E1, 23–45 from A2,
    ''' 46–68 from D3, 69–91 from G4, 92–114 from B5, 115–137 from E6. fretarraY must already hold
    ''' at least 138 slots before this runs, because the Dim gives it no size.
    ''' </summary>
    Public Sub SetControlArray()
        fretarraY(0) = neckwindow.E1
        fretarraY(1) = neckwindow.F1
        fretarraY(2) = neckwindow.Gb1
        fretarraY(3) = neckwindow.G1
        fretarraY(4) = neckwindow.Ab1
        fretarraY(5) = neckwindow.A1
        fretarraY(6) = neckwindow.Bb1
        fretarraY(7) = neckwindow.B1
        fretarraY(8) = neckwindow.C1
        fretarraY(9) = neckwindow.Db1
        fretarraY(10) = neckwindow.D1
        fretarraY(11) = neckwindow.Eb1
        fretarraY(12) = neckwindow.E11
        fretarraY(13) = neckwindow.F11
        fretarraY(14) = neckwindow.Gb11
        fretarraY(15) = neckwindow.G11
        fretarraY(16) = neckwindow.Ab11
        fretarraY(17) = neckwindow.A11
        fretarraY(18) = neckwindow.Bb11
        fretarraY(19) = neckwindow.B11
        fretarraY(20) = neckwindow.C11
        fretarraY(21) = neckwindow.Db11
        fretarraY(22) = neckwindow.D11

        fretarraY(23) = neckwindow.A2
        fretarraY(24) = neckwindow.Bb2
        fretarraY(25) = neckwindow.B2
        fretarraY(26) = neckwindow.C2
        fretarraY(27) = neckwindow.Db2
        fretarraY(28) = neckwindow.D2
        fretarraY(29) = neckwindow.Eb2
        fretarraY(30) = neckwindow.E2
        fretarraY(31) = neckwindow.F2
        fretarraY(32) = neckwindow.Gb2
        fretarraY(33) = neckwindow.G2
        fretarraY(34) = neckwindow.Ab2
        fretarraY(35) = neckwindow.A21
        fretarraY(36) = neckwindow.Bb21
        fretarraY(37) = neckwindow.B21
        fretarraY(38) = neckwindow.C21
        fretarraY(39) = neckwindow.Db21
        fretarraY(40) = neckwindow.D21
        fretarraY(41) = neckwindow.Eb21
        fretarraY(42) = neckwindow.E21
        fretarraY(43) = neckwindow.F21
        fretarraY(44) = neckwindow.Gb21
        fretarraY(45) = neckwindow.G21

        fretarraY(46) = neckwindow.D3
        fretarraY(47) = neckwindow.Eb3
        fretarraY(48) = neckwindow.E3
        fretarraY(49) = neckwindow.F3
        fretarraY(50) = neckwindow.Gb3
        fretarraY(51) = neckwindow.G3
        fretarraY(52) = neckwindow.Ab3
        fretarraY(53) = neckwindow.A3
        fretarraY(54) = neckwindow.Bb3
        fretarraY(55) = neckwindow.B3
        fretarraY(56) = neckwindow.C3
        fretarraY(57) = neckwindow.Db3
        fretarraY(58) = neckwindow.D31
        fretarraY(59) = neckwindow.Eb31
        fretarraY(60) = neckwindow.E31
        fretarraY(61) = neckwindow.F31
        fretarraY(62) = neckwindow.Gb31
        fretarraY(63) = neckwindow.G31
        fretarraY(64) = neckwindow.Ab31
        fretarraY(65) = neckwindow.A31
        fretarraY(66) = neckwindow.Bb31
        fretarraY(67) = neckwindow.B31
        fretarraY(68) = neckwindow.C31

        fretarraY(69) = neckwindow.G4
        fretarraY(70) = neckwindow.Ab4
        fretarraY(71) = neckwindow.A4
        fretarraY(72) = neckwindow.Bb4
        fretarraY(73) = neckwindow.B4
        fretarraY(74) = neckwindow.C4
        fretarraY(75) = neckwindow.Db4
        fretarraY(76) = neckwindow.D4
        fretarraY(77) = neckwindow.Eb4
        fretarraY(78) = neckwindow.E4
        fretarraY(79) = neckwindow.F4
        fretarraY(80) = neckwindow.Gb4
        fretarraY(81) = neckwindow.G41
        fretarraY(82) = neckwindow.Ab41
        fretarraY(83) = neckwindow.A41
        fretarraY(84) = neckwindow.Bb41
        fretarraY(85) = neckwindow.B41
        fretarraY(86) = neckwindow.C41
        fretarraY(87) = neckwindow.Db41
        fretarraY(88) = neckwindow.D41
        fretarraY(89) = neckwindow.Eb41
        fretarraY(90) = neckwindow.E41
        fretarraY(91) = neckwindow.F41

        fretarraY(92) = neckwindow.B5
        fretarraY(93) = neckwindow.C5
        fretarraY(94) = neckwindow.Db5
        fretarraY(95) = neckwindow.D5
        fretarraY(96) = neckwindow.Eb5
        fretarraY(97) = neckwindow.E5
        fretarraY(98) = neckwindow.F5
        fretarraY(99) = neckwindow.Gb5
        fretarraY(100) = neckwindow.G5
        fretarraY(101) = neckwindow.Ab5
        fretarraY(102) = neckwindow.A5
        fretarraY(103) = neckwindow.Bb5
        fretarraY(104) = neckwindow.B51
        fretarraY(105) = neckwindow.C51
        fretarraY(106) = neckwindow.Db51
        fretarraY(107) = neckwindow.D51
        fretarraY(108) = neckwindow.Eb51
        fretarraY(109) = neckwindow.E51
        fretarraY(110) = neckwindow.F51
        fretarraY(111) = neckwindow.Gb51
        fretarraY(112) = neckwindow.G51
        fretarraY(113) = neckwindow.Ab51
        fretarraY(114) = neckwindow.A51

        fretarraY(115) = neckwindow.E6
        fretarraY(116) = neckwindow.F6
        fretarraY(117) = neckwindow.Gb6
        fretarraY(118) = neckwindow.G6
        fretarraY(119) = neckwindow.Ab6
        fretarraY(120) = neckwindow.A6
        fretarraY(121) = neckwindow.Bb6
        fretarraY(122) = neckwindow.B6
        fretarraY(123) = neckwindow.C6
        fretarraY(124) = neckwindow.Db6
        fretarraY(125) = neckwindow.D6
        fretarraY(126) = neckwindow.Eb6
        fretarraY(127) = neckwindow.E61
        fretarraY(128) = neckwindow.F61
        fretarraY(129) = neckwindow.Gb61
        fretarraY(130) = neckwindow.G61
        fretarraY(131) = neckwindow.Ab61
        fretarraY(132) = neckwindow.A61
        fretarraY(133) = neckwindow.Bb61
        fretarraY(134) = neckwindow.B61
        fretarraY(135) = neckwindow.C61
        fretarraY(136) = neckwindow.Db61
        fretarraY(137) = neckwindow.D61

    End Sub

    Private Sub LaunchQuickNeckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchQuickNeckToolStripMenuItem.Click
        neckwindow.Show()
    End Sub
    ''' <summary>
    ''' The window ChPlBox_Click fills with the chords that share the selected chord's notes.
    ''' </summary>
    Class CHpluralsForm
        Inherits Form
        Friend ListBox1 As New ListBox With {.Dock = DockStyle.Fill}
        Sub New()
            Text = "Chords with the same notes"
            Controls.Add(ListBox1)
        End Sub
    End Class
    Dim chpl As CHpluralsForm
    ''' <summary>
    ''' Closing the window disposes it, so the next use makes a new one.
    ''' </summary>
    ReadOnly Property CHplurals() As CHpluralsForm
        Get
            If chpl Is Nothing OrElse chpl.IsDisposed Then chpl = New CHpluralsForm
            Return chpl
        End Get
    End Property

    ''' <summary>
    ''' Lists in CHplurals every key and chord that shares the selected chord's notes, plus slash
    ''' names for chords one note short.
    ''' </summary>
    Private Sub ChPlBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChPlBox.Click
        'Template Change Chords + Scale.
        Dim ChChordAlt As String
        Dim ChChordAlt2 As Integer


        Dim ChChordTrue As String
        Dim ChChordTrue2 As String
        Dim ChChordfound As Boolean
        Dim ChNotefound As Boolean
        Dim CHViewChord As Integer
        Dim ChJ As Integer
        Dim ChK As Integer

        ' The list is offset by one from the chord rows. With no selection, SelectedIndex -1 reads
        ' row 0.
        CHViewChord = CType(Chordslistbox.SelectedIndex + 1, Integer)
        ChChordAlt2 = CInt(chords(CHViewChord, 1)) 'Define the number of notes in the chord. 

        'Go to every chord.
        'ChK = The particular chord.
        'ChKey = The particular key.
        'J = The number of matching notes per key.
        CHplurals.ListBox1.Items.Clear()
        ChK = 1
        ' The scan stops at the first row with an empty name, so chord rows must run unbroken from
        ' row 1.
        Do While chords(ChK, 0) <> ""
            For ChKey As Integer = 1 To 20
                ChJ = 0
                ChChordfound = False

                ' Column 0 of chords holds the name and column 1 the note count. The notes sit in
                ' columns 2 to count+1, so a triad with count 3 uses columns 2, 3 and 4.
                For TR = 2 To CInt(Val(chords(ChK, 1)) + 1) 'Go to every chord in the chart
                    ChNotefound = False
                    For A = 2 To ChChordAlt2 + 1
                        ChChordAlt = CStr(Chord_degree(Keylist.Text, chords(CHViewChord, A), "Y"))
                        ChChordTrue = CStr(Chord_degree(keys(ChKey, 1), chords(ChK, TR), "Y"))

                        ' ChJ counts matching pairs, not distinct notes, so a note repeated in
                        ' either chord can add more than one.
                        If SameNote(ChChordAlt, ChChordTrue) = "Y" Then
                            ChNotefound = True
                            ChJ = ChJ + 1  'The count of matching notes.
                        End If

                    Next  'Read each other element of array(degree notes) chord. 

                Next 'You read to here first. a specific chord "x"

                ' This branch is for slash chords. The candidate has one note fewer than the
                ' selected chord, and all but one of the selected notes paired up. Only the first
                ' selected note with no match is kept, because ChChordfound blocks later ones.
                If Val(chords(ChK, 1)) + 1 = ChChordAlt2 And CInt(ChJ + 1) = ChChordAlt2 Then 'Doesn't finish sufficient for seventh chords to have unique names.
                    For A = 2 To ChChordAlt2 + 1 ' Read to here last
                        ChNotefound = False
                        ChChordAlt = CStr(Chord_degree(Keylist.Text, chords(CHViewChord, A), "Y"))

                        For TR = 2 To CInt(Val(chords(ChK, 1)) + 1)

                            ChChordTrue = CStr(Chord_degree(keys(ChKey, 1), chords(ChK, TR), "Y"))

                            If SameNote(ChChordAlt, ChChordTrue) = "Y" Then
                                ChNotefound = True
                            End If
                        Next

                        If ChNotefound = False And ChChordfound = False Then
                            ChChordTrue2 = ChChordAlt
                            ChChordfound = True
                        End If
                    Next
                End If

                ' Exact match: both chords have the same note count and every selected note
                ' paired.
                If Val(chords(ChK, 1)) = ChChordAlt2 And ChJ = ChChordAlt2 Then
                    'Go through the entire list. ChK is the selected chord.
                    'ChChordAlt2 is the number of notes in the selected chord.
                    'Kthe degree of chord matching = Jthe number of chords,
                    'Add the key name to capture every key for this view.
                    CHplurals.ListBox1.Items.Add(keys(ChKey, 1) + chords(ChK, 0))
                End If

                If Val(chords(ChK, 1)) + 1 = ChChordAlt2 And CInt(ChJ + 1) = ChChordAlt2 Then
                    CHplurals.ListBox1.Items.Add(keys(ChKey, 1) + chords(ChK, 0) + "/" + ChChordTrue2)
                    ' The note count follows the slash name as its own list row.
                    CHplurals.ListBox1.Items.Add(chords(ChK, 1))
                End If
            Next
            ChK = ChK + 1
        Loop

        CHplurals.Show()

    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click

        ' Process.Start opens the PDF with its associated viewer and throws if the file cannot be
        ' opened.
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\QuickChords.pdf")

    End Sub

    Private Sub QChordsProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QChordsProg.Click
        QuickChordsProg.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' This is set before Show so it is already in place when chordchooser opens.
        chordchoicewindow = "BigQC"
        chordchooser.Show()
    End Sub

    Private Sub infoboxtext(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim infoboxname As String
        Dim infoboxvarname As Integer = 0

        ' CType throws InvalidCastException if sender is not a Control. Val reads leading digits
        ' only, so "Cntr12" gives 12.
        infoboxname = CType(sender, Control).Name 'Make control into a string x1 as CPVariable.
        infoboxvarname = CInt(Val(infoboxname.Replace("Cntr", "")))


    End Sub

    Private Sub Scaleplaybttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scaleplaybttn.Click
        Dim SCplaytune(,) As Integer
        Dim SCmult As Boolean = False
        ReDim SCplaytune(6, 6)
        ' The buffer is cleared before the Visible check, so it is reset even when nothing plays.
        ' scplaynotes needs at least 51 slots, and the 6x6 loop below stores at most 36.
        For SCcount = 0 To 50
            scplaynotes(SCcount) = 0
        Next
        scplaytime = 0
        scplaycount = 0

        'This module takes code from between the radiobuttons to play the current displayed scale.
        'We were working with many of these arrays in transit to gain a working usage, however problems arose and the amount of 
        'work to fix it became substantial as the code complexity worked all together, we are retracting back to some older code
        'that didn't have these conlficts to gain a solid footing. See subversion for the Scaleplaybttn_Click before the 3D Rewrite in
        'svn log -r1479:1439 Form1.vb (the last version before the 3DArray version that had a function).
        Dim Ix As Integer = 28
        ' Example: Fretter "5" gives Ix 45. Val returns 0 for non-numeric text, which leaves Ix at
        ' 40.
        Ix = CInt(Val(Fretter.Text) + 40) 'We are reading out manually here not from the array.
        'Do not show unless in SC Tab this appears to be false when tabs change
        If Fretter.Visible = False Then Exit Sub

        'Unchecked as of the 3D Array Rewrite
        If Fretter.Top = MainPicture.Top + 25 Then Ix = Ix - 1
        ' Only these exact Top offsets shift Ix down by 1 to 4. Any other position leaves Ix
        ' unchanged.
        If Fretter.Top = MainPicture.Top + 55 Then Ix = Ix - 2
        If Fretter.Top = MainPicture.Top + 80 Then Ix = Ix - 3
        If Fretter.Top = MainPicture.Top + 109 Then Ix = Ix - 4

        'Columns are like a/m, Rows are like 1,2,3.....
        'column down one  (2 = Am) row (1 = 1) (2 = 2)... etc. contents.
        For column = 1 To 6 'Checked for accuracy. 3D Complete. Column-1 vs Column+1.
            For A = 1 To 6 'Column-1 vs Column+1
                ' Only cells marked "x", "c" or "r" sound. Notes are stored string by string, then
                ' fret by fret.
                If SCscaleblock(viewchord, column, A) = "x" Or SCscaleblock(viewchord, column, A) = "c" Or SCscaleblock(viewchord, column, A) = "r" Then
                    If column = 1 Then scplaynotes(scplaycount) = CInt(Ix + A - 1) : scplaycount = scplaycount + 1
                    If column = 2 Then scplaynotes(scplaycount) = CInt(Ix + A - 1 + 5) : scplaycount = scplaycount + 1
                    If column = 3 Then scplaynotes(scplaycount) = CInt(Ix + A - 1 + 10) : scplaycount = scplaycount + 1
                    If column = 4 Then scplaynotes(scplaycount) = CInt(Ix + A - 1 + 15) : scplaycount = scplaycount + 1
                    If column = 5 Then scplaynotes(scplaycount) = CInt(Ix + A - 1 + 19) : scplaycount = scplaycount + 1
                    ' The string offsets 0, 5, 10, 15, 19, 24 are the semitone steps of standard E
                    ' A D G B E tuning. For example, Ix 45, column 3, A 2 gives 45 + 1 + 10 = 56.
                    If column = 6 Then scplaynotes(scplaycount) = CInt(Ix + A - 1 + 24) : scplaycount = scplaycount + 1
                End If
            Next
        Next

        ' After this, scplaycount is the index of the last stored note, or -1 if no cell was
        ' marked.
        scplaycount = scplaycount - 1
        chplaycount = chplaycount - 1

        ' All chord notes start together on channel 1 at velocity 127. CByte throws
        ' OverflowException if a note minus gatpitch falls outside 0–255.
        For count = 0 To chplaycount - 1

            Midi.Note_On(1, CByte(chplaynotes(count) - gatpitch), 127)
        Next

        scplaytime = 0
        ' Only the first scale note sounds here. scplaytime is reset to 0 so that Timer2 starts
        ' from the first stored note.
        Midi.Note_On(1, CByte(scplaynotes(scplaytime) - gatpitch), 127) 'Sounds the Root Note
        ' For example, notespeed 60000 and tempo 120 give 500 ms. tempo must be non-zero and the
        ' result at least 1, since Timer.Interval rejects values below 1.
        Timer2.Interval = CInt(notespeed / tempo)
        Timer2.Enabled = True

    End Sub

End Class
