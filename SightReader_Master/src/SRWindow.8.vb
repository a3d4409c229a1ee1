' Picks the next note name for the sight-reading drill from the availsel pool and can then add an
' accidental to it, using settings read from the SROptions form. When newrange is set, a fresh
' random note is drawn and the fret map vfrets is scanned to set the lower and Range fields.
' Otherwise the note is repeated, stepped by an interval from the previous pick, or drawn at
' random again. The index of the current pick is kept in lastnote(0), so newrange must have been
' True on some earlier call before interval stepping can build on it. The accidental step rewrites
' the name string by concatenation: it adds, swaps or drops the accidental character before the
' trailing octave digit.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Math
Imports AxWMPLib
Imports AxVBOLock
Imports WMPLib
Imports Seansoft.RotaryKnob
Imports NAudio.Wave
Imports System.Threading

Partial Public Class SRWindow
    Inherits Form

    ''' <summary>
    ''' Returns the note name through the function-name variable. Passing s = "True" on a later call
    ''' repeats the previous note without changing lastnote(0); any other value produces a new note.
    ''' Every path leaves newrange False, so only the first call after a range change re-seeds the
    ''' pick.
    ''' </summary>
    Public Function notestring(ByVal s As String)
        ' A new range resets the position and draws a uniformly random starting note, with no
        ' interval rule and no accidental applied.
        If newrange = True Then
            newrange = False
            Dim lock As Boolean = False
            Range = 0
            Dim place As Integer = 0
            Dim lowerfound As Integer, rand As Integer, interv As Integer, getrange As Integer
            Dim note As String
            ' Scans the 96 slots of vfrets for an "X" in column 1. lock makes only the first "X"
            ' set lower, while every "X" (including that first one) increments Range.
            For place = 0 To 95 Step 1
                If vfrets(place, 1) = "X" And lock = False Then
                    lower = place
                    lock = True
                End If
                ' This test runs in the same pass that set lock, so the first marked slot is
                ' counted here too. lowerfound ends up holding the last marked slot.
                If vfrets(place, 1) = "X" And lock = True Then
                    lowerfound = place
                    Range = Range + 1
                End If
            Next place
            ' Range becomes the count of marked slots minus one, which is the span from the first
            ' to the last slot when the marks are contiguous. For example, marks at 4, 5, 6 and 7
            ' give lower = 4 and Range = 3.
            Range = Range - 1
            Randomize()
            ' Int(Rnd() * avsel) + 1 yields an integer from 1 to avsel inclusive. With avsel = 10,
            ' a Rnd of 0.95 gives 9 + 1 = 10.
            rand = Int(Rnd() * avsel) + 1
            ' Stores the chosen index so that repeats and interval steps on later calls start from
            ' this note.
            lastnote(0) = rand
            notestring = availsel(rand)
            newrange = False
        ElseIf newrange = False Then
            ' Repeat request: returns the same availsel entry again and skips the accidental logic
            ' below. A previously added accidental is therefore not reproduced.
            If s = "True" Then
                notestring = availsel(lastnote(0))
            Else
                ' Interval mode moves the previous index up or down by a random step of 1 to
                ' interv positions in availsel. The combo text maps to the largest step: "2nds" is
                ' 1 and "Octave" is 7. Any other text leaves interv at 0, so the step is always 1.
                If SROptions.InterRadio1.Checked = True Then
                    Dim interv As Integer
                    Select Case SROptions.IntervalCombo.Text
                        Case "2nds"
                            interv = 1
                        Case "3rds"
                            interv = 2
                        Case "4ths"
                            interv = 3
                        Case "5ths"
                            interv = 4
                        Case "6ths"
                            interv = 5
                        Case "7ths"
                            interv = 6
                        Case "Octave"
                            interv = 7
                    End Select
