' Sets up the options form's control arrays and fret lookup tables, enables or disables the
' grouping controls depending on LAX, and keeps the key display in step with SRWindow.keybox.
' Grouping presets live in SGrouparray, one row per preset: column 0 holds the name, 1 to 29 the
' checkbox states as "true" or "false", 30 to 58 the rest combo texts and 59 to 87 the chance
' combo texts. Saving fills the first row with an empty name and rewrites savedgrouping.swc;
' deleting rewrites the file without the matching rows. Both then call populate_savedgroup, and
' choosing a preset copies its row back into the controls. SetControlArray has to run before any
' handler that indexes SGroup, RestsComB or ChanceComB.
Imports System.Math
Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires every time the form regains activation, so the control arrays and the frets
    ''' table are rebuilt on each activation, not just once.
    ''' </summary>
    Private Sub SROptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Double buffering with user painting and redraw on resize cuts flicker when the form
        ' repaints.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer _
            Or ControlStyles.ResizeRedraw, True)
        ' The help file path is built from fappdata, so help only resolves if the .chm sits in
        ' that data folder.
        HelpProvider1.HelpNamespace = fappdata & "\data" & "\GuitarFreakWorkstation.chm"
        SetControlArray()
        ' Int truncates the scaled width: for a form 800 pixels wide, 0.0486 * 800 = 38.88, which
        ' becomes 38.
        PictureBox23.Width = Int(0.0486 * Me.Width)
        PictureBox24.Width = PictureBox23.Width
        ' Without LAX, the 29 group checkboxes, the four string combos, the preset list and all
        ' four grouping buttons are disabled. ComboBox5 is enabled in both branches; it is
        ' ChanceComB(3).
        If Not LAX Then
            For l = 1 To 29
                SGroup(l).Enabled = False
            Next l
            ComboBox5.Enabled = True
            BstringCB.Enabled = False
            GstringCB.Enabled = False
            DstringCB.Enabled = False
            AstringCB.Enabled = False
            GroupingPresetList.Enabled = False
            AllgroupBttn.Enabled = False
            NonegroupBttn.Enabled = False
            SgroupingBttn.Enabled = False
            DGroupingBttn.Enabled = False
        Else : For l = 1 To 29
                SGroup(l).Enabled = True
            Next l
            ComboBox5.Enabled = True
            BstringCB.Enabled = True
            GstringCB.Enabled = True
            DstringCB.Enabled = True
            AstringCB.Enabled = True
            GroupingPresetList.Enabled = True
            AllgroupBttn.Enabled = True
            NonegroupBttn.Enabled = True
            SgroupingBttn.Enabled = True
            DGroupingBttn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The display is only refreshed when Keyshow differs from the main window's key box. In that
    ''' case the scale is reset to Major and fretboardclick is cleared before loadscale and
    ''' fretboardposition run.
    ''' </summary>
    Private Sub SROptions_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        PictureBox23.Width = Int(0.0486 * Me.Width)
        PictureBox24.Width = PictureBox23.Width
        Dim qw As String = Keyshow.Text
        Dim qe As String = SRWindow.keybox.Text
        If Keyshow.Text <> SRWindow.keybox.Text Then
            Keyshow.Text = SRWindow.keybox.Text
            ScaleListBox.Text = "Major"
            fretboardclick = False
            loadscale()
            fretboardposition()
        End If
    End Sub
    ''' <summary>
    ''' Fills the 1-based arrays SGroup, RestsComB, ChanceComB and upnoteslbl, the 0-based fretarray
    ''' (0 to 95) and the 12 by 9 frets table.
    ''' </summary>
    Private Sub SetControlArray()
        SGroup(1) = CheckBox1
        SGroup(2) = CheckBox2
        SGroup(3) = CheckBox3
        SGroup(4) = CheckBox4
        SGroup(5) = CheckBox5
        SGroup(6) = CheckBox6
        SGroup(7) = CheckBox7
        SGroup(8) = CheckBox8
        SGroup(9) = CheckBox9
        SGroup(10) = CheckBox10
        SGroup(11) = CheckBox11
        SGroup(12) = CheckBox12
        SGroup(13) = CheckBox13
        SGroup(14) = CheckBox14
        SGroup(15) = CheckBox15
        SGroup(16) = CheckBox16
        SGroup(17) = CheckBox17
        SGroup(18) = CheckBox18
        SGroup(19) = CheckBox19
        SGroup(20) = CheckBox20
        SGroup(21) = CheckBox21
        SGroup(22) = CheckBox22
        SGroup(23) = CheckBox23
        SGroup(24) = CheckBox24
        SGroup(25) = CheckBox25
        SGroup(26) = CheckBox26
        SGroup(27) = CheckBox27
        SGroup(28) = CheckBox28
        SGroup(29) = CheckBox29
        ' Every frets cell starts as "100", above the highest fretarray index (95). Cells a row
        ' never sets keep that value; for example, row 2 only sets columns 0 to 7, so frets(2, 8)
        ' stays "100".
        For n = 0 To 11
            For m = 0 To 8
                frets(n, m) = "100"
            Next m
        Next n
        fretarray(0) = E1
        fretarray(1) = F1
        fretarray(2) = Gb1
        fretarray(3) = G1
        fretarray(4) = Ab1
        fretarray(5) = A1
        fretarray(6) = Bb1
        fretarray(7) = B1
        fretarray(8) = C1
        fretarray(9) = Db1
        fretarray(10) = D1
        fretarray(11) = Eb1
        fretarray(12) = E11
        fretarray(13) = F11
        fretarray(14) = Gb11
        fretarray(15) = G11
        fretarray(16) = A2
        fretarray(17) = Bb2
        fretarray(18) = B2
        fretarray(19) = C2
        fretarray(20) = Db2
        fretarray(21) = D2
        fretarray(22) = Eb2
        fretarray(23) = E2
        fretarray(24) = F2
        fretarray(25) = Gb2
        fretarray(26) = G2
        fretarray(27) = Ab2
        fretarray(28) = A21
        fretarray(29) = Bb21
        fretarray(30) = B21
        fretarray(31) = C21
        fretarray(32) = D3
        fretarray(33) = Eb3
        fretarray(34) = E3
        fretarray(35) = F3
        fretarray(36) = Gb3
        fretarray(37) = G3
        fretarray(38) = Ab3
        fretarray(39) = A3
        fretarray(40) = Bb3
        fretarray(41) = B3
        fretarray(42) = C3
        fretarray(43) = Db3
        fretarray(44) = D31
        fretarray(45) = Eb31
        fretarray(46) = E31
        fretarray(47) = F31
        fretarray(48) = G4
        fretarray(49) = Ab4
        fretarray(50) = A4
        fretarray(51) = Bb4
        fretarray(52) = B4
        fretarray(53) = C4
        fretarray(54) = Db4
        fretarray(55) = D4
        fretarray(56) = Eb4
        fretarray(57) = E4
        fretarray(58) = F4
        fretarray(59) = Gb4
        fretarray(60) = G41
        fretarray(61) = Ab41
        fretarray(62) = A41
        fretarray(63) = Bb41
        fretarray(64) = B5
        fretarray(65) = C5
        fretarray(66) = Db5
        fretarray(67) = D5
        fretarray(68) = Eb5
        fretarray(69) = E5
        fretarray(70) = F5
        fretarray(71) = Gb5
        fretarray(72) = G5
        fretarray(73) = Ab5
        fretarray(74) = A5
        fretarray(75) = Bb5
        fretarray(76) = B51
        fretarray(77) = C51
        fretarray(78) = Db51
        fretarray(79) = D51
        fretarray(80) = E6
        ' Each frets row n lists fretarray indices, starting at n, for controls that share a
        ' note-name prefix. Row 0 gives 0, 12, 23, 34, which point to E1, E11, E2 and E3. Rows 2,
        ' 4, 9 and 11 have fewer entries than the others.
        frets(0, 0) = 0
        frets(0, 1) = 12
        frets(0, 2) = 23
        frets(0, 3) = 34
        frets(0, 4) = 46
        frets(0, 5) = 57
        frets(0, 6) = 69
        frets(0, 7) = 80
        frets(0, 8) = 92
        fretarray(81) = F6
        frets(1, 0) = 1
        frets(1, 1) = 13
        frets(1, 2) = 24
        frets(1, 3) = 35
        frets(1, 4) = 47
        frets(1, 5) = 58
        frets(1, 6) = 70
        frets(1, 7) = 81
        frets(1, 8) = 93
        fretarray(82) = Gb6
        frets(2, 0) = 2
        frets(2, 1) = 14
        frets(2, 2) = 25
        frets(2, 3) = 36
        frets(2, 4) = 59
        frets(2, 5) = 71
        frets(2, 6) = 82
        frets(2, 7) = 94
        fretarray(83) = G6
        frets(3, 0) = 3
        frets(3, 1) = 15
        frets(3, 2) = 26
        frets(3, 3) = 37
        frets(3, 4) = 48
        frets(3, 5) = 60
        frets(3, 6) = 72
        frets(3, 7) = 83
        frets(3, 8) = 95
        fretarray(84) = Ab6
        frets(4, 0) = 4
        frets(4, 1) = 27
        frets(4, 2) = 38
        frets(4, 3) = 49
        frets(4, 4) = 61
        frets(4, 5) = 73
        frets(4, 6) = 84
        fretarray(85) = A6
        frets(5, 0) = 5
        frets(5, 1) = 16
        frets(5, 2) = 28
        frets(5, 3) = 39
        frets(5, 4) = 50
        frets(5, 5) = 62
        frets(5, 6) = 74
        frets(5, 7) = 85
        fretarray(86) = Bb6
        frets(6, 0) = 6
        frets(6, 1) = 17
        frets(6, 2) = 29
        frets(6, 3) = 40
        frets(6, 4) = 51
        frets(6, 5) = 63
        frets(6, 6) = 75
        frets(6, 7) = 86
        fretarray(87) = B6
        frets(7, 0) = 7
        frets(7, 1) = 18
        frets(7, 2) = 30
        frets(7, 3) = 41
        frets(7, 4) = 52
        frets(7, 5) = 64
        frets(7, 6) = 76
        frets(7, 7) = 87
        fretarray(88) = C6
        frets(8, 0) = 8
        frets(8, 1) = 19
        frets(8, 2) = 31
        frets(8, 3) = 42
        frets(8, 4) = 53
        frets(8, 5) = 65
        frets(8, 6) = 77
        frets(8, 7) = 88
        fretarray(89) = Db6
        frets(9, 0) = 9
        frets(9, 1) = 20
        frets(9, 2) = 43
        frets(9, 3) = 54
        frets(9, 4) = 66
        frets(9, 5) = 78
        frets(9, 6) = 89
        fretarray(90) = D6
        frets(10, 0) = 10
        frets(10, 1) = 21
        frets(10, 2) = 32
        frets(10, 3) = 44
        frets(10, 4) = 55
        frets(10, 5) = 67
        frets(10, 6) = 79
        frets(10, 7) = 90
        fretarray(91) = Eb6
        frets(11, 0) = 11
        frets(11, 1) = 22
        frets(11, 2) = 33
        frets(11, 3) = 45
        frets(11, 4) = 56
        frets(11, 5) = 68
        frets(11, 6) = 91
        fretarray(92) = E61
        fretarray(93) = F61
        fretarray(94) = Gb61
        fretarray(95) = G61
        ' From index 2 onward, RestsComB(i) is ComboBox(2i) and ChanceComB(i) is ComboBox(2i - 1).
        ' Index 1 is the exception: ComboBox1 is the rests box and ComboBox2 the chance box.
        RestsComB(1) = ComboBox1
        ChanceComB(1) = ComboBox2
        RestsComB(2) = ComboBox4
        ChanceComB(2) = ComboBox3
        RestsComB(3) = ComboBox6
        ChanceComB(3) = ComboBox5
        RestsComB(4) = ComboBox8
        ChanceComB(4) = ComboBox7
        RestsComB(5) = ComboBox10
        ChanceComB(5) = ComboBox9
        RestsComB(6) = ComboBox12
        ChanceComB(6) = ComboBox11
        RestsComB(7) = ComboBox14
        ChanceComB(7) = ComboBox13
        RestsComB(8) = ComboBox16
        ChanceComB(8) = ComboBox15
        RestsComB(9) = ComboBox18
        ChanceComB(9) = ComboBox17
        RestsComB(10) = ComboBox20
        ChanceComB(10) = ComboBox19
        RestsComB(11) = ComboBox22
        ChanceComB(11) = ComboBox21
        RestsComB(12) = ComboBox24
        ChanceComB(12) = ComboBox23
        RestsComB(13) = ComboBox26
        ChanceComB(13) = ComboBox25
        RestsComB(14) = ComboBox28
        ChanceComB(14) = ComboBox27
        RestsComB(15) = ComboBox30
        ChanceComB(15) = ComboBox29
        RestsComB(16) = ComboBox32
        ChanceComB(16) = ComboBox31
        RestsComB(17) = ComboBox34
        ChanceComB(17) = ComboBox33
        RestsComB(18) = ComboBox36
        ChanceComB(18) = ComboBox35
        RestsComB(19) = ComboBox38
        ChanceComB(19) = ComboBox37
        RestsComB(20) = ComboBox40
        ChanceComB(20) = ComboBox39
        RestsComB(21) = ComboBox42
        ChanceComB(21) = ComboBox41
        RestsComB(22) = ComboBox44
        ChanceComB(22) = ComboBox43
        RestsComB(23) = ComboBox46
        ChanceComB(23) = ComboBox45
        RestsComB(24) = ComboBox48
        ChanceComB(24) = ComboBox47
        RestsComB(25) = ComboBox50
        ChanceComB(25) = ComboBox49
        RestsComB(26) = ComboBox52
        ChanceComB(26) = ComboBox51
        RestsComB(27) = ComboBox54
        ChanceComB(27) = ComboBox53
        RestsComB(28) = ComboBox56
        ChanceComB(28) = ComboBox55
        RestsComB(29) = ComboBox58
        ChanceComB(29) = ComboBox57
        upnoteslbl(1) = up1
        upnoteslbl(2) = up2
        upnoteslbl(3) = up3
        upnoteslbl(4) = up4
        upnoteslbl(5) = up5
        upnoteslbl(6) = up6
        upnoteslbl(7) = up7
        upnoteslbl(8) = up8
        upnoteslbl(9) = up9
        upnoteslbl(10) = up10
        upnoteslbl(11) = up11
        upnoteslbl(12) = up12
        upnoteslbl(13) = up13
        upnoteslbl(14) = up14
        upnoteslbl(15) = up15
        ' avglen gets one fixed value for each of the 29 group indices, in the same 1-to-29
        ' numbering as SGroup.
        avglen(1) = 16
        avglen(2) = 8
        avglen(3) = 12
        avglen(4) = 16
        avglen(5) = 4
        avglen(6) = 6
        avglen(7) = 8
        avglen(8) = 2
        avglen(9) = 3
        avglen(10) = 4
        avglen(11) = 4
        avglen(12) = 8
        avglen(13) = 8
        avglen(14) = 8
        avglen(15) = 4
        avglen(16) = 4
        avglen(17) = 4
        avglen(18) = 4
        avglen(19) = 4
        avglen(20) = 1
        avglen(21) = 2
        avglen(22) = 2
        avglen(23) = 4
        avglen(24) = 4
        avglen(25) = 4
        avglen(26) = 4
        avglen(27) = 4
        avglen(28) = 4
        avglen(29) = 4
    End Sub

    ''' <summary>
    ''' A name is required before saving. Nothing checks for an existing preset with the same name,
    ''' so saving again adds a second row; on selection the first matching row is found.
    ''' </summary>
    Private Sub SgroupingBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SgroupingBttn.Click
        If NameGroupingTBox.Text = "" Then
            MsgBox("Please Choose a name for your Grouping SetUp")
            Exit Sub
        End If
        Savegrouping()
    End Sub
    ''' <summary>
    ''' A list selection is required; SelectedIndex is -1 when nothing is chosen.
    ''' </summary>
    Private Sub DGroupingBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGroupingBttn.Click
        If GroupingPresetList.SelectedIndex = -1 Then
            MsgBox("You have to select a Grouping Setup from the list on the left to delete it")
        Else
            ' No and Cancel both leave the preset in place.
            If MsgBox("Are you really sure you want to delete this " & GroupingPresetList.SelectedItem & " Grouping Setup?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' The selected item's text is passed as the preset name, and every saved row with that
            ' exact name is left out of the rewritten file.
            deleteGrouping(GroupingPresetList.SelectedItem)
        End If
    End Sub
    Private Sub Savegrouping()
        Dim o As Integer = 0
        Dim n As Integer = 0
        ' Finds the first row whose name is empty and uses it as the new slot. With presets in
        ' rows 0 and 1, n ends at 2.
        Do While SGrouparray(n, 0) <> ""
            n = n + 1
        Loop
        ' Column layout: 0 is the name, 1 to 29 the checkbox states, 30 to 58 the rests texts (o +
        ' 29) and 59 to 87 the chance texts (o + 58).
        SGrouparray(n, 0) = NameGroupingTBox.Text
        For o = 1 To 29
            If SGroup(o).Checked Then
                SGrouparray(n, o) = "true"
            Else : SGrouparray(n, o) = "false"
            End If
        Next o
        For o = 1 To 29
            SGrouparray(n, o + 29) = RestsComB(o).Text
        Next o
        For o = 1 To 29
            SGrouparray(n, o + 58) = ChanceComB(o).Text
        Next o
        o = o
        ' OpenMode.Output truncates the file, so every row from 0 to n is written again, not just
        ' the new one.
        FileOpen(2, fappdata & "\data\savedgrouping.swc", OpenMode.Output)
        ' Each row is written as columns 0 to 29 and then 30 to 87 (p + 29 for p from 1 to 58),
        ' giving 88 fields in column order.
        For o = 0 To n
            For p = 0 To 29
                Write(2, SGrouparray(o, p))
            Next p
            For p = 1 To 29 + 29
                Write(2, SGrouparray(o, p + 29))
            Next p
        Next o
        ' FileClose takes a parameter array of file numbers; the one-element array closes file
        ' number 2 only.
        Dim xx() As Integer = {2}
        FileClose(xx)
        ' Refreshes the preset list after the file has been rewritten.
        populate_savedgroup()
    End Sub
    ''' <summary>
    ''' Only the file is rewritten here; SGrouparray itself is not changed by this method.
    ''' </summary>
    Private Sub deleteGrouping(ByVal b As String)
        Dim n As Integer = 1
        Dim o As Integer = 2
        n = 0
        ' The file is truncated as soon as it opens, before any rows are written back.
        FileOpen(1, fappdata & "\data\savedgrouping.swc", OpenMode.Output)
        n = 0
        ' n becomes the index of the first row with an empty name. The loop below covers rows 0
        ' through n and skips every row whose name equals b, so duplicate names are all dropped.
        Do While SGrouparray(n, 0) <> ""
            n = n + 1
        Loop
        For r = 0 To n
            If SGrouparray(r, 0) <> b Then
                For q = 0 To 29
                    Write(1, SGrouparray(r, q))
                Next q
                For q = 1 To 29 + 29
                    Write(1, SGrouparray(r, q + 29))
                Next q
            End If
        Next r
        ' Closes file number 1 through the parameter array form of FileClose, before the list is
        ' refreshed.
        Dim x() As Integer = {1}
        FileClose(x)
        populate_savedgroup()
    End Sub

    ''' <summary>
    ''' Copies the chosen preset's row into the checkboxes and combos, using the same column offsets
    ''' Savegrouping writes.
    ''' </summary>
    Private Sub GroupingPresetList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupingPresetList.SelectedIndexChanged
        Dim c As Integer = 0
        NameGroupingTBox.Text = GroupingPresetList.Text
        ' Scans from row 0 for the name, so the first row with a matching name is the one loaded.
        Do While SGrouparray(c, 0) <> NameGroupingTBox.Text
            c = c + 1
        Loop
        For b = 1 To 29
            ' A checkbox is only changed when the stored value is exactly "true" or "false"; any
            ' other text leaves its current state alone.
            If SGrouparray(c, b) = "true" Then
                SGroup(b).Checked = True
            End If
            If SGrouparray(c, b) = "false" Then
                SGroup(b).Checked = False
            End If
        Next b
        For b = 1 To 29
            ' The combo texts are set straight from the stored strings, columns 30 to 58 for rests
            ' and 59 to 87 for chance.
            RestsComB(b).Text = SGrouparray(c, b + 29)
        Next b
        For b = 1 To 29
            ChanceComB(b).Text = SGrouparray(c, b + 58)
        Next b
    End Sub


    ''' <summary>
    ''' Checks all 29 group boxes. The rests and chance combos are left as they are.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllgroupBttn.Click
        For b = 1 To 29
            SGroup(b).Checked = True
        Next b
    End Sub
End Class
