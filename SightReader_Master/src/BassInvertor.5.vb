' Draws and updates a 6-string, 23-fret board shown as 138 labels in fretArray, where a cell's
' index is (string − 1) × 23 + fret. Behind the labels, Vfretboard111xy holds a note name in plane
' 1 and a marker state in plane 2: "1" for a plain marked note, 2 for the note drawn with
' notecircle. FA2 keeps that state per label as 0 or 1, so it survives a rebuild. Loading a chord
' first calls Clean_Board, then marks each chord degree against the key in Keylist. Shift_Down
' moves each string's state-2 note down to the next lower marked fret. Clean_Board and Shift_Down
' both finish by calling getsounds once the arrays agree.
Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps each string's state-2 marker with the nearest lower state-1 fret on that string, then
    ''' copies names and states back into FA2. It does nothing if any string cannot shift.
    ''' </summary>
    Private Sub Shift_Down()
        Dim i2 As Integer

        ' A bottomfret of 22 means "no marked fret found yet". Index 0 is reset as well, although
        ' only strings 1 to 6 are read below.
        For ResetGlobalapplicator1 = 0 To 6
            topfret(ResetGlobalapplicator1) = 0
            bottomfret(ResetGlobalapplicator1) = 22
        Next ResetGlobalapplicator1
        ' For each string, bottomfret keeps the first (lowest) fret whose state is "1" or "2"; the
        ' test against 22 stops later hits from overwriting it. A string with no marks stays at
        ' 22, and so does a string whose only mark is at fret 22.
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(1, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(1, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(1) = 22 Then bottomfret(1) = ResetGlobalapplicator1
            End If
            If Vfretboard111xy(2, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(2, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(2) = 22 Then bottomfret(2) = ResetGlobalapplicator1
            End If
            If Vfretboard111xy(3, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(3, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(3) = 22 Then bottomfret(3) = ResetGlobalapplicator1
            End If
            If Vfretboard111xy(4, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(4, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(4) = 22 Then bottomfret(4) = ResetGlobalapplicator1
            End If
            If Vfretboard111xy(5, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(5, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(5) = 22 Then bottomfret(5) = ResetGlobalapplicator1
            End If
            If Vfretboard111xy(6, ResetGlobalapplicator1, 2) = "1" Or Vfretboard111xy(6, ResetGlobalapplicator1, 2) = "2" Then
                If bottomfret(6) = 22 Then bottomfret(6) = ResetGlobalapplicator1

            End If
        Next ResetGlobalapplicator1

        ' If the lowest marked fret on any string is already state 2, that note has no lower
        ' state-1 fret to move to, so the whole shift is abandoned and no string changes. A string
        ' with no marks tests fret 22.
        For ResetGlobalapplicator1 = 1 To 6
            If Vfretboard111xy(ResetGlobalapplicator1, bottomfret(ResetGlobalapplicator1), 2) = 2 Then Exit Sub
        Next ResetGlobalapplicator1
        'shift high string 1
        i2 = 0
        ' i2 follows the latest state-1 fret. Example: frets 3 and 5 are "1" and fret 7 is 2. At
        ' fret 7, fret 5 becomes 2 with notecircle, fret 7 becomes "1", and i2 moves to 7, so a
        ' later state-2 fret on this string would move to fret 7.
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(1, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(1, i2, 2) = 2
                fretArray(i2).Image = notecircle
                Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 1
                fretArray(ResetGlobalapplicator1).Image = Nothing

                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1).Image = circleselect
                i2 = ResetGlobalapplicator1
                ' When the vacated cell holds the key's note, it gets root styling: circleroot
                ' with black text when circles are shown, otherwise red text with no image.
                If Vfretboard111xy(1, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1).Image = circleroot
                        fretArray(ResetGlobalapplicator1).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1).ForeColor = Color.Red

                End If

            End If
        Next ResetGlobalapplicator1

        ' This is the same walk for string 2, whose labels start at index 23; for example, fret 4
        ' on this string is label 27.
        i2 = 0
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(2, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(2, i2, 2) = 2
                fretArray(i2 + 23).Image = notecircle
                Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 23).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1 + 23).Image = circleselect
                i2 = ResetGlobalapplicator1
                If Vfretboard111xy(2, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1 + 23).Image = circleroot
                        fretArray(ResetGlobalapplicator1 + 23).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 23).ForeColor = Color.Red

                End If

            End If
        Next ResetGlobalapplicator1

        ' String 3 uses labels 46 to 68.
        i2 = 0
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(3, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(3, i2, 2) = 2
                fretArray(i2 + 46).Image = notecircle
                Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 46).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1 + 46).Image = circleselect
                i2 = ResetGlobalapplicator1
                If Vfretboard111xy(3, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1 + 46).Image = circleroot
                        fretArray(ResetGlobalapplicator1 + 46).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 46).ForeColor = Color.Red

                End If

            End If
        Next ResetGlobalapplicator1

        ' String 4 uses labels 69 to 91.
        i2 = 0
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(4, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(4, i2, 2) = 2
                fretArray(i2 + 69).Image = notecircle
                Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 69).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1 + 69).Image = circleselect
                i2 = ResetGlobalapplicator1
                If Vfretboard111xy(4, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1 + 69).Image = circleroot
                        fretArray(ResetGlobalapplicator1 + 69).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 69).ForeColor = Color.Red

                End If

            End If
        Next ResetGlobalapplicator1

        ' String 5 uses labels 92 to 114.
        i2 = 0
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(5, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(5, i2, 2) = 2
                fretArray(i2 + 92).Image = notecircle
                Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 92).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1 + 92).Image = circleselect
                i2 = ResetGlobalapplicator1
                If Vfretboard111xy(5, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1 + 92).Image = circleroot
                        fretArray(ResetGlobalapplicator1 + 92).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 92).ForeColor = Color.Red

                End If


            End If
        Next ResetGlobalapplicator1

        ' String 6 uses labels 115 to 137, the last block of the 138 labels.
        i2 = 0
        For ResetGlobalapplicator1 = 0 To 22
            If Vfretboard111xy(6, ResetGlobalapplicator1, 2) = "1" Then i2 = ResetGlobalapplicator1
            If Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 2 Then
                Vfretboard111xy(6, i2, 2) = 2
                fretArray(i2 + 115).Image = notecircle
                Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 1
                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 115).Image = Nothing
                If CircleCheckBox1.Checked = True Then fretArray(ResetGlobalapplicator1 + 115).Image = circleselect
                i2 = ResetGlobalapplicator1
                If Vfretboard111xy(6, ResetGlobalapplicator1, 1) = Keylist.Text Then

                    If CircleCheckBox1.Checked = True Then
                        fretArray(ResetGlobalapplicator1 + 115).Image = circleroot
                        fretArray(ResetGlobalapplicator1 + 115).ForeColor = Color.Black
                    End If

                    If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1 + 115).ForeColor = Color.Red


                End If

            End If
        Next ResetGlobalapplicator1

        ' For each labelled cell, copies the label text into plane 1 and mirrors plane 2 into FA2
        ' (state 1 → 0, state 2 → 1). Clean_Board rebuilds plane 2 from FA2, so this keeps the two
        ' in step. Cells with empty text are left as they are.
        For ResetGlobalapplicator1 = 0 To 22
            If fretArray(ResetGlobalapplicator1).Text <> "" Then
                Vfretboard111xy(1, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1).Text
                If Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1, 1) = 0
                If Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1, 1) = 1
            End If
            If fretArray(ResetGlobalapplicator1 + 23).Text <> "" Then
                Vfretboard111xy(2, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 23).Text
                If Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1 + 23, 1) = 0
                If Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1 + 23, 1) = 1
            End If
            If fretArray(ResetGlobalapplicator1 + 46).Text <> "" Then
                Vfretboard111xy(3, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 46).Text
                If Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1 + 46, 1) = 0
                If Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1 + 46, 1) = 1
            End If
            If fretArray(ResetGlobalapplicator1 + 69).Text <> "" Then
                Vfretboard111xy(4, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 69).Text
                If Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1 + 69, 1) = 0
                If Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1 + 69, 1) = 1
            End If
            If fretArray(ResetGlobalapplicator1 + 92).Text <> "" Then
                Vfretboard111xy(5, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 92).Text
                If Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1 + 92, 1) = 0
                If Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1 + 92, 1) = 1
            End If
            If fretArray(ResetGlobalapplicator1 + 115).Text <> "" Then
                Vfretboard111xy(6, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 115).Text
                If Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 1 Then FA2(ResetGlobalapplicator1 + 115, 1) = 0
                If Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 2 Then FA2(ResetGlobalapplicator1 + 115, 1) = 1
            End If
        Next ResetGlobalapplicator1
        ' Sounds are refreshed only after the markers, names and FA2 all agree.
        getsounds()
    End Sub
    Private Sub dump()

    End Sub
    Private Sub CircleCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Resets every label image and every Vfretboard11 entry before reloading. loadchord then
    ''' repeats Clean_Board and the Vfretboard11 reset itself.
    ''' </summary>
    Private Sub Chordslistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fs1 As Integer
        Dim string1 As Integer
        Dim maxfs As Integer
        fs1 = 1
        maxfs = 2

        Clean_Board()
        For string1 = 0 To 137
            Vfretboard11(string1) = 0
            fretArray(string1).Image = Nothing
        Next
        rootnote_change()
        loadchord()

    End Sub
    ''' <summary>
    ''' Rebuilds the board for the chord selected in Chordslistbox. It keeps the key's labels, marks
    ''' the other chord degrees, shows the chord's name and description, refreshes the scale list
    ''' and then calls getsounds.
    ''' </summary>
    Private Sub loadchord()
        Clean_Board()
        Dim scale_degree As String
        Dim fs1 As Integer
        Dim string1 As Integer
        Dim maxfs As Integer
        fs1 = 1

        maxfs = 2
        ' rootnote_change runs after scaleloaded(0, 0) is set and before the labels are cleared
        ' below.
        scaleloaded(0, 0) = 2
        rootnote_change()

        ' Blanks every label except those matching the key's note, so the root stays on the board
        ' while locate_notes_for_scale adds the other degrees.
        For string1 = 0 To 137
            Vfretboard11(string1) = 0
            If fretArray(string1).Text <> Keylist.Text Then fretArray(string1).Text = ""
        Next
        NameText.Font = New Font("Freak", 15.75, FontStyle.Bold)
        ' A list index maps to the chords row one higher. With no selection, SelectedIndex is −1,
        ' so row 0 is read.
        fs1 = Chordslistbox.SelectedIndex + 1
        NameText.Text = chords(fs1, 0)
        scaleloaded(2, 0) = chords(fs1, 0)
        ' Column 1 holds how many degree columns follow. Val gives 0 for text that is not numeric,
        ' and then no degree is marked.
        maxfs = Val(chords(fs1, 1))
        For string1 = 1 To maxfs
            ' The degrees are in columns 2 to maxfs + 1. Degree "1" is skipped because the root
            ' labels were kept above, and so is any degree equal to the text in column maxfs + 2.
            If chords(fs1, string1 + 1) <> "1" And chords(fs1, string1 + 1) <> chords(fs1, maxfs + 2) Then

                scale_degree = Chord_degree(Keylist.Text, chords(fs1, string1 + 1), ("Y"))
                locate_notes_for_scale(scale_degree)

            End If
        Next
        ' When the For loop ends, string1 is maxfs + 1, so this reads column maxfs + 2. Example:
        ' with maxfs = 3, the degrees sit in columns 2, 3 and 4, and the description comes from
        ' column 5.
        DescriptionText.Text = chords(fs1, string1 + 1)

        ' Records the chord list's item count in defaultpopulate before populate_scalelist runs.
        defaultpopulate = Chordslistbox.Items.Count

        populate_scalelist()
        getsounds()
        spec = ""
    End Sub
    ''' <summary>
    ''' Loads a chord chosen by name (scaleloaded(0, 1)) instead of by list selection. Unlike
    ''' loadchord, it calls neither Clean_Board nor getsounds, so the board's earlier state and
    ''' sounds remain unless the caller handles them.
    ''' </summary>
    Private Sub loadchordA()

        Dim scale_degree As String
        Dim fs1 As Integer
        Dim string1 As Integer
        Dim chordrow As Integer
        Dim maxfs As Integer
        fs1 = 1

        maxfs = 2
        scaleloaded(0, 0) = 2
        rootnote_change()

        For string1 = 0 To 137
            Vfretboard11(string1) = 0
            If fretArray(string1).Text <> Keylist.Text Then fretArray(string1).Text = ""
        Next
        NameText.Font = New Font("Freak", 15.75, FontStyle.Bold)
        ' Scans rows 0 to 200, and the last row whose name matches wins. If no row matches,
        ' string1 still holds 138 from the clearing loop, so row 138 is used.
        For chordrow = 0 To 200
            If chords(chordrow, 0) = scaleloaded(0, 1) Then string1 = chordrow
        Next
        fs1 = string1
        NameText.Text = chords(fs1, 0)
        scaleloaded(2, 0) = chords(fs1, 0)
        maxfs = Val(chords(fs1, 1))
        For string1 = 1 To maxfs
            If chords(fs1, string1 + 1) <> "1" And chords(fs1, string1 + 1) <> chords(fs1, maxfs + 2) Then

                scale_degree = Chord_degree(Keylist.Text, chords(fs1, string1 + 1), ("Y"))
                locate_notes_for_scale(scale_degree)

            End If
        Next
        ' As in loadchord, the loop leaves string1 at maxfs + 1, so the description comes from
        ' column maxfs + 2.
        DescriptionText.Text = chords(fs1, string1 + 1)

        defaultpopulate = Chordslistbox.Items.Count

        populate_scalelist()
        spec = ""
    End Sub
    ''' <summary>
    ''' Resets every label's look, then rebuilds Vfretboard111xy from the label texts alone. Every
    ''' labelled cell ends as state 1 with its text as the name, and getsounds is called at the end.
    ''' </summary>
    Private Sub Clean_Board()
        For ResetGlobalapplicator1 As Integer = 0 To 137
            ' FA2 is zeroed for all 138 labels before the rebuild below reads it. Because of this,
            ' every labelled cell is rebuilt as state 1 and no state-2 marker survives a call.
            FA2(ResetGlobalapplicator1, 1) = 0

            ' The base look depends on CircleCheckBox1: no image when it is unchecked,
            ' circleselect when it is checked, with black text either way.
            If CircleCheckBox1.Checked = False Then

                fretArray(ResetGlobalapplicator1).Image = Nothing
                fretArray(ResetGlobalapplicator1).ForeColor = Color.Black

            End If
            If CircleCheckBox1.Checked = True Then

                fretArray(ResetGlobalapplicator1).Image = circleselect
                fretArray(ResetGlobalapplicator1).ForeColor = Color.Black
            End If

            ' Labels showing the key's note get root styling on top of the base look: circleroot
            ' when circles are shown, red text otherwise.
            If fretArray(ResetGlobalapplicator1).Text = Keylist.Text Then

                If CircleCheckBox1.Checked = True Then
                    fretArray(ResetGlobalapplicator1).Image = circleroot
                    fretArray(ResetGlobalapplicator1).ForeColor = Color.Black
                End If

                If CircleCheckBox1.Checked = False Then fretArray(ResetGlobalapplicator1).ForeColor = Color.Red

            End If

        Next ResetGlobalapplicator1
        ' Sets all three planes to "0" for strings 1 to 6 and frets 0 to 22. Planes 1 and 2 are
        ' refilled below for labelled cells; plane 0 stays "0".
        For ResetGlobalapplicator1 = 0 To 22
            For ccolumB = 1 To 6

                Vfretboard111xy(ccolumB, ResetGlobalapplicator1, 0) = "0"
                Vfretboard111xy(ccolumB, ResetGlobalapplicator1, 1) = "0"
                Vfretboard111xy(ccolumB, ResetGlobalapplicator1, 2) = "0"
            Next ccolumB

        Next ResetGlobalapplicator1
        ' Copies each non-empty label into plane 1 at (string, fret) using the same 23-per-string
        ' offsets. Plane 2 is then set from FA2: 0 gives state 1 and 1 gives state 2.
        For ResetGlobalapplicator1 = 0 To 22
            If fretArray(ResetGlobalapplicator1).Text <> "" Then
                Vfretboard111xy(1, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1).Text
                If FA2(ResetGlobalapplicator1, 1) = 0 Then Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1, 1) = 1 Then Vfretboard111xy(1, ResetGlobalapplicator1, 2) = 2

            End If

            If fretArray(ResetGlobalapplicator1 + 23).Text <> "" Then
                Vfretboard111xy(2, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 23).Text

                If FA2(ResetGlobalapplicator1 + 23, 1) = 0 Then Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1 + 23, 1) = 1 Then Vfretboard111xy(2, ResetGlobalapplicator1, 2) = 2
            End If

            If fretArray(ResetGlobalapplicator1 + 46).Text <> "" Then
                Vfretboard111xy(3, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 46).Text
                If FA2(ResetGlobalapplicator1 + 46, 1) = 0 Then Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1 + 46, 1) = 1 Then Vfretboard111xy(3, ResetGlobalapplicator1, 2) = 2

            End If

            If fretArray(ResetGlobalapplicator1 + 69).Text <> "" Then
                Vfretboard111xy(4, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 69).Text
                If FA2(ResetGlobalapplicator1 + 69, 1) = 0 Then Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1 + 69, 1) = 1 Then Vfretboard111xy(4, ResetGlobalapplicator1, 2) = 2


            End If

            If fretArray(ResetGlobalapplicator1 + 92).Text <> "" Then
                Vfretboard111xy(5, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 92).Text
                If FA2(ResetGlobalapplicator1 + 92, 1) = 0 Then Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1 + 92, 1) = 1 Then Vfretboard111xy(5, ResetGlobalapplicator1, 2) = 2

            End If

            If fretArray(ResetGlobalapplicator1 + 115).Text <> "" Then
                Vfretboard111xy(6, ResetGlobalapplicator1, 1) = fretArray(ResetGlobalapplicator1 + 115).Text
                If FA2(ResetGlobalapplicator1 + 115, 1) = 0 Then Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 1
                If FA2(ResetGlobalapplicator1 + 115, 1) = 1 Then Vfretboard111xy(6, ResetGlobalapplicator1, 2) = 2
            End If


        Next ResetGlobalapplicator1
        ' Sounds are refreshed from the rebuilt board.
        getsounds()
    End Sub

End Class