' Retry point. A step that would leave the pool is discarded and a new direction and size are
' drawn, so lastnote(0) stays between 0 and avsel.
TheCrime:
                    ' A coin flip picks the direction: a result of 1 moves up, 2 moves down.
                    If Int(Rnd() * 2) + 1 = 1 Then
                        Dim rand As Integer = Int(Rnd() * interv) + 1
                        ' Example: lastnote(0) = 5 with "3rds" (interv 2) and a step of 2 moves up
                        ' to index 7, provided avsel is at least 7.
                        If lastnote(0) + rand <= avsel Then
                            rand = lastnote(0) + rand
                            lastnote(0) = rand
                            notestring = availsel(rand)
                        Else : GoTo TheCrime
                        End If
                    Else
                        Dim rand As Integer = Int(Rnd() * interv) + 1
                        ' The downward bound is 0, not 1, so a downward step can land on index 0
                        ' of availsel.
                        If lastnote(0) - rand >= 0 Then
                            rand = lastnote(0) - rand
                            lastnote(0) = rand
                            notestring = availsel(rand)
                        Else : GoTo TheCrime
                        End If
                    End If
                End If
                ' Random mode ignores the previous note and draws a fresh index from 1 to avsel,
                ' the same way as a new range.
                If SROptions.InterRadio2.Checked = True Then
                    Randomize()
                    Dim rand As Integer = Int(Rnd() * avsel) + 1
                    Dim ss2 As String
                    lastnote(0) = rand
                    notestring = availsel(rand)
                    ss2 = notestring
                    newrange = False
                    newrange = False
                End If
                Dim rand2 As Integer
                ' Accidentals are considered only when the checkbox is ticked and the frequency
                ' label is not "None". This block runs after either mode has chosen the note.
                If SROptions.AccidentalCB.Checked = True And SROptions.AccLabel.Text <> "None" Then
                    If SROptions.AccLabel.Text = "None" Then
                    Else
                        If SROptions.AccidentalCB.Checked = False Then
                        Else
                            ' rand2 holds the odds denominator. "Rarely" gives 1 in 30,
                            ' "Sometimes" 1 in 20 and "Often" 1 in 3; any other label falls back
                            ' to 1 in 12.
                            rand2 = 12
                            If SROptions.AccLabel.Text = "Rarely" Then
                                rand2 = 30
                            End If
                            If SROptions.AccLabel.Text = "Sometimes" Then
                                rand2 = 20
                            End If
                            If SROptions.AccLabel.Text = "Often" Then
                                rand2 = 3
                            End If
                            ' An accidental is applied only when the roll equals 1. With "Often",
                            ' Int(Rnd() * 3) + 1 is 1 for Rnd below one third.
                            If Int(Rnd() * rand2) + 1 <> 1 Then
                            Else
                                ' Simple mode uses only flats, sharps and plain naturals. A coin
                                ' flip in rand2 (1 or 2) picks between two alternative spellings.
                                If SROptions.SimpleAccRB.Checked = True Then
                                    Dim rand6 As Integer
                                    Randomize()
                                    rand2 = Int(Rnd() * 2) + 1
                                    ' Fixed substitutions for particular notes per instrument come
                                    ' first, and only the first matching condition applies. The
                                    ' E0/B0 notes toggle with their "#" forms, and Guitar G3
                                    ' always becomes "Gb3".
                                    If instrumentname = "Guitar" And notestring = "E0" Then
                                        notestring = "E#0"
                                    ElseIf instrumentname = "Guitar" And notestring = "E#0" Then
                                        notestring = "E0"
                                    ElseIf instrumentname = "Guitar" And notestring = "G3" Then
                                        notestring = "Gb3"
                                    ElseIf instrumentname = "Guitar" And notestring = "G3" Then
                                    ElseIf instrumentname = "4 String Bass" And notestring = "E0" Then
                                        notestring = "E#0"
                                    ElseIf instrumentname = "4 String Bass" And notestring = "E#0" Then
                                        notestring = "E0"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "B0" Then
                                        notestring = "B#0"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "B#0" Then
                                        notestring = "B0"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "B0" Then
                                        notestring = "B#0"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "B#0" Then
                                        notestring = "B0"
                                    ElseIf instrumentname = "5 String Bass" And rand2 = 1 And notestring = "A#2" Then
                                        notestring = "A2"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "A#2" Then
                                        notestring = "Ab2"
                                    ElseIf instrumentname = "4 String Bass" And rand2 = 1 And notestring = "A#2" Then
                                        notestring = "A2"
                                    ElseIf instrumentname = "4 String Bass" And notestring = "A#2" Then
                                        notestring = "Ab2"
                                    ElseIf instrumentname = "6 String Bass" And rand2 = 1 And notestring = "D#3" Then
                                        notestring = "D3"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "D#3" Then
                                        notestring = "Db3"
                                    Else
                                        ' A two-character name is a natural: a letter followed by
                                        ' one octave digit. Longer names carry an accidental in
                                        ' position 2, with the octave digit read from position 3.
                                        If Len(notestring) = 2 Then
                                            If instrumentname = "Guitar" And Mid(notestring, 1, 1) = "E" And rand2 = 1 Then
                                                ' The octave digit string minus 1 is converted to a
                                                ' number and then concatenated, so "E2" becomes
                                                ' "Eb1". This spelling drops the octave digit by
                                                ' one.
                                                notestring = "Eb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "4 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "5 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "6 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf rand2 = 1 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "b" + Mid(notestring, 2, 1)
                                                notestring = nottone
                                            Else
                                                Dim nottone As String = Mid(notestring, 1, 1) + "#" + Mid(notestring, 2, 1)
                                                notestring = nottone
                                            End If
                                        ElseIf Mid(notestring, 2, 1) = "#" Then
                                            If rand2 = 1 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            Else
                                                Dim nottone As String = Mid(notestring, 1, 1) + "b" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            End If
                                        Else
                                            ' Any other three-character name, such as a flat,
                                            ' either loses its accidental ("Db2" to "D2") or takes
                                            ' a sharp ("Db2" to "D#2").
                                            If rand2 = 1 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            Else
                                                Dim nottone As String = Mid(notestring, 1, 1) + "#" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Extended mode also uses "^" and "x" markers. It first
                                    ' applies the same fixed per-instrument substitutions, driven
                                    ' by a 1-or-2 coin.
                                    Randomize()
                                    rand2 = Int(Rnd() * 2) + 1
                                    If instrumentname = "Guitar" And notestring = "E0" Then
                                        notestring = "E#0"
                                    ElseIf instrumentname = "Guitar" And notestring = "E#0" Then
                                        notestring = "E0"
                                    ElseIf instrumentname = "Guitar" And notestring = "G3" Then
                                        notestring = "Gb3"
                                    ElseIf instrumentname = "Guitar" And notestring = "G3" Then
                                    ElseIf instrumentname = "4 String Bass" And notestring = "E0" Then
                                        notestring = "E#0"
                                    ElseIf instrumentname = "4 String Bass" And notestring = "E#0" Then
                                        notestring = "E0"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "B0" Then
                                        notestring = "B#0"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "B#0" Then
                                        notestring = "B0"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "B0" Then
                                        notestring = "B#0"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "B#0" Then
                                        notestring = "B0"
                                    ElseIf instrumentname = "5 String Bass" And rand2 = 1 And notestring = "A#2" Then
                                        notestring = "A2"
                                    ElseIf instrumentname = "5 String Bass" And notestring = "A#2" Then
                                        notestring = "Ab2"
                                    ElseIf instrumentname = "4 String Bass" And rand2 = 1 And notestring = "A#2" Then
                                        notestring = "A2"
                                    ElseIf instrumentname = "4 String Bass" And notestring = "A#2" Then
                                        notestring = "Ab2"
                                    ElseIf instrumentname = "6 String Bass" And rand2 = 1 And notestring = "D#3" Then
                                        notestring = "D3"
                                    ElseIf instrumentname = "6 String Bass" And notestring = "D#3" Then
                                        notestring = "Db3"
                                    Else
                                        ' If no fixed substitution matched, rand2 is redrawn as 1
                                        ' to 4 to choose among four spellings.
                                        Randomize()
                                        rand2 = Int(Rnd() * 4) + 1
                                        If Len(notestring) = 2 Then
                                            ' Naturals draw rand2 again, so only this second
                                            ' 1-to-4 value decides their spelling.
                                            rand2 = Int(Rnd() * 4) + 1
                                            ' On E (Guitar) or B (basses), 1 gives the flat and 2
                                            ' the "^" form, both with the octave digit lowered by
                                            ' one. For example, "B2" with rand2 = 2 becomes "B^1".
                                            ' Values 3 and 4 fall through to the general case.
                                            If instrumentname = "Guitar" And Mid(notestring, 1, 1) = "E" And rand2 = 1 Then
                                                notestring = "Eb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "4 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "5 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "6 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 1 Then
                                                notestring = "Bb" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "Guitar" And Mid(notestring, 1, 1) = "E" And rand2 = 2 Then
                                                notestring = "E^" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "4 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 2 Then
                                                notestring = "B^" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "5 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 2 Then
                                                notestring = "B^" & (Mid(notestring, 2, 1).ToString - 1)
                                            ElseIf instrumentname = "6 String Bass" And Mid(notestring, 1, 1) = "B" And rand2 = 2 Then
                                                notestring = "B^" & (Mid(notestring, 2, 1).ToString - 1)
                                            Else
                                                ' On the lowest listed note of each instrument (F0
                                                ' for Guitar and 4 String Bass, C0 for the 5 and 6
                                                ' String Bass), the "^" choice is turned into the
                                                ' flat choice.
                                                If instrumentname = "Guitar" And Mid(notestring, 1, 2) = "F0" And rand2 = 2 Then
                                                    rand2 = 1
                                                End If
                                                If instrumentname = "4 String Bass" And Mid(notestring, 1, 2) = "F0" And rand2 = 2 Then
                                                    rand2 = 1
                                                End If
                                                If instrumentname = "5 String Bass" And Mid(notestring, 1, 2) = "C0" And rand2 = 2 Then
                                                    rand2 = 1
                                                End If
                                                If instrumentname = "6 String Bass" And Mid(notestring, 1, 2) = "C0" And rand2 = 2 Then
                                                    rand2 = 1
                                                End If
                                                ' For naturals the mapping is 1 to "b", 2 to "^", 3
                                                ' to "#" and 4 to "x", inserted before the octave
                                                ' digit.
                                                If rand2 = 1 Then
                                                    Dim nottone As String = Mid(notestring, 1, 1) + "b" + Mid(notestring, 2, 1)
                                                    notestring = nottone
                                                ElseIf rand2 = 2 Then
                                                    Dim nottone As String = Mid(notestring, 1, 1) + "^" + Mid(notestring, 2, 1)
                                                    notestring = nottone
                                                ElseIf rand2 = 3 Then
                                                    Dim nottone As String = Mid(notestring, 1, 1) + "#" + Mid(notestring, 2, 1)
                                                    notestring = nottone
                                                ElseIf rand2 = 4 Then
                                                    Dim nottone As String = Mid(notestring, 1, 1) + "x" + Mid(notestring, 2, 1)
                                                    notestring = nottone
                                                Else
                                                End If
                                            End If
                                        ElseIf Mid(notestring, 2, 1) = "#" Then
                                            ' For a sharped note the mapping is 1 to "b", 2 to
                                            ' "^", 3 to "x" and 4 to the plain natural, so the
                                            ' note always ends up with a different spelling.
                                            If rand2 = 1 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "b" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 2 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "^" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 3 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "x" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 4 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            Else
                                            End If
                                        Else
                                            ' For any other accidental the mapping is 1 to "#", 2
                                            ' to "^", 3 to "x" and 4 to the natural. For example,
                                            ' "Db2" with rand2 = 3 becomes "Dx2".
                                            If rand2 = 1 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "#" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 2 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "^" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 3 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + "x" + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            ElseIf rand2 = 4 Then
                                                Dim nottone As String = Mid(notestring, 1, 1) + Mid(notestring, 3, 1)
                                                notestring = nottone
                                            Else
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' Whatever spelling was built above becomes the return value, and newrange is
                ' cleared again so the next call continues from lastnote(0).
                notestring = notestring
                newrange = False
            End If
        Else : newrange = False
        End If
        ' Returns the current value of the function-name variable. On a path that assigned
        ' nothing, that is its default.
        Exit Function
    End Function
End Class
