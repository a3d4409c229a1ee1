' Builds two lookup tables for the form in one pass. fretArray maps 138 slot numbers to the form's
' note controls. frets is a grid of twelve rows whose entries are slot numbers into fretArray.
' SetControlArray first presets part of frets to 200, then assigns every control to its slot, then
' writes the row lists in two regions. The second region runs last and reaches column 11, so
' wherever both regions set the same cell, the second region's value is the one that remains.
Imports System.Threading
Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form


#Region "Original Frets Creator"

    ''' <summary>
    ''' Takes no input and returns nothing; its whole effect is on the fields frets and fretArray.
    ''' It writes up to frets(11, 11) and fretArray(137), so both arrays must be declared at least
    ''' that large or an IndexOutOfRangeException is raised partway through.
    ''' </summary>
    Public Sub SetControlArray()
        ' The nested loops walk x over rows 0–11 and y over columns 0–8, writing 200 into those
        ' 108 cells. 200 is above every slot number used below (0–137), so a cell still holding it
        ' was not reached by a later assignment. Columns 9–11 are outside this loop.
        Dim x As Integer = 0
        Dim y As Integer
        While x <= 11
            ' y goes back to 0 at the start of each row so every row gets all nine columns preset,
            ' not just the first.
            y = 0
            While y <= 8
                frets(x, y) = 200

                y += 1
            End While
            x += 1
        End While
        ' The slot assignments form six runs of 23. Each run is a 12-control chromatic run (E1 to
        ' Eb1 here), then an 11-control run with a 1 appended to the same names (E11 to D11), so
        ' the second part of each run stops one name short of the first.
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


        ' The second run starts at slot 23 with A2: slots 23–34 are A2 to Ab2 and 35–45 are A21 to
        ' G21. The later runs begin at 46 (D3), 69 (G4), 92 (B5) and 115 (E6), each 23 slots after
        ' the one before.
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
        fretArray(115) = E6
        fretArray(116) = F6

        'frets for the notes. Does the user know the hand position points?
        ' they better. frets (6-strings (1-12), fret)
        'earliest fret
        frets(1, 0) = 1 ' how it should be set up frets(LineCounter, y) - the y being a fret position.
        'Second earliest fret
        frets(1, 1) = 13
        frets(1, 2) = 24
        frets(1, 3) = 35
        'third earliest fret
        frets(1, 4) = 47
        frets(1, 5) = 58
        'mid point fret
        frets(1, 6) = 70
        frets(1, 7) = 81
        'beyond mid point fret.... try to get to a natural Cycle.
        frets(1, 8) = 93
        ' Slots 117–126 (Gb6 through Eb6) are assigned one at a time between the row lists.
        ' fretArray and frets are separate arrays, so this interleaving does not change either
        ' table's contents.
        fretArray(117) = Gb6

        frets(2, 0) = 2
        frets(2, 1) = 14
        frets(2, 2) = 25
        frets(2, 3) = 36

        'Coming down the fretboard, at one point the next note will be played at the base of the fretboard on the same string
        frets(2, 4) = 59
        frets(2, 5) = 71
        frets(2, 6) = 82
        frets(2, 7) = 94
        fretArray(118) = G6

        frets(3, 0) = 3
        frets(3, 1) = 15
        frets(3, 2) = 26
        frets(3, 3) = 37

        'mid point cross over.
        frets(3, 4) = 48
        frets(3, 5) = 60

        frets(3, 6) = 72
        frets(3, 7) = 83
        frets(3, 8) = 95
        fretArray(119) = Ab6

        frets(4, 0) = 4
        ' --------------
        frets(4, 1) = 27
        frets(4, 2) = 38
        frets(4, 3) = 49
        ' ---------------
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

        ''''''''''''''''''''''''''''''''''''''''''new circuit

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
        ' The last run, E61 to D61, fills slots 127–137, so fretArray ends at 137 and holds 138
        ' controls in all.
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
#End Region
#Region "Original Frets Listing for Bass Sounds"

        ' In this region each row r starts with r and, for rows 0–10, continues with r + 12, the
        ' same chromatic position in both parts of the first run. For example, row 0 begins 0, 12,
        ' 30, 42, which above are E1, E11, E2 and E21.
        frets(0, 0) = 0
        frets(0, 1) = 12
        frets(0, 2) = 30
        frets(0, 3) = 42


        frets(0, 4) = 55
        frets(0, 5) = 67

        ' Row 0 continues 71, 83, 97, 109, 115, 127 and so fills all twelve columns 0–11,
        ' including columns 9–11, which the preset loop does not touch.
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

        frets(1, 5) = 67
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
        ' Row 3 has 45 and 46 side by side: the last slot of the second run (G21) and the first
        ' slot of the third run (D3).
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
        ' From row 5 through row 10, column 3 holds a lower slot than column 2 (23 after 35 here).
        ' The numbers along a row are therefore not in ascending order, and code reading a row
        ' cannot assume they are.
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
        ' Row 7 places 90 (E41) next to 92 (B5), so a row can cross from one run into the next
        ' between adjacent columns.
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

        '---------------------------------------------------------------------------------------------
        '-----------------------------------------New_Circuit-----------------------------------------
        '---------------------------------------------------------------------------------------------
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

        ' Rows differ in length: rows 0, 1, 3, 5, 7, 8 and 10 set columns up to 11, rows 2, 4, 6
        ' and 9 stop at column 10, and row 11 stops at column 9.
        frets(10, 0) = 10
        frets(10, 1) = 22
        frets(10, 2) = 40
        frets(10, 3) = 28

        frets(10, 4) = 53
        frets(10, 5) = 65

        ' Row 10 goes from 65 to 69, the slot of G4 at the start of the fourth run.
        frets(10, 6) = 69
        frets(10, 7) = 81
        frets(10, 8) = 95
        frets(10, 9) = 107
        frets(10, 10) = 125
        frets(10, 11) = 137

        frets(11, 0) = 11
        ' Row 11 is the only row whose column 1 is not r + 12. Slot 23 is A2 because the first
        ' run's 11-control part ends at D11 (slot 22). So row 11 goes from 11 (Eb1) straight to 41
        ' (Eb21) and ends at column 9 with 126 (Eb6).
        frets(11, 1) = 41
        frets(11, 2) = 29

        frets(11, 3) = 54
        frets(11, 4) = 66

        frets(11, 5) = 70
        frets(11, 6) = 82
        frets(11, 7) = 96
        frets(11, 8) = 108
        frets(11, 9) = 126

#End Region

    End Sub

End Class
