' Builds and drives a clickable fretboard grid of 138 controls, held in fretArray as six rows of
' 23, along with a frets table of fretArray index lists. Choosing a key repaints the board with
' that key's notes. Choosing a scale clears every label except the root and marks each scale
' degree's note wherever it occurs. The root shows a circle image or red text, depending on
' CircleCheckBox1. Clicking a position toggles a marker kept in FA, copies the grid into
' vfretboard1xy by row and column, and calls getsounds. The handlers read fretArray, so
' SetControlArray has to fill it before they run.
Imports System.Math
Imports NAudio.Midi

Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills fretArray with the board's controls in row order, and fills frets with lists of
    ''' fretArray indexes grouped by a row number from 0 to 11.
    ''' </summary>
    Sub SetControlArray()
        Dim stringnumber As Integer
        Dim fretnumber As Integer
        stringnumber = 0

        ' The 200 fill covers rows 0 to 11 and columns 0 to 8. 200 lies outside the 0 to 137
        ' fretArray range, so a cell still holding it names no control.
        Do While stringnumber <= 11
            fretnumber = 0
            Do While fretnumber <= 8
                frets(stringnumber, fretnumber) = 200
                fretnumber += 1
            Loop
            stringnumber += 1
        Loop

        ' First grid row: indexes 0 to 22, 23 controls. Each later row starts 23 further on (23,
        ' 46, 69, 92, 115), which are the same offsets add_marker uses to turn an index into a row
        ' and column.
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
        fretArray(16) = Ab11
        fretArray(17) = A11
        fretArray(18) = Bb11
        fretArray(19) = B11
        fretArray(20) = C11
        fretArray(21) = Db11
        fretArray(22) = D11


        ' Second grid row, indexes 23 to 45.
        fretArray(23) = A2
        fretArray(24) = Bb2
        fretArray(25) = B2
        fretArray(26) = C2
        fretArray(27) = Db2
        fretArray(28) = D2
        fretArray(29) = Eb2
        fretArray(30) = E2
        fretArray(31) = F2
        fretArray(32) = Gb2
        fretArray(33) = G2
        fretArray(34) = Ab2
        fretArray(35) = A21
        fretArray(36) = Bb21
        fretArray(37) = B21
        fretArray(38) = C21
        fretArray(39) = Db21
        fretArray(40) = D21
        fretArray(41) = Eb21
        fretArray(42) = E21
        fretArray(43) = F21
        fretArray(44) = Gb21
        fretArray(45) = G21

        ' Third grid row, indexes 46 to 68.
        fretArray(46) = D3
        fretArray(47) = Eb3
        fretArray(48) = E3
        fretArray(49) = F3
        fretArray(50) = Gb3
        fretArray(51) = G3
        fretArray(52) = Ab3
        fretArray(53) = A3
        fretArray(54) = Bb3
        fretArray(55) = B3
        fretArray(56) = C3
        fretArray(57) = Db3
        fretArray(58) = D31
        fretArray(59) = Eb31
        fretArray(60) = E31
        fretArray(61) = F31
        fretArray(62) = Gb31
        fretArray(63) = G31
        fretArray(64) = Ab31
        fretArray(65) = A31
        fretArray(66) = Bb31
        fretArray(67) = B31
        fretArray(68) = C31


        ' Fourth grid row, indexes 69 to 91.
        fretArray(69) = G4
        fretArray(70) = Ab4
        fretArray(71) = A4
        fretArray(72) = Bb4
        fretArray(73) = B4
        fretArray(74) = C4
        fretArray(75) = Db4
        fretArray(76) = D4
        fretArray(77) = Eb4
        fretArray(78) = E4
        fretArray(79) = F4
        fretArray(80) = Gb4
        fretArray(81) = G41
        fretArray(82) = Ab41
        fretArray(83) = A41
        fretArray(84) = Bb41
        fretArray(85) = B41
        fretArray(86) = C41
        fretArray(87) = Db41
        fretArray(88) = D41
        fretArray(89) = Eb41
        fretArray(90) = E41
        fretArray(91) = F41

        ' Fifth grid row, indexes 92 to 114.
        fretArray(92) = B5
        fretArray(93) = C5
        fretArray(94) = Db5
        fretArray(95) = D5
        fretArray(96) = Eb5
        fretArray(97) = E5
        fretArray(98) = F5
        fretArray(99) = Gb5
        fretArray(100) = G5
        fretArray(101) = Ab5
        fretArray(102) = A5
        fretArray(103) = Bb5
        fretArray(104) = B51
        fretArray(105) = C51
        fretArray(106) = Db51
        fretArray(107) = D51
        fretArray(108) = Eb51
        fretArray(109) = E51
        fretArray(110) = F51
        fretArray(111) = Gb51
        fretArray(112) = G51
        fretArray(113) = Ab51
        fretArray(114) = A51
        ' Sixth grid row starts at 115. Its assignments are interleaved with the frets rows below
        ' but still run in order up to 137.
        fretArray(115) = E6
        fretArray(116) = F6
        ' Every frets cell set in this block is set again in the block that starts with frets(0,
        ' 0). Later assignments replace earlier ones, so a lasting change belongs in that later
        ' block.
        frets(1, 0) = 1
        frets(1, 1) = 13
        frets(1, 2) = 24
        frets(1, 3) = 35
        frets(1, 4) = 47
        frets(1, 5) = 58
        frets(1, 6) = 70
        frets(1, 7) = 81
        frets(1, 8) = 93

        fretArray(117) = Gb6
        frets(2, 0) = 2
        frets(2, 1) = 14
        frets(2, 2) = 25
        frets(2, 3) = 36
        frets(2, 4) = 59
        frets(2, 5) = 71
        frets(2, 6) = 82
        frets(2, 7) = 94
        fretArray(118) = G6
        frets(3, 0) = 3
        frets(3, 1) = 15
        frets(3, 2) = 26
        frets(3, 3) = 37
        frets(3, 4) = 48
        frets(3, 5) = 60
        frets(3, 6) = 72
        frets(3, 7) = 83
        frets(3, 8) = 95

        fretArray(119) = Ab6
        frets(4, 0) = 4
        frets(4, 1) = 27
        frets(4, 2) = 38
        frets(4, 3) = 49
        frets(4, 4) = 61
        frets(4, 5) = 73
        frets(4, 6) = 84
        fretArray(120) = A6
        frets(5, 0) = 5
        frets(5, 1) = 16
        frets(5, 2) = 28
        frets(5, 3) = 39
        frets(5, 4) = 50
        frets(5, 5) = 62
        frets(5, 6) = 74
        frets(5, 7) = 85
        fretArray(121) = Bb6
        frets(6, 0) = 6
        frets(6, 1) = 17
        frets(6, 2) = 29
        frets(6, 3) = 40
        frets(6, 4) = 51
        frets(6, 5) = 63
        frets(6, 6) = 75
        frets(6, 7) = 86
        fretArray(122) = B6
        frets(7, 0) = 7
        frets(7, 1) = 18
        frets(7, 2) = 30
        frets(7, 3) = 41
        frets(7, 4) = 52
        frets(7, 5) = 64
        frets(7, 6) = 76
        frets(7, 7) = 87
        fretArray(123) = C6
        frets(8, 0) = 8
        frets(8, 1) = 19
        frets(8, 2) = 31
        frets(8, 3) = 42
        frets(8, 4) = 53
        frets(8, 5) = 65
        frets(8, 6) = 77
        frets(8, 7) = 88
        fretArray(124) = Db6
        frets(9, 0) = 9
        frets(9, 1) = 20
        frets(9, 2) = 43
        frets(9, 3) = 54
        frets(9, 4) = 66
        frets(9, 5) = 78
        frets(9, 6) = 89
        fretArray(125) = D6
        frets(10, 0) = 10
        frets(10, 1) = 21
        frets(10, 2) = 32
        frets(10, 3) = 44
        frets(10, 4) = 55
        frets(10, 5) = 67
        frets(10, 6) = 79
        frets(10, 7) = 90
        fretArray(126) = Eb6

        frets(11, 0) = 11
        frets(11, 1) = 22
        frets(11, 2) = 33
        frets(11, 3) = 45
        frets(11, 4) = 56
        frets(11, 5) = 68
        frets(11, 6) = 91
        fretArray(127) = E61
        fretArray(128) = F61
        fretArray(129) = Gb61
        fretArray(130) = G61
        fretArray(131) = Ab61
        fretArray(132) = A61
        fretArray(133) = Bb61
        fretArray(134) = B61
        fretArray(135) = C61
        fretArray(136) = Db61
        fretArray(137) = D61

        ' Final frets table. Row r lists fretArray indexes, and the count varies by row: row 0 has
        ' 12, row 11 has 10. For example, frets(0,0)=0 and frets(0,1)=12 both lie in grid row one,
        ' 12 columns apart, while frets(0,2)=30 is grid row two, column 7 (30 minus 23).
        frets(0, 0) = 0
        frets(0, 1) = 12
        frets(0, 2) = 30
        frets(0, 3) = 42
        frets(0, 4) = 55
        frets(0, 5) = 67
        frets(0, 6) = 71
        frets(0, 7) = 83
        frets(0, 8) = 97
        frets(0, 9) = 109
        frets(0, 10) = 115
        frets(0, 11) = 127
        frets(1, 0) = 1
        frets(1, 1) = 13
        frets(1, 2) = 31
        frets(1, 3) = 43
        frets(1, 4) = 56
        frets(1, 5) = 68
        frets(1, 6) = 72
        frets(1, 7) = 84
        frets(1, 8) = 98
        frets(1, 9) = 110
        frets(1, 10) = 116
        frets(1, 11) = 128
        frets(2, 0) = 2
        frets(2, 1) = 14
        frets(2, 2) = 32
        frets(2, 3) = 44
        frets(2, 4) = 57
        frets(2, 5) = 73
        frets(2, 6) = 85
        frets(2, 7) = 99
        frets(2, 8) = 111
        frets(2, 9) = 117
        frets(2, 10) = 129
        frets(3, 0) = 3
        frets(3, 1) = 15
        frets(3, 2) = 33
        frets(3, 3) = 45
        frets(3, 4) = 46
        frets(3, 5) = 58
        frets(3, 6) = 74
        frets(3, 7) = 86
        frets(3, 8) = 100
        frets(3, 9) = 112
        frets(3, 10) = 118
        frets(3, 11) = 130
        frets(4, 0) = 4
        frets(4, 1) = 16
        frets(4, 2) = 34
        frets(4, 3) = 47
        frets(4, 4) = 59
        frets(4, 5) = 75
        frets(4, 6) = 87
        frets(4, 7) = 101
        frets(4, 8) = 113
        frets(4, 9) = 119
        frets(4, 10) = 131
        frets(5, 0) = 5
        frets(5, 1) = 17
        frets(5, 2) = 35
        frets(5, 3) = 23
        frets(5, 4) = 48
        frets(5, 5) = 60
        frets(5, 6) = 76
        frets(5, 7) = 88
        frets(5, 8) = 102
        frets(5, 9) = 114
        frets(5, 10) = 120
        frets(5, 11) = 132
        frets(6, 0) = 6
        frets(6, 1) = 18
        frets(6, 2) = 36
        frets(6, 3) = 24
        frets(6, 4) = 49
        frets(6, 5) = 61
        frets(6, 6) = 77
        frets(6, 7) = 89
        frets(6, 8) = 103
        frets(6, 9) = 121
        frets(6, 10) = 133
        frets(7, 0) = 7
        frets(7, 1) = 19
        frets(7, 2) = 37
        frets(7, 3) = 25
        frets(7, 4) = 50
        frets(7, 5) = 62
        frets(7, 6) = 78
        frets(7, 7) = 90
        frets(7, 8) = 92
        frets(7, 9) = 104
        frets(7, 10) = 122
        frets(7, 11) = 134
        frets(8, 0) = 8
        frets(8, 1) = 20
        frets(8, 2) = 38
        frets(8, 3) = 26
        frets(8, 4) = 51
        frets(8, 5) = 63
        frets(8, 6) = 79
        frets(8, 7) = 91
        frets(8, 8) = 93
        frets(8, 9) = 105
        frets(8, 10) = 123
        frets(8, 11) = 135
        frets(9, 0) = 9
        frets(9, 1) = 21
        frets(9, 2) = 39
        frets(9, 3) = 27
        frets(9, 4) = 52
        frets(9, 5) = 64
        frets(9, 6) = 80
        frets(9, 7) = 94
        frets(9, 8) = 106
        frets(9, 9) = 124
        frets(9, 10) = 136
        frets(10, 0) = 10
        frets(10, 1) = 22
        frets(10, 2) = 40
        frets(10, 3) = 28
        frets(10, 4) = 53
        frets(10, 5) = 65
        frets(10, 6) = 69
        frets(10, 7) = 81
        frets(10, 8) = 95
        frets(10, 9) = 107
        frets(10, 10) = 125
        frets(10, 11) = 137
        frets(11, 0) = 11
        frets(11, 1) = 41
        frets(11, 2) = 29
        frets(11, 3) = 54
        frets(11, 4) = 66
        frets(11, 5) = 70
        frets(11, 6) = 82
        frets(11, 7) = 96
        frets(11, 8) = 108
        frets(11, 9) = 126
    End Sub

    Private Sub Invertor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Integer = 0
        ' Loops over 0 to 127, the whole MIDI note number range, so any note left sounding is
        ' released when the form closes.
        Do While i <= 127
            Midi.Note_Off(0, i)
            i += 1
        Loop
    End Sub

    ''' <summary>
    ''' Comma and numeric keypad minus call Shift_Down, and period and numeric keypad plus call
    ''' Shift_Up. Each match exits at once so one key press causes one shift; all other keys are
    ''' ignored.
    ''' </summary>
    Private Sub Invertor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim cc As Windows.Forms.Keys
        cc = e.KeyCode
        If cc = Windows.Forms.Keys.Oemcomma Then
            Shift_Down()
            Exit Sub
        End If
        If cc = Windows.Forms.Keys.OemPeriod Then
            Shift_Up()
            Exit Sub
        End If
        If cc = Windows.Forms.Keys.Add Then
            Shift_Up()
            Exit Sub
        End If
        If cc = Windows.Forms.Keys.Subtract Then
            Shift_Down()
            Exit Sub
        End If
    End Sub

    Private Sub ScaleListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleListBox.SelectedIndexChanged
        Dim d As Integer = 1
        Dim p As Integer = 2
        ' Clears the vfretboard1 values and images on all 138 positions. loadscale then runs
        ' Clean_Board and rootnote_change again itself, so the key notes are rebuilt before the
        ' scale is applied on top.
        For i As Integer = 0 To 137
            vfretboard1(i) = 0
            fretArray(i).Image = Nothing
        Next
        Clean_Board()
        NameText.Font = New Font("Arial", 12, FontStyle.Bold)
        rootnote_change()
        loadscale()
    End Sub

    ''' <summary>
    ''' Repaints every position: a label gets text only when its note matches one of the seven notes
    ''' of the selected key, and the root is then highlighted.
    ''' </summary>
    Private Sub rootnote_change() ' fill keys fretboard
        'loads notes into board for scale based on Keylist.text.tostring
        Dim nt, keyy As String
        Dim f, p, keyindex As Integer
        For i As Integer = 0 To 137 'clear board
            fretArray(i).Text = ""
            fretArray(i).Image = Nothing
        Next
        ' Searches keynames 1 to 20 for the text in Keylist, and the last equal entry wins. If
        ' nothing matches, keyindex stays 0 and row 0 of keys is used.
        For i As Integer = 1 To 20
            If keynames(i) = Keylist.Text Then keyindex = i
        Next
        ' f and p both advance once per position, so the note from addscalefretboardnotes(f)
        ' always lands on fretArray(f).
        f = 0 : p = 0

        For x = 0 To 137
            nt = addscalefretboardnotes(f)
            f += 1
            fretArray(p).ForeColor = Color.Black
            ' SameNote returns "Y" when the position's note equals a key note. The label then
            ' shows the key's own spelling, not the name returned by addscalefretboardnotes. If
            ' two key entries match, the later one wins.
            For i As Integer = 1 To 7
                keyy = keys(keyindex, i)
                If SameNote(keyy, nt) = "Y" Then
                    fretArray(p).Text = keyy
                    If EnharmonicCheckbox.Checked = True And Microsoft.VisualBasic.Right(keyy, 1) = "x" Then
                    End If
                End If
            Next
            p += 1
        Next

        NameText.Text = "Major Scale"
        DescriptionText.Text = "The Ionian Scale"
        'assign root a circle
        For i As Integer = 0 To 137
            If fretArray(i).Text = Keylist.Text Then
                If CircleCheckBox1.Checked = True Then
                    fretArray(i).Image = circleroot
                    fretArray(i).ForeColor = Color.Black
                End If

                If CircleCheckBox1.Checked = False Then ' checkbox is false
                    fretArray(i).ForeColor = Color.Red
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Repaints only the key notes. The scale selected in ScaleListBox is not applied again until
    ''' that list changes.
    ''' </summary>
    Private Sub Keylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged
        Clean_Board()
        rootnote_change()

    End Sub

    ''' <summary>
    ''' Draws the selected scale: the key notes are rebuilt, every label except the root is blanked,
    ''' and then each degree's note is marked through Chord_degree and locate_notes_for_scale.
    ''' </summary>
    Private Sub loadscale()
        Clean_Board()

        Dim noted As Integer = 1
        Dim x As Integer
        Dim j, y As Integer
        Dim found As Boolean
        Dim process As String
        Dim degreeflag As Integer = 2
        rootnote_change()
        ' Leaves only the root labels with text, and they keep the image and colour set by
        ' rootnote_change, before any scale degree is drawn.
        For x = 0 To 137
            vfretboard1(x) = 0

            If fretArray(x).Text <> Keylist.Text Then
                fretArray(x).Text = ""
            End If
        Next
        scaleloaded(0, 0) = "1"
        ' SelectedIndex counts from 0 while scales rows are used from 1. With nothing selected,
        ' SelectedIndex is -1 and row 0 is read.
        noted = ScaleListBox.SelectedIndex + 1
        NameText.Text = scales(noted, 0)
        scaleloaded(2, 0) = scales(noted, 0)
        ' A scales row holds the name in column 0, the degree count as text in column 1, the
        ' degrees in columns 2 to count+1, a further degree in column count+2, and the description
        ' after that.
        degreeflag = Val(scales(noted, 1))
        'search for non 1 notes and add to scalestep
        If SpecialNoteCheckBox.Checked = True Then
            ' Degree "1" is skipped because the root is already drawn by rootnote_change.
            For x = 1 To degreeflag
                If scales(noted, x + 1) <> "1" Then
                    process = Chord_degree(Keylist.Text, scales(noted, x + 1), "Y")
                    locate_notes_for_scale(process)
                End If
            Next
        End If
        If SpecialNoteCheckBox.Checked = False Then
            For x = 1 To degreeflag
                ' With the checkbox cleared, a degree equal to column degreeflag+2 is also
                ' skipped. For a 7-degree row, columns 2 to 8 are checked against column 9.
                If scales(noted, x + 1) <> "1" And scales(noted, x + 1) <> scales(noted, degreeflag + 2) Then
                    process = Chord_degree(Keylist.Text, scales(noted, x + 1), "Y") ' locate degree loads for input strings
                    locate_notes_for_scale(process)
                End If
            Next
        End If
        ' After the For loop finishes, x equals degreeflag+1, so the description comes from column
        ' degreeflag+3; for 7 degrees that is column 10.
        DescriptionText.Text = scales(noted, x + 2)
        ' Stores the list's item count before populate_scalelist runs.
        defaultpopulate = ScaleListBox.Items.Count

        populate_scalelist()
        spec = ""
    End Sub

    ''' <summary>
    ''' Works like loadscale, but takes the scales row from a search of chords instead of the list
    ''' selection, and does not start with Clean_Board.
    ''' </summary>
    Private Sub loadscaleA() 'used when call via chord degree
        Dim noted As Integer = 1
        Dim x As Integer
        Dim j, y As Integer
        Dim found As Boolean
        Dim process As String
        Dim degreeflag As Integer = 2
        rootnote_change()
        For x = 0 To 137
            vfretboard1(x) = 0
            If fretArray(x).Text <> Keylist.Text Then
                fretArray(x).Text = ""

            End If
        Next
        scaleloaded(0, 0) = "1"
        ' The last q whose chords(q,0) equals scaleloaded(0,1) wins. That index is then used as a
        ' scales row, so chords and scales must keep their rows in the same order for the matching
        ' scale to load.
        For q = 0 To 200
            If chords(q, 0) = scaleloaded(0, 1) Then x = q
        Next
        noted = x ' derived via degree search
        NameText.Text = scales(noted, 0)
        scaleloaded(2, 0) = scales(noted, 0)
        degreeflag = Val(scales(noted, 1))
        'search for non 1 notes and add to scalestep
        If SpecialNoteCheckBox.Checked = True Then
            For x = 1 To degreeflag
                If scales(noted, x + 1) <> "1" Then
                    process = Chord_degree(Keylist.Text, scales(noted, x + 1), "Y")
                    locate_notes_for_scale(process)
                End If
            Next
        End If
        If SpecialNoteCheckBox.Checked = False Then
            For x = 1 To degreeflag
                If scales(noted, x + 1) <> "1" And scales(noted, x + 1) <> scales(noted, degreeflag + 2) Then
                    process = Chord_degree(Keylist.Text, scales(noted, x + 1), "Y") ' locate degree loads for input strings
                    locate_notes_for_scale(process)
                End If
            Next
        End If
        ' As in loadscale, x is degreeflag+1 here, so the description comes from column
        ' degreeflag+3.
        DescriptionText.Text = scales(noted, x + 2)
        defaultpopulate = ScaleListBox.Items.Count ' length list 
        populate_scalelist()
        spec = ""
    End Sub

    ''' <summary>
    ''' Marks every position, across all rows, whose note SameNote matches z. The label shows z, so
    ''' the degree's spelling from Chord_degree is what appears. The image is circleselect when
    ''' CircleCheckBox1 is checked and cleared otherwise.
    ''' </summary>
    Private Sub locate_notes_for_scale(ByVal z As String)
        Dim found As Boolean
        For i As Integer = 0 To 137
            If SameNote(z, addscalefretboardnotes(i)) = "Y" Then
                If CircleCheckBox1.Checked = False Then
                    fretArray(i).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(i).Image = circleselect
                End If
                fretArray(i).ForeColor = Color.Black
                fretArray(i).Text = z
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles the marker on the clicked position, rebuilds vfretboard1xy from the whole grid, and
    ''' then calls getsounds.
    ''' </summary>
    Private Sub add_marker() ' delivers synth and visual response
        For i As Integer = 0 To 137

            ' FA column 0 holds control names, matched against the clicko value set by the click
            ' handlers. Column 1 is "1" when the position is marked, and every FA row with that
            ' name is toggled.
            If FA(i, 0) = clicko Then
                ' A marked position is unmarked and gets back its scale look: circleselect or no
                ' image. A root label gets circleroot or red text instead.
                If FA(i, 1) = "1" Then
                    FA(i, 1) = "0"
                    If CircleCheckBox1.Checked = False Then
                        fretArray(i).Image = Nothing
                        fretArray(i).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = True Then
                        fretArray(i).Image = circleselect
                        fretArray(i).ForeColor = Color.Black
                    End If
                    If fretArray(i).Text = Keylist.Text Then
                        If CircleCheckBox1.Checked = True Then
                            fretArray(i).Image = circleroot
                            fretArray(i).ForeColor = Color.Black
                        End If

                        If CircleCheckBox1.Checked = False Then ' checkbox is false
                            fretArray(i).ForeColor = Color.Red
                        End If
                    End If
                Else
                    ' A label without text is not marked, and FA stays as it was, so only
                    ' positions showing a note can carry a marker.
                    If fretArray(i).Text <> "" Then
                        fretArray(i).Image = notecircle
                        FA(i, 1) = "1"
                    End If
                    ' When CircleCheckBox1 is checked, a marked root shows circleroot in place of
                    ' notecircle. When it is cleared, the root keeps notecircle and turns red.
                    If fretArray(i).Text = Keylist.Text Then
                        If CircleCheckBox1.Checked = True Then
                            fretArray(i).Image = circleroot
                            fretArray(i).ForeColor = Color.Black
                        End If
                        If CircleCheckBox1.Checked = False Then    ' checkbox is false
                            fretArray(i).ForeColor = Color.Red
                        End If

                    End If
                End If
            End If
        Next
        ' Resets slots 0 to 2 to "0" for rows 1 to 6 and columns 0 to 22, so positions left empty
        ' below read as "0".
        For y As Integer = 0 To 22
            For x As Integer = 1 To 6
                vfretboard1xy(x, y, 0) = "0"
                vfretboard1xy(x, y, 1) = "0"
                vfretboard1xy(x, y, 2) = "0"
            Next
        Next
        ' 1 = has a marker 0 = no marker
        For i As Integer = 0 To 22
            If fretArray(i).Text <> "" Then
                vfretboard1xy(1, i, 1) = fretArray(i).Text
                ' The FA values are strings compared with 0 and 1 as numbers. Any other numeric
                ' value leaves slot 2 at "0".
                If FA(i, 1) = 0 Then vfretboard1xy(1, i, 2) = 1
                If FA(i, 1) = 1 Then vfretboard1xy(1, i, 2) = 2
            End If
            If fretArray(i + 23).Text <> "" Then
                vfretboard1xy(2, i, 1) = fretArray(i + 23).Text
                If FA(i + 23, 1) = 0 Then vfretboard1xy(2, i, 2) = 1
                If FA(i + 23, 1) = 1 Then vfretboard1xy(2, i, 2) = 2
            End If
            If fretArray(i + 46).Text <> "" Then
                vfretboard1xy(3, i, 1) = fretArray(i + 46).Text
                If FA(i + 46, 1) = 0 Then vfretboard1xy(3, i, 2) = 1
                If FA(i + 46, 1) = 1 Then vfretboard1xy(3, i, 2) = 2
            End If
            If fretArray(i + 69).Text <> "" Then
                vfretboard1xy(4, i, 1) = fretArray(i + 69).Text
                If FA(i + 69, 1) = 0 Then vfretboard1xy(4, i, 2) = 1
                If FA(i + 69, 1) = 1 Then vfretboard1xy(4, i, 2) = 2
            End If
            If fretArray(i + 92).Text <> "" Then
                vfretboard1xy(5, i, 1) = fretArray(i + 92).Text
                If FA(i + 92, 1) = 0 Then vfretboard1xy(5, i, 2) = 1
                If FA(i + 92, 1) = 1 Then vfretboard1xy(5, i, 2) = 2
            End If
            If fretArray(i + 115).Text <> "" Then
                vfretboard1xy(6, i, 1) = fretArray(i + 115).Text
                If FA(i + 115, 1) = 0 Then vfretboard1xy(6, i, 2) = 1
                If FA(i + 115, 1) = 1 Then vfretboard1xy(6, i, 2) = 2
            End If
        Next
        ' Runs only after the grid copy is rebuilt, so getsounds sees the marker just toggled.
        getsounds()
    End Sub


    ''' <summary>
    ''' Each click handler stores its own control name in clicko. add_marker finds the position by
    ''' matching that string against FA column 0, so the two must be spelled the same.
    ''' </summary>
    Private Sub Ab6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ab6.Click
        clicko = "Ab6"
        add_marker()
    End Sub

    Private Sub E6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E6.Click
        clicko = "E6"
        add_marker()
    End Sub

    Private Sub Gb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb6.Click
        clicko = "Gb6"
        add_marker()
    End Sub

    Private Sub F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6.Click
        clicko = "F6"
        add_marker()
    End Sub

    Private Sub G6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G6.Click
        clicko = "G6"
        add_marker()
    End Sub

    Private Sub A6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A6.Click
        clicko = "A6"
        add_marker()
    End Sub

    Private Sub Bb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb6.Click
        clicko = "Bb6"
        add_marker()
    End Sub

    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B6.Click
        clicko = "B6"
        add_marker()
    End Sub

    Private Sub C6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C6.Click
        clicko = "C6"
        add_marker()
    End Sub

    Private Sub Db6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db6.Click
        clicko = "Db6"
        add_marker()
    End Sub

    Private Sub D6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D6.Click
        clicko = "D6"
        add_marker()
    End Sub

    Private Sub Eb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb6.Click
        clicko = "Eb6"
        add_marker()
    End Sub

    Private Sub E61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E61.Click
        clicko = "E61"
        add_marker()
    End Sub

    Private Sub F61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F61.Click
        clicko = "F61"
        add_marker()
    End Sub

    ''' <summary>
    ''' Follows the same pattern: the name here must equal the FA column 0 entry for this control,
    ''' or the click toggles nothing.
    ''' </summary>
    Private Sub Gb61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb61.Click
        clicko = "Gb61"
        add_marker()
    End Sub
End Class
