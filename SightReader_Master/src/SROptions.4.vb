' Part of the SROptions form that turns the 96-cell fretboard (fretarray, six rows of 16 frets)
' into shared selection tables, and then closes the options dialog. fretboardposition first loads
' per-cell note names from a data file chosen by instrument. It then drops marked cells by fret
' position, unchecked strings and a three-per-string limit. Finally it copies the remaining marks
' into vfrets, vboard, availsel and avsel, and on the guitar path into vcf. ToolStripLabel1_Click
' calls stencil, adjusts the scale groups, copies a picture of the fretboard into SRWindow, sets
' optionstrue and hides the form.
Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A cell counts as marked when its Image is not Nothing. Row r holds cells 16*r to 16*r+15, so
    ''' cell 16*r+f is fret f of row r. Bassguitar chooses between the guitar and bass branches, and
    ''' both end by listing the marked cells' names.
    ''' </summary>
    Private Sub fretboardposition()
        Dim t, octave As String
        Dim text1 As String = ""
        Dim foundtop As Boolean
        Dim maxin As Integer
        Dim in1 As Integer = 0
        Dim offset As Integer
        Dim tmin, tmax, s, col, i1, t1, t2 As Integer
        ' Both columns of vfrets are emptied for all 96 cells first. A cell no file names keeps an
        ' empty name, and a cell left unmarked gets no X.
        Do Until in1 > 95
            vfrets(in1, 0) = ""
            vfrets(in1, 1) = ""
            in1 += 1
        Loop
        If ToolStripMenuItem2.Checked = True Then
            ' Each non-empty entry maps to the next cell index in order. Empty entries do not
            ' advance maxin, so the n-th non-empty entry names cell n-1.
            FileOpen(1, Fappdata & "\data\Notenames.swc", OpenMode.Input)
            maxin = 0
            Do Until EOF(1)
                Input(1, text1)
                If text1 <> "" Then
                    t = text1.Replace("0", "")
                    t = text1.Replace("1", "")
                    t = text1.Replace("2", "")
                    t = text1.Replace("3", "")
                    ' The entry's last character is taken as the octave and appended to the cell's
                    ' label text, so a label C with an entry ending in 4 gives C4. A cell whose
                    ' label text is empty keeps an empty name.
                    octave = Mid(text1, Len(text1), 1)
                    If fretarray(maxin).Text <> "" Then
                        vfrets(maxin, 0) = fretarray(maxin).Text & octave
                    End If
                    maxin += 1
                End If
            Loop
            FileClose(1)
        End If
        ' These instrument checks are separate Ifs rather than ElseIf. When the menu item is
        ' checked and a bass is named, both files are read, and the later file overwrites the
        ' names of cells whose labels are non-empty.
        If instrumentname = "4 String Bass" Then
            FileOpen(1, Fappdata & "\data\Bass4Notenames.swc", OpenMode.Input)
            maxin = 0
            Do Until EOF(1)
                Input(1, text1)
                If text1 <> "" Then
                    t = text1.Replace("0", "")
                    t = text1.Replace("1", "")
                    t = text1.Replace("2", "")
                    t = text1.Replace("3", "")
                    octave = Mid(text1, Len(text1), 1)
                    If fretarray(maxin).Text <> "" Then
                        vfrets(maxin, 0) = fretarray(maxin).Text & octave
                        ' Cells 46, 57 and 68 (row 2 fret 14, row 3 fret 9, row 4 fret 4) are set
                        ' to B2 whatever octave the file gives them.
                        If maxin = 46 Then
                            vfrets(maxin, 0) = "B2"
                        End If
                        If maxin = 57 Then
                            vfrets(maxin, 0) = "B2"
                        End If
                        If maxin = 68 Then
                            vfrets(maxin, 0) = "B2"
                        End If
                    End If
                    maxin += 1
                    If vfrets(68, 0) = "B1" Then
                        vfrets(68, 0) = "B2"
                    End If
                End If
            Loop
            FileClose(1)
        End If
        If instrumentname = "5 String Bass" Then
            FileOpen(1, Fappdata & "\data\Bass5Notenames.swc", OpenMode.Input)
            maxin = 0
            Do Until EOF(1)
                Input(1, text1)
                If text1 <> "" Then
                    t = text1.Replace("0", "")
                    t = text1.Replace("1", "")
                    t = text1.Replace("2", "")
                    t = text1.Replace("3", "")
                    octave = Mid(text1, Len(text1), 1)
                    If fretarray(maxin).Text <> "" Then
                        vfrets(maxin, 0) = fretarray(maxin).Text & octave
                    End If
                    maxin += 1
                End If
            Loop
            FileClose(1)
        End If
        If instrumentname = "6 String Bass" Then
            FileOpen(1, Fappdata & "\data\Bass6Notenames.swc", OpenMode.Input)
            maxin = 0
            Do Until EOF(1)
                Input(1, text1)
                If text1 <> "" Then
                    t = text1.Replace("0", "")
                    t = text1.Replace("1", "")
                    t = text1.Replace("2", "")
                    t = text1.Replace("3", "")
                    octave = Mid(text1, Len(text1), 1)
                    If fretarray(maxin).Text <> "" Then
                        vfrets(maxin, 0) = fretarray(maxin).Text & octave
                    End If
                    maxin += 1
                End If
            Loop
            FileClose(1)
        End If
        ' Guitar path. The fret position t1 comes from Fretposition, and no selection (-1) counts
        ' as 0. Position 11 skips all trimming, so the current marks are recorded as they stand.
        If Bassguitar.Checked = False Then
            t1 = Fretposition.SelectedIndex
            If t1 = -1 Then t1 = 0
            If t1 <> 11 Then    'added position 0 and 11 06/09/09
                If t1 <> 0 Then  'added position 0 06/09/09
                    ' Blanks frets 0 to t1-1 on every string. For example, t1 = 3 clears cells
                    ' 0-2, 16-18, 32-34, 48-50, 64-66 and 80-82.
                    For offset = 1 To t1
                        fretarray(0 + offset - 1).Image = Nothing
                        fretarray(16 + offset - 1).Image = Nothing
                        fretarray(32 + offset - 1).Image = Nothing
                        fretarray(48 + offset - 1).Image = Nothing
                        fretarray(64 + offset - 1).Image = Nothing
                        fretarray(80 + offset - 1).Image = Nothing
                    Next
                End If
                ' stringout holds one flag per row, set True when that string's check box is
                ' cleared. Row 0 follows EstringCB and row 5 follows HEstringCB.
                For s = 0 To 5
                    stringout(s) = False
                Next
                If EstringCB.Checked = False Then stringout(0) = True
                If AstringCB.Checked = False Then stringout(1) = True
                If DstringCB.Checked = False Then stringout(2) = True
                If GstringCB.Checked = False Then stringout(3) = True
                If BstringCB.Checked = False Then stringout(4) = True
                If HEstringCB.Checked = False Then stringout(5) = True
                ' Every image on an unchecked string is dropped across all 16 frets, not only from
                ' t1 upward.
                For e = 0 To 15
                    If EstringCB.Checked = False Then
                        fretarray(e).Image = Nothing
                    End If
                    If AstringCB.Checked = False Then
                        fretarray(e + 16).Image = Nothing
                    End If
                    If DstringCB.Checked = False Then
                        fretarray(e + 32).Image = Nothing
                    End If
                    If GstringCB.Checked = False Then
                        fretarray(e + 48).Image = Nothing
                    End If
                    If BstringCB.Checked = False Then
                        fretarray(e + 64).Image = Nothing
                    End If
                    If HEstringCB.Checked = False Then
                        fretarray(e + 80).Image = Nothing
                    End If
                Next
                ' For each string, counting from fret t1 upward, the first three marked cells are
                ' kept and each later one is cleared unless fretboardclick is set. For example,
                ' with t1 = 5 and marks on frets 5 to 9 of row 0, col reaches 4 at fret 8, so
                ' frets 8 and 9 are cleared and frets 5, 6 and 7 stay.
                col = 0
                For i1 = t1 To 15
                    If stringout(0) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image IsNot Nothing Then col += 1
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                ' The same rule repeats for rows 1 to 5. col is reset before each row, so the
                ' limit of three applies per string.
                For i1 = t1 + 16 To 31
                    If stringout(1) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 32 To 47
                    If stringout(2) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 48 To 63
                    If stringout(3) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 64 To 79
                    If stringout(4) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 80 To 95
                    If stringout(5) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next

            End If
            ' Finds the lowest marked index (t1) and the highest (srfret1); the backward scan
            ' arrives at the same highest index. With no marks, t1 becomes 0 and srfret1 keeps its
            ' earlier value.
            foundtop = False
            t1 = -1
            For i1 = 0 To 95
                If fretarray(i1).Image Is Nothing Then
                Else
                    If foundtop = False Then
                        t1 = i1
                        foundtop = True
                    End If
                End If
                If fretarray(i1).Image Is Nothing Then
                Else
                    If foundtop = True Then
                        srfret1 = i1
                    End If
                End If
            Next
            foundtop = True
            For i1 = 95 To 0 Step -1
                If fretarray(i1).Image Is Nothing Then
                Else
                    If foundtop = True Then
                        srfret1 = i1
                        foundtop = False
                    End If
                End If
            Next
            If t1 = -1 Then t1 = 0
            ' Column 1 of vfrets gets an X for each marked cell that survived, lined up with the
            ' names in column 0.
            For i1 = 0 To 95
                If fretarray(i1).Image Is Nothing Then
                Else
                    vfrets(i1, 1) = "X"
                End If

            Next
            ' vboard(0, f) gets an X when any of the six strings is marked at fret f, giving one
            ' entry per fret. This method only sets these entries, so a fret marked on an earlier
            ' call stays X.
            For i1 = 0 To 15
                If fretarray(i1).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
                If fretarray(i1 + 16).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
                If fretarray(i1 + 32).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
                If fretarray(i1 + 48).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
                If fretarray(i1 + 64).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
                If fretarray(i1 + 80).Image Is Nothing Then
                Else
                    vboard(0, i1) = "X"
                End If
            Next

            ' vcf stores the names with the rows reversed: fretarray row 0 (cells 0-15) goes to
            ' vcf row 5, and row 5 (cells 80-95) goes to vcf row 0. For example, cell 35, which is
            ' row 2 fret 3, lands in vcf(3, 3).
            For i1 = 0 To 15
                vcf(5, i1) = vfrets(i1, 0)
                vcf(4, i1) = vfrets(i1 + 16, 0)
                vcf(3, i1) = vfrets(i1 + 32, 0)
                vcf(2, i1) = vfrets(i1 + 48, 0)
                vcf(1, i1) = vfrets(i1 + 64, 0)
                vcf(0, i1) = vfrets(i1 + 80, 0)

            Next

            ' stencil is called only after vcf holds the new names. The bass path neither fills
            ' vcf nor calls stencil here.
            stencil()
            newrange = True
            col = 0
            ' availsel receives the names of the marked cells, packed from index 0 in cell order.
            ' col ends as their count and becomes avsel at the end of the method.
            For i1 = 0 To 95
                If fretarray(i1).Image Is Nothing Then
                Else
                    availsel(col) = vfrets(i1, 0)
                    col += 1
                End If
            Next
        End If
        ' Bass path. It uses the same position blanking and three-per-string limit as the guitar
        ' path. Unchecked strings are cleared inside the per-row loops from t1 upward, which,
        ' together with the blanking of frets below t1, covers the whole row.
        If Bassguitar.Checked = True Then
            t1 = Fretposition.SelectedIndex
            If t1 = -1 Then t1 = 0
            If t1 <> 11 Then    'added position 0 and 11 06/09/09
                If t1 <> 0 Then  'added position 0 06/09/09
                    For offset = 1 To t1
                        fretarray(0 + offset - 1).Image = Nothing
                        fretarray(16 + offset - 1).Image = Nothing
                        fretarray(32 + offset - 1).Image = Nothing
                        fretarray(48 + offset - 1).Image = Nothing
                        fretarray(64 + offset - 1).Image = Nothing
                        fretarray(80 + offset - 1).Image = Nothing
                    Next
                End If
                For s = 0 To 5
                    stringout(s) = False '05/02/09
                Next

                For s = 0 To 5
                    stringout(s) = False
                Next
                ' For a 4 String Bass, row 0 is never flagged as out, so EstringCB has no effect
                ' on it.
                If EstringCB.Checked = False And instrumentname <> "4 String Bass" Then stringout(0) = True
                If AstringCB.Checked = False Then stringout(1) = True
                If DstringCB.Checked = False Then stringout(2) = True
                If GstringCB.Checked = False Then stringout(3) = True
                If BstringCB.Checked = False Then stringout(4) = True
                If HEstringCB.Checked = False Then stringout(5) = True
                col = 0
                For i1 = t1 To 15
                    If stringout(0) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 16 To 31
                    If stringout(1) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 32 To 47
                    If stringout(2) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 48 To 63
                    If stringout(3) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 64 To 79
                    If stringout(4) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
                col = 0
                For i1 = t1 + 80 To 95
                    If stringout(5) = True Then
                        fretarray(i1).Image = Nothing
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        col += 1
                    End If
                    If col > 3 And fretboardclick = False Then fretarray(i1).Image = Nothing
                Next
            End If
                ' Same lowest and highest marked-index scan as on the guitar path, giving t1 and
                ' srfret1.
                foundtop = False
                t1 = -1
                For i1 = 0 To 95
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        If foundtop = False Then
                            t1 = i1
                            foundtop = True
                        End If
                    End If
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        If foundtop = True Then
                            srfret1 = i1
                        End If
                    End If
                Next
                foundtop = True
                For i1 = 95 To 0 Step -1
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        If foundtop = True Then
                            srfret1 = i1
                            foundtop = False
                        End If
                    End If
                Next
                If t1 = -1 Then t1 = 0
                ' X flags are limited to the rows the instrument uses: cells 0-79 for a 5 String
                ' Bass, 0-95 for a 6 String Bass, and rows 1-4 (cells 16-79) for a 4 String Bass.
                If Bassguitar.Checked = True Then
                    If instrumentname = "5 String Bass" Then tmax = 79
                    If instrumentname = "6 String Bass" Then tmax = 95
                    If instrumentname <> "4 String Bass" Then

                        For i1 = 0 To tmax
                            If fretarray(i1).Image Is Nothing Then
                            Else
                                vfrets(i1, 1) = "X"
                            End If

                        Next
                    End If
                    If instrumentname = "4 String Bass" Then
                        For i1 = 16 To 79
                            If fretarray(i1).Image Is Nothing Then
                            Else
                                vfrets(i1, 1) = "X"
                            End If

                        Next
                    End If
                End If

                ' vboard is filled from all six rows whatever the instrument, exactly as on the
                ' guitar path.
                For i1 = 0 To 15
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                    If fretarray(i1 + 16).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                    If fretarray(i1 + 32).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                    If fretarray(i1 + 48).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                    If fretarray(i1 + 64).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                    If fretarray(i1 + 80).Image Is Nothing Then
                    Else
                        vboard(0, i1) = "X"
                    End If
                Next

                newrange = True
        End If
        ' Only cells inside the bass's range are listed.
        If Bassguitar.Checked = True Then
            ' col restarts at 0, so avsel reflects only this listing. On the guitar path this
            ' block is skipped and col keeps the guitar count.
            col = 0
            If instrumentname = "5 String Bass" Then tmax = 79
            If instrumentname = "6 String Bass" Then tmax = 95
            If instrumentname <> "4 String Bass" Then

                For i1 = 0 To tmax
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        availsel(col) = vfrets(i1, 0)
                        col += 1
                    End If

                Next
            End If
            ' Example: a 4 String Bass with marks at cells 20 and 40 puts cell 20's name in
            ' availsel(0) and cell 40's name in availsel(1), leaving col = 2 and avsel = 1.
            If instrumentname = "4 String Bass" Then
                col = 0
                For i1 = 16 To 79
                    If fretarray(i1).Image Is Nothing Then
                    Else
                        availsel(col) = vfrets(i1, 0)
                        col += 1
                    End If

                Next
            End If

        End If
        ' avsel is the index of the last filled availsel entry, so it is -1 when nothing is
        ' marked. Entries beyond it may hold names from earlier calls, because availsel is not
        ' cleared here.
        avsel = col - 1


    End Sub

    ''' <summary>
    ''' Finishes the options dialog. It refreshes the stencil and the scale groups, sends a picture
    ''' of the fretboard to SRWindow, ensures at least one group is checked, then sets optionstrue
    ''' and hides the form.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click

        stencil()
        'When selection changes remove and replace major/minor 4 check box {
        Dim Z3 As Boolean = False
        Dim tablature As String = ""
        ' A checked SGroup(6) also checks SGroup(8), and a checked SGroup(9) also checks
        ' SGroup(20), before the available groups are recalculated.
        If SGroup(6).Checked = True Then SGroup(8).Checked = True
        If SGroup(9).Checked = True Then SGroup(20).Checked = True
        GetAvailableGroups()
        ' End of replace code }
        SRFretboardBMP = New Bitmap(Fretboard.Width, Fretboard.Height)
        ' DrawToBitmap renders the Fretboard control as it looks now. SRWindow therefore shows a
        ' fixed picture that does not follow later changes to the fretboard.
        Fretboard.DrawToBitmap(SRFretboardBMP, New Rectangle(0, 0, Fretboard.Width, Fretboard.Height))
        SRWindow.FBPicturebox.Image = SRFretboardBMP
        'Checks all scales for one selection otherwise select first scale 
        SRWindow.Scalelabel.Text = SRWindow.keybox.Text & " " & ScaleListBox.Text
        Z3 = False
        Dim Z As Integer
        ' Only SGroup indices 1 to 29 are examined. If none is checked, CheckBox5 is checked
        ' instead.
        For Z = 1 To 29
            If SGroup(Z).Checked = True Then
                Z3 = True
            End If
        Next
        If Z3 = False Then
            CheckBox5.Checked = True
        End If
        ' GetAvailableGroups runs a second time so its result includes the CheckBox5 fallback set
        ' just above.
        GetAvailableGroups()

        optionstrue = True
        ' Hide leaves the form and its fields in place, so values set here stay readable after the
        ' dialog closes.
        Me.Hide()
        instrumentname = instrumentname
        availsel(1) = availsel(1)

    End Sub

End Class
