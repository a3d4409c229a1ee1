' Moves every note in state 2 up to the next higher fret in state 1 on the same string, for the
' six strings held in the Vfretboard111xy grid, and redraws the matching fretArray buttons.
' Shift_Up first finds each string's highest marked fret and stops with no change if any of those
' is already in state 2. It then walks each string from fret 22 downward, moving states and
' images. Finally it copies button texts back into the grid, mirrors states into FA2 and calls
' getsounds. The grid, fretArray (23 buttons per string, stored string after string), topfret,
' FA2, Keylist and CircleCheckBox1 are form state shared with the rest of the class.
Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    Private Sub Shift_Up()

        Dim fret As Integer

        'Start at the highest fret
        fret = 23

        'find note to capo
        Do While fret >= 0

            'If fret is full
            If Vfretboard111xy(1, fret, 2) = "1" Or Vfretboard111xy(1, fret, 2) = "2" Then

                'If no capo sets yet
                If topfret(1) = 0 Then

                    ' Only the first hit of this top-down scan is stored, so topfret(s) ends up as
                    ' the highest fret on that string holding 1 or 2. For example, marks at frets
                    ' 3 and 9 give topfret(1) = 9. The array is not cleared in this method, so a
                    ' nonzero value already present is kept. A string whose only mark is at fret 0
                    ' also leaves it at 0.
                    topfret(1) = fret

                End If

            End If

            ' Strings 2 to 6 get the same test. The grid's third index selects the slot: 2 holds
            ' the state and 1 holds the note name.
            If Vfretboard111xy(2, fret, 2) = "1" Or Vfretboard111xy(2, fret, 2) = "2" Then
                If topfret(2) = 0 Then
                    topfret(2) = fret
                End If
            End If
            If Vfretboard111xy(3, fret, 2) = "1" Or Vfretboard111xy(3, fret, 2) = "2" Then
                If topfret(3) = 0 Then
                    topfret(3) = fret
                End If
            End If
            If Vfretboard111xy(4, fret, 2) = "1" Or Vfretboard111xy(4, fret, 2) = "2" Then
                If topfret(4) = 0 Then
                    topfret(4) = fret
                End If
            End If
            If Vfretboard111xy(5, fret, 2) = "1" Or Vfretboard111xy(5, fret, 2) = "2" Then
                If topfret(5) = 0 Then
                    topfret(5) = fret
                End If
            End If
            If Vfretboard111xy(6, fret, 2) = "1" Or Vfretboard111xy(6, fret, 2) = "2" Then
                If topfret(6) = 0 Then
                    topfret(6) = fret
                End If
            End If

            ' The scan covers frets 23 down to 0, one more fret than the note passes below visit.
            fret = fret - 1

        Loop

        'start loop for notes
        For x = 1 To 6

            ' A string whose highest marked fret is already in state 2 has no higher fret to move
            ' that note to. The whole shift is therefore abandoned before any cell or button
            ' changes. Comparing with the number 2 makes VB convert the stored value numerically.
            If Vfretboard111xy(x, topfret(x), 2) = 2 Then
                Exit Sub
            End If

        Next

        ' frettest walks down the string. frettest2 remembers the nearest fret above it that can
        ' receive a moving note.
        Dim frettest As Integer
        Dim frettest2 As Integer

        'NOTE 1
        frettest2 = 22
        ' Fret 22 is the last fret with a button on each string. frettest2 also starts there, so a
        ' state-2 note with no state-1 fret above it is moved to fret 22.
        frettest = 22

        Do While frettest >= 0

            ' Scanning downward means the latest state-1 fret recorded is always the closest one
            ' above the frets still to come.
            If Vfretboard111xy(1, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            ' Example: frets 3 and 5 are in state 2 and fret 7 is in state 1. Fret 7 sets
            ' frettest2 = 7. Fret 5 moves to 7 and becomes 1, and frettest2 becomes 5. Fret 3 then
            ' moves to 5. Both notes rise by one marked position.
            If Vfretboard111xy(1, frettest, 2) = 2 Then
                Vfretboard111xy(1, frettest2, 2) = 2
                ' The receiving button always gets notecircle, whatever the checkbox says.
                fretArray(frettest2).Image = notecircle
                ' The vacated fret becomes state 1, so the next state-2 note further down can move
                ' into it.
                Vfretboard111xy(1, frettest, 2) = 1

                ' The vacated button is left blank or drawn with circleselect, depending on
                ' CircleCheckBox1.
                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest).Image = circleselect
                End If

                ' Pointing frettest2 at the fret just vacated makes a run of state-2 notes shift
                ' together, each taking the place of the one above. Without this, two notes would
                ' land on the same fret.
                frettest2 = frettest

                ' The vacated fret is styled as the key's root when its note name equals
                ' Keylist.Text. Non-root vacated buttons keep their current ForeColor.
                If Vfretboard111xy(1, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest).Image = circleroot
                        fretArray(frettest).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        ' When circles are off, the root is marked only by red text.
                        fretArray(frettest).ForeColor = System.Drawing.Color.Red
                    End If
                End If


            End If

            frettest = frettest - 1
        Loop

        'NOTE 2
        frettest2 = 22
        ' The pass repeats for strings 2 to 6. Button index is (string − 1) × 23 + fret, so string
        ' 2 fret 4 is fretArray(27).
        frettest = 22

        Do While frettest >= 0

            If Vfretboard111xy(2, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            If Vfretboard111xy(2, frettest, 2) = 2 Then
                Vfretboard111xy(2, frettest2, 2) = 2
                ' Offset 23 selects string 2's buttons. The same offset applies to the vacated
                ' button below.
                fretArray(frettest2 + 23).Image = notecircle
                Vfretboard111xy(2, frettest, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest + 23).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest + 23).Image = circleselect
                End If

                frettest2 = frettest

                If Vfretboard111xy(2, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest + 23).Image = circleroot
                        fretArray(frettest + 23).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        fretArray(frettest + 23).ForeColor = System.Drawing.Color.Red
                    End If
                End If

            End If

            frettest = frettest - 1
        Loop

        'NOTE 3
        frettest2 = 22
        frettest = 22

        Do While frettest >= 0

            If Vfretboard111xy(3, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            If Vfretboard111xy(3, frettest, 2) = 2 Then
                Vfretboard111xy(3, frettest2, 2) = 2
                ' Offset 46 selects string 3's buttons (46 = 2 × 23).
                fretArray(frettest2 + 46).Image = notecircle
                Vfretboard111xy(3, frettest, 2) = 1

                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest + 46).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest + 46).Image = circleselect
                End If

                frettest2 = frettest

                If Vfretboard111xy(3, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest + 46).Image = circleroot
                        fretArray(frettest + 46).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        fretArray(frettest + 46).ForeColor = System.Drawing.Color.Red
                    End If
                End If

            End If

            frettest = frettest - 1
        Loop

        'NOTE 4
        frettest2 = 22
        frettest = 22

        Do While frettest >= 0

            If Vfretboard111xy(4, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            If Vfretboard111xy(4, frettest, 2) = 2 Then
                Vfretboard111xy(4, frettest2, 2) = 2
                ' Offset 69 selects string 4's buttons.
                fretArray(frettest2 + 69).Image = notecircle
                Vfretboard111xy(4, frettest, 2) = 1
                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest + 69).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest + 69).Image = circleselect
                End If

                frettest2 = frettest

                If Vfretboard111xy(4, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest + 69).Image = circleroot
                        fretArray(frettest + 69).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        fretArray(frettest + 69).ForeColor = System.Drawing.Color.Red
                    End If
                End If

            End If

            frettest = frettest - 1
        Loop

        'NOTE 5
        frettest2 = 22
        frettest = 22

        Do While frettest >= 0

            If Vfretboard111xy(5, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            If Vfretboard111xy(5, frettest, 2) = 2 Then
                Vfretboard111xy(5, frettest2, 2) = 2
                ' Offset 92 selects string 5's buttons.
                fretArray(frettest2 + 92).Image = notecircle
                Vfretboard111xy(5, frettest, 2) = 1
                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest + 92).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest + 92).Image = circleselect
                End If

                frettest2 = frettest

                If Vfretboard111xy(5, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest + 92).Image = circleroot
                        fretArray(frettest + 92).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        fretArray(frettest + 92).ForeColor = System.Drawing.Color.Red
                    End If
                End If

            End If

            frettest = frettest - 1
        Loop

        'NOTE 6
        frettest2 = 22
        frettest = 22

        Do While frettest >= 0

            If Vfretboard111xy(6, frettest, 2) = "1" Then
                frettest2 = frettest
            End If

            If Vfretboard111xy(6, frettest, 2) = 2 Then
                Vfretboard111xy(6, frettest2, 2) = 2
                ' Offset 115 selects string 6's buttons, the last block of fretArray (indices 115
                ' to 137).
                fretArray(frettest2 + 115).Image = notecircle
                Vfretboard111xy(6, frettest, 2) = 1
                If CircleCheckBox1.Checked = False Then
                    fretArray(frettest + 115).Image = Nothing
                End If
                If CircleCheckBox1.Checked = True Then
                    fretArray(frettest + 115).Image = circleselect
                End If

                frettest2 = frettest

                If Vfretboard111xy(6, frettest, 1) = Keylist.Text Then
                    If CircleCheckBox1.Checked = True Then
                        fretArray(frettest + 115).Image = circleroot
                        fretArray(frettest + 115).ForeColor = System.Drawing.Color.Black

                    End If
                    If CircleCheckBox1.Checked = False Then

                        fretArray(frettest + 115).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            End If

            frettest = frettest - 1
        Loop

        ' A final pass over frets 0 to 22 brings the grid's note names and FA2 into line with the
        ' buttons after the move.
        For x = 0 To 22

            ' Buttons with empty text are skipped, so their grid cell and FA2 entry are left as
            ' they were.
            If fretArray(x).Text <> "" Then
                Vfretboard111xy(1, x, 1) = fretArray(x).Text

                ' FA2 column 1 uses the same index layout as fretArray. State 1 maps to 0 and
                ' state 2 maps to 1. Any other state leaves the FA2 entry unchanged.
                If Vfretboard111xy(1, x, 2) = 1 Then
                    FA2(x, 1) = 0
                End If
                If Vfretboard111xy(1, x, 2) = 2 Then
                    FA2(x, 1) = 1
                End If

            End If

            If fretArray(x + 23).Text <> "" Then
                Vfretboard111xy(2, x, 1) = fretArray(x + 23).Text

                If Vfretboard111xy(2, x, 2) = 1 Then

                    FA2(x + 23, 1) = 0
                End If
                If Vfretboard111xy(2, x, 2) = 2 Then
                    FA2(x + 23, 1) = 1
                End If

            End If

            If fretArray(x + 46).Text <> "" Then
                Vfretboard111xy(3, x, 1) = fretArray(x + 46).Text

                If Vfretboard111xy(3, x, 2) = 1 Then

                    FA2(x + 46, 1) = 0
                End If
                If Vfretboard111xy(3, x, 2) = 2 Then
                    FA2(x + 46, 1) = 1
                End If

            End If

            If fretArray(x + 69).Text <> "" Then
                Vfretboard111xy(4, x, 1) = fretArray(x + 69).Text

                If Vfretboard111xy(4, x, 2) = 1 Then

                    FA2(x + 69, 1) = 0
                End If
                If Vfretboard111xy(4, x, 2) = 2 Then
                    FA2(x + 69, 1) = 1
                End If

            End If

            If fretArray(x + 92).Text <> "" Then
                Vfretboard111xy(5, x, 1) = fretArray(x + 92).Text

                If Vfretboard111xy(5, x, 2) = 1 Then

                    FA2(x + 92, 1) = 0
                End If
                If Vfretboard111xy(5, x, 2) = 2 Then
                    FA2(x + 92, 1) = 1
                End If

            End If

            If fretArray(x + 115).Text <> "" Then
                Vfretboard111xy(6, x, 1) = fretArray(x + 115).Text

                If Vfretboard111xy(6, x, 2) = 1 Then

                    FA2(x + 115, 1) = 0
                End If
                If Vfretboard111xy(6, x, 2) = 2 Then
                    FA2(x + 115, 1) = 1
                End If

            End If
        Next
        ' getsounds is called only after the grid and FA2 hold the shifted positions. It is not
        ' reached when the early exit above fires.
        getsounds()
    End Sub

End Class
