' Keeps a six-string, 23-fret board in step across three structures. The first is fretArray, 138
' labels where string s, fret f sits at index (s-1)*23+f. The second is vfretboard1xy, which holds
' each cell's note name in plane 1 and a state in plane 2: 0 empty, 1 a shown note, 2 a marked
' note drawn with notecircle. The third is FA, which mirrors the mark as 0 or 1. Clean_Board
' rebuilds the model from label text with nothing marked and redraws the labels from
' CircleCheckBox1 and Keylist. Loading a chord cleans the board, keeps only root text and places
' the chord's degrees. Shift_Down moves each marked note down to the nearest shown note on its
' string, then writes the states back into FA and calls getsounds.
Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

    Private Sub Shift_Down()
        Dim count As Integer
        Dim i As Integer
        Dim j As Integer

        ' Index 22 in bottomfret acts as "not found yet". A string with no notes keeps 22, and so
        ' does a string whose only note sits on fret 22.
        For i = 0 To 6
            topfret(i) = 0
            bottomfret(i) = 22
        Next i
        count = 0
        ' For each string, records the lowest fret in state 1 or 2. Only the first hit is kept,
        ' because after it bottomfret is no longer 22. Example: notes on string 3 at frets 4 and 7
        ' give bottomfret(3) = 4.
        For j = 0 To 22
            'locate 1st string fret
            If vfretboard1xy(1, count, 2) = "1" Or vfretboard1xy(1, count, 2) = "2" Then
                If bottomfret(1) = 22 Then bottomfret(1) = count
            End If
            If vfretboard1xy(2, count, 2) = "1" Or vfretboard1xy(2, count, 2) = "2" Then
                If bottomfret(2) = 22 Then bottomfret(2) = count
            End If
            If vfretboard1xy(3, count, 2) = "1" Or vfretboard1xy(3, count, 2) = "2" Then
                If bottomfret(3) = 22 Then bottomfret(3) = count
            End If
            If vfretboard1xy(4, count, 2) = "1" Or vfretboard1xy(4, count, 2) = "2" Then
                If bottomfret(4) = 22 Then bottomfret(4) = count
            End If
            If vfretboard1xy(5, count, 2) = "1" Or vfretboard1xy(5, count, 2) = "2" Then
                If bottomfret(5) = 22 Then bottomfret(5) = count
            End If
            If vfretboard1xy(6, count, 2) = "1" Or vfretboard1xy(6, count, 2) = "2" Then
                If bottomfret(6) = 22 Then bottomfret(6) = count
            End If
            count = count + 1
        Next j

        ' If the lowest note on any string is already marked, it has nowhere lower to go, so the
        ' sub returns with the board, FA and sound untouched. An empty string checks fret 22,
        ' which is state 0 and does not stop the shift.
        For i = 1 To 6
            If vfretboard1xy(i, bottomfret(i), 2) = 2 Then Exit Sub
        Next i

        Dim localfind As Integer

        ' localfind tracks the most recent state-1 fret below the scan. Each marked fret trades
        ' places with it: that fret becomes 2 with notecircle, and the current fret drops to 1,
        ' drawn plain or with circleselect. A root note regains its root styling. Because of the
        ' exit check, a shown note always lies below any mark, so localfind is never left at its
        ' starting 0 when used.
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(1, count, 2) = "1" Then localfind = count
            If vfretboard1xy(1, count, 2) = 2 Then
                'moveup
                vfretboard1xy(1, localfind, 2) = 2
                fretArray(localfind).Image = notecircle
                vfretboard1xy(1, count, 2) = 1
                fretArray(count).Image = Nothing
                If CircleCheckBox1.Checked = False Then fretArray(count).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count).Image = circleselect
                ' Pointing localfind at the freed fret lets a following mark move into it.
                ' Example: states 1 at 3, 2 at 5, 2 at 7 become marks at 3 and 5. Without this,
                ' the mark at 7 would target fret 3 again.
                localfind = count
                ' Plane 1 still holds the note name of the freed fret, so the root check applies
                ' to the cell just vacated.
                If vfretboard1xy(1, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count).Image = circleroot
                        fretArray(count).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next

        ' Same pass for string 2; the +23 offset maps its frets into fretArray.
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(2, count, 2) = "1" Then localfind = count
            If vfretboard1xy(2, count, 2) = 2 Then
                'moveup
                vfretboard1xy(2, localfind, 2) = 2
                fretArray(localfind + 23).Image = notecircle
                vfretboard1xy(2, count, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(count + 23).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count + 23).Image = circleselect
                localfind = count
                If vfretboard1xy(2, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count + 23).Image = circleroot
                        fretArray(count + 23).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count + 23).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next
        ' 3
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(3, count, 2) = "1" Then localfind = count
            If vfretboard1xy(3, count, 2) = 2 Then
                'moveup
                vfretboard1xy(3, localfind, 2) = 2
                fretArray(localfind + 46).Image = notecircle
                vfretboard1xy(3, count, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(count + 46).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count + 46).Image = circleselect
                localfind = count
                If vfretboard1xy(3, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count + 46).Image = circleroot
                        fretArray(count + 46).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count + 46).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next
        'iv
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(4, count, 2) = "1" Then localfind = count
            If vfretboard1xy(4, count, 2) = 2 Then
                'moveup
                vfretboard1xy(4, localfind, 2) = 2
                fretArray(localfind + 69).Image = notecircle
                vfretboard1xy(4, count, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(count + 69).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count + 69).Image = circleselect
                localfind = count
                If vfretboard1xy(4, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count + 69).Image = circleroot
                        fretArray(count + 69).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count + 69).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next
        'V
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(5, count, 2) = "1" Then localfind = count
            If vfretboard1xy(5, count, 2) = 2 Then
                'moveup
                vfretboard1xy(5, localfind, 2) = 2
                fretArray(localfind + 92).Image = notecircle
                vfretboard1xy(5, count, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(count + 92).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count + 92).Image = circleselect
                localfind = count
                If vfretboard1xy(5, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count + 92).Image = circleroot
                        fretArray(count + 92).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count + 92).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next
        'vi
        localfind = 0
        count = 0
        For i = 0 To 22
            If vfretboard1xy(6, count, 2) = "1" Then localfind = count
            If vfretboard1xy(6, count, 2) = 2 Then
                'moveup
                vfretboard1xy(6, localfind, 2) = 2
                fretArray(localfind + 115).Image = notecircle
                vfretboard1xy(6, count, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(count + 115).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(count + 115).Image = circleselect
                localfind = count
                If vfretboard1xy(6, count, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(count + 115).Image = circleroot
                        fretArray(count + 115).ForeColor = Color.Black
                    End If
                    If CircleCheckBox1.Checked = False Then
                        fretArray(count + 115).ForeColor = Color.Red
                    End If
                End If
            End If
            count = count + 1
        Next
        ' Refreshes note names from label text and copies each state into FA: 1 becomes 0 and 2
        ' becomes 1. Cells with empty text keep their previous FA value.
        For i = 0 To 22
            If fretArray(i).Text <> "" Then
                vfretboard1xy(1, i, 1) = fretArray(i).Text
                If vfretboard1xy(1, i, 2) = 1 Then FA(i, 1) = 0
                If vfretboard1xy(1, i, 2) = 2 Then FA(i, 1) = 1
            End If
            If fretArray(i + 23).Text <> "" Then
                vfretboard1xy(2, i, 1) = fretArray(i + 23).Text
                If vfretboard1xy(2, i, 2) = 1 Then FA(i + 23, 1) = 0
                If vfretboard1xy(2, i, 2) = 2 Then FA(i + 23, 1) = 1
            End If
            If fretArray(i + 46).Text <> "" Then
                vfretboard1xy(3, i, 1) = fretArray(i + 46).Text
                If vfretboard1xy(3, i, 2) = 1 Then FA(i + 46, 1) = 0
                If vfretboard1xy(3, i, 2) = 2 Then FA(i + 46, 1) = 1
            End If
            If fretArray(i + 69).Text <> "" Then
                vfretboard1xy(4, i, 1) = fretArray(i + 69).Text
                If vfretboard1xy(4, i, 2) = 1 Then FA(i + 69, 1) = 0
                If vfretboard1xy(4, i, 2) = 2 Then FA(i + 69, 1) = 1
            End If
            If fretArray(i + 92).Text <> "" Then
                vfretboard1xy(5, i, 1) = fretArray(i + 92).Text
                If vfretboard1xy(5, i, 2) = 1 Then FA(i + 92, 1) = 0
                If vfretboard1xy(5, i, 2) = 2 Then FA(i + 92, 1) = 1
            End If
            If fretArray(i + 115).Text <> "" Then
                vfretboard1xy(6, i, 1) = fretArray(i + 115).Text
                If vfretboard1xy(6, i, 2) = 1 Then FA(i + 115, 1) = 0
                If vfretboard1xy(6, i, 2) = 2 Then FA(i + 115, 1) = 1
            End If
        Next i
        ' getsounds runs only after both the model and FA reflect the shifted marks.
        getsounds()
    End Sub

    Private Sub dump()

    End Sub

    ''' <summary>
    ''' The checkbox needs no work here: Clean_Board and Shift_Down read CircleCheckBox1.Checked
    ''' directly whenever they redraw labels.
    ''' </summary>
    Private Sub CircleCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CircleCheckBox1.CheckedChanged
    End Sub

    ''' <summary>
    ''' Clears the board, all 138 Vfretboard1 entries and every label image before loadchord
    ''' rebuilds. loadchord itself runs Clean_Board and rootnote_change again.
    ''' </summary>
    Private Sub Chordslistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chordslistbox.SelectedIndexChanged
        Dim count As Integer
        Dim keycount As Integer

        count = 1
        keycount = 2
        Clean_Board()

        For i = 0 To 137
            Vfretboard1(i) = 0
            fretArray(i).Image = Nothing
        Next i

        rootnote_change()

        loadchord()
    End Sub

    ''' <summary>
    ''' Fills the board with the chord chosen in Chordslistbox. A chords row holds the name in
    ''' column 0 and a count n in column 1. The degree entries sit in columns 2 to n+1, and the text
    ''' shown in DescriptionText sits in column n+2.
    ''' </summary>
    Private Sub loadchord()
        Clean_Board()

        Dim temptrack As Integer
        Dim temptextbox As String
        Dim count As Integer
        Dim keycount As Integer

        temptrack = 1
        count = 0
        keycount = 2
        scaleloaded(0, 0) = "2"
        rootnote_change()

        ' Blanks every label except those showing the Keylist root. Root cells therefore survive,
        ' while chord notes are added afterwards by locate_notes_for_scale.
        For i = 0 To 137
            Vfretboard1(i) = 0
            If fretArray(i).Text <> Keylist.Text Then
                fretArray(i).Text = ""
            End If
        Next i
        NameText.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Bold)
        ' List item k reads chords row k+1.
        temptrack = Chordslistbox.SelectedIndex + 1
        NameText.Text = chords(temptrack, 0)
        scaleloaded(2, 0) = chords(temptrack, 0)
        keycount = Val(chords(temptrack, 1))
        ' Entries equal to "1" or equal to the description column are skipped. Each other entry is
        ' turned into a note by Chord_degree against the current key, then placed on the board.
        For count = 1 To keycount
            If chords(temptrack, count + 1) <> "1" And chords(temptrack, count + 1) <> chords(temptrack, keycount + 2) Then
                temptextbox = Chord_degree(Keylist.Text, chords(temptrack, count + 1), "Y")
                locate_notes_for_scale(temptextbox)
            End If
        Next count
        ' When the For loop ends, count is n+1, so this reads column n+2. Example: n = 3 takes
        ' degrees from columns 2 to 4 and the description from column 5.
        DescriptionText.Text = chords(temptrack, count + 1)

        ' defaultpopulate is set to the list's item count just before populate_scalelist runs.
        defaultpopulate = Chordslistbox.Items.Count
        populate_scalelist()

        ' Sound is refreshed after all chord notes are placed; spec is then emptied.
        getsounds()
        spec = ""
    End Sub
    ''' <summary>
    ''' Loads a chord like loadchord, but picks the row by matching its name against
    ''' scaleloaded(0,1) rather than by list selection. It does not call Clean_Board or getsounds.
    ''' </summary>
    Private Sub loadchordA()
        Dim temptrack As Integer
        Dim temptextbox As String
        Dim count As Integer
        Dim keycount As Integer

        temptrack = 1
        keycount = 2
        scaleloaded(0, 0) = "2"
        rootnote_change()

        ' Reuses count as the loop variable, so it is 138 once this loop finishes.
        For count = 0 To 137
            Vfretboard1(count) = 0
            If fretArray(count).Text <> Keylist.Text Then
                fretArray(count).Text = ""
            End If
        Next count
        NameText.Font = New System.Drawing.Font("Freak", 15.75!, System.Drawing.FontStyle.Bold)
        ' Scans rows 0 to 200, and the last row whose name matches wins. With no match, count
        ' keeps 138 from the loop above, so row 138 is loaded.
        For i = 0 To 200
            If chords(i, 0) = scaleloaded(0, 1) Then count = i
        Next i
        temptrack = count
        NameText.Text = chords(temptrack, 0)
        scaleloaded(2, 0) = chords(temptrack, 0)
        keycount = Val(chords(temptrack, 1))
        ' Same degree filtering as loadchord; after the loop count is n+1, so the description
        ' again comes from column n+2.
        For count = 1 To keycount
            If chords(temptrack, count + 1) <> "1" And chords(temptrack, count + 1) <> chords(temptrack, keycount + 2) Then
                temptextbox = Chord_degree(Keylist.Text, chords(temptrack, count + 1), "Y")
                locate_notes_for_scale(temptextbox)
            End If
        Next count
        DescriptionText.Text = chords(temptrack, count + 1)
        defaultpopulate = Chordslistbox.Items.Count
        populate_scalelist()
        spec = ""

    End Sub

    ''' <summary>
    ''' Resets every cell's FA flag to "0" and redraws all 138 labels. With the checkbox unchecked a
    ''' label gets no image and black text; checked, it gets circleselect. Cells showing the Keylist
    ''' note instead get circleroot when checked, or red text when unchecked.
    ''' </summary>
    Private Sub Clean_Board()
        Dim count As Integer

        For count = 0 To 137
            FA(count, 1) = "0"
            If CircleCheckBox1.Checked = False Then
                fretArray(count).Image = Nothing
                fretArray(count).ForeColor = Color.Black
            End If
            If CircleCheckBox1.Checked = True Then
                fretArray(count).Image = circleselect
                fretArray(count).ForeColor = Color.Black
            End If
            If fretArray(count).Text = Keylist.Text Then
                If CircleCheckBox1.Checked = True Then
                    fretArray(count).Image = circleroot
                    fretArray(count).ForeColor = Color.Black
                End If
                If CircleCheckBox1.Checked = False Then
                    fretArray(count).ForeColor = Color.Red
                End If
            End If
        Next count
        ' Sets all three planes of vfretboard1xy to "0" for strings 1 to 6 and frets 0 to 22
        ' before the rebuild.
        For count = 0 To 22
            For i = 1 To 6
                vfretboard1xy(i, count, 0) = "0"
                vfretboard1xy(i, count, 1) = "0"
                vfretboard1xy(i, count, 2) = "0"
            Next i
        Next count

        ' Rebuilds the model from label text using the same string offsets as Shift_Down. FA was
        ' just zeroed, so every cell with text gets state 1 and no mark survives a clean.
        For i = 0 To 22
            If fretArray(i).Text <> "" Then
                vfretboard1xy(1, i, 1) = fretArray(i).Text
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
        Next i
        ' Sound is recomputed from the rebuilt, unmarked board.
        getsounds()
    End Sub
End Class
