' Turns the form's per-bar rhythm and pitch data into a flat list of notes, and plays that list
' from a timer. calculate_musicArray reads each bar's rhythm code and per-note fields from bar. It
' writes one musicarray row per note, holding a tone, a duration symbol, a field copied from the
' bar, a start time and one more bar field, then records the last filled row in playnumber. On
' each Notetimer tick, Notetimer_Tick sends Note_Off for every MIDI note number unless tieplayer
' is set, then passes control to Player1 or Player2 depending on the swing button's text. Both
' methods rely on shared form state: bar, arraynumber, notetone, musicarray, playnumber, tieplayer
' and the SROptions controls.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each bar is handled in two passes. The Select Case appends duration symbols to column 1 and
    ''' advances arrayindex. The inner loop then fills the other columns for exactly the rows just
    ''' appended, using loopcount - bcount as the note's position within the bar's fields.
    ''' </summary>
    Private Sub calculate_musicArray()
        Dim bcount As Integer
        Dim arrayindex As Integer = 0
        Dim rollstarttime As Double = 0
        Dim notetime As Double
        ' Start times are in sixteenth units (W is 16, S is 1) and count down from 16. The value
        ' is never reset between bars, so if the first two bars are both code 1 (whole notes), row
        ' 0 starts at 16, row 1 at 0, and a third bar would begin at -16.
        Dim starttime As Double = 16
        ' Only columns 0 and 1 of rows 0 to 120 are blanked here; the other columns keep earlier
        ' values until the inner loop overwrites them.
        For i As Integer = 0 To 120
            musicarray(i, 0) = ""
            musicarray(i, 1) = ""
        Next
        ' arraynumber is the index of the last bar and is included in the loop.
        For barindex As Integer = 0 To arraynumber
            ' bcount remembers the first row this bar fills, so the inner loop can cover only this
            ' bar's notes.
            bcount = arrayindex
            ' Codes 1 to 29 each append a fixed sequence of duration symbols, one row per symbol.
            ' Any other code appends nothing, which leaves the inner loop below with an empty
            ' range for that bar. For example, code 17 appends S, Q, S, worth 1 + 2 + 1 = 4 units,
            ' and code 13 appends five Q5 rows worth 5 × 8/5 = 8.
            Select Case bar(barindex, 0, 0)
                Case 1
                    musicarray(arrayindex, 1) = "W"
                    arrayindex += 1
                Case 2
                    musicarray(arrayindex, 1) = "M"
                    arrayindex += 1
                Case 3
                    musicarray(arrayindex, 1) = "M."
                    arrayindex += 1
                Case 4
                    musicarray(arrayindex, 1) = "M3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "M3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "M3"
                    arrayindex += 1
                Case 5
                    musicarray(arrayindex, 1) = "C"
                    arrayindex += 1
                Case 6
                    musicarray(arrayindex, 1) = "C."
                    arrayindex += 1
                Case 7
                    musicarray(arrayindex, 1) = "C3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "C3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "C3"
                    arrayindex += 1
                Case 8
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                Case 9
                    musicarray(arrayindex, 1) = "Q."
                    arrayindex += 1
                Case 10
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                Case 11
                    musicarray(arrayindex, 1) = "Q3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q3"
                    arrayindex += 1
                Case 12
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                Case 13
                    musicarray(arrayindex, 1) = "Q5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q5"
                    arrayindex += 1
                Case 14
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q6"
                    arrayindex += 1
                Case 15
                    musicarray(arrayindex, 1) = "Q."
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 16
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q."
                    arrayindex += 1
                Case 17
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 18
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 19
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                Case 20
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 21
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 22
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                Case 23
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                Case 24
                    musicarray(arrayindex, 1) = "S5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S5"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S5"
                    arrayindex += 1
                Case 25
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S6"
                    arrayindex += 1
                Case 26
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                Case 27
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "Q"
                    arrayindex += 1
                Case 28
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                Case 29
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S3"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
                    musicarray(arrayindex, 1) = "S"
                    arrayindex += 1
            End Select
            'Apply note types to note array
            For loopcount As Integer = bcount To arrayindex - 1
                ' Field 3 of the bar is an index into notetone that gives the tone; field 6 is
                ' copied to column 4 unchanged.
                musicarray(loopcount, 0) = notetone(bar(barindex, 3, loopcount - bcount))
                musicarray(loopcount, 4) = bar(barindex, 6, loopcount - bcount)
                ' Each symbol maps to a duration in sixteenth units. Tuplet symbols split a span
                ' evenly: M3 is three notes sharing 16, Q5 is five sharing 8, S5 is five sharing 4
                ' (0.8 each) and S6 is six sharing 4 (2/3 each, the same as S3). Every symbol the
                ' Select Case above can append has a case here.
                Select Case musicarray(loopcount, 1)
                    Case "W"
                        notetime = 16
                    Case "M"
                        notetime = 8
                    Case "M."
                        notetime = 12
                    Case "M3"
                        notetime = 16 / 3
                    Case "C"
                        notetime = 4
                    Case "C."
                        notetime = 6
                    Case "C3"
                        notetime = 8 / 3
                    Case "Q"
                        notetime = 2
                    Case "Q."
                        notetime = 3
                    Case "Q3"
                        notetime = 4 / 3
                    Case "Q5"
                        notetime = 8 / 5
                    Case "Q6"
                        notetime = 8 / 6
                    Case "S"
                        notetime = 1
                    Case "S3"
                        notetime = 2 / 3
                    Case "S5"
                        notetime = 0.8
                    Case "S6"
                        notetime = 2 / 3
                End Select
                ' The row stores the start time before its own duration is subtracted, so each
                ' note starts where the previous start minus the previous duration leaves off. A
                ' code 4 bar entered at 16 gives starts of 16, 16 − 16/3 and 16 − 32/3.
                ' Double.ToString writes these fractions as long decimals in the current culture's
                ' number format.
                musicarray(loopcount, 3) = starttime.ToString()
                starttime = starttime - notetime
                If bar(barindex, 11, loopcount - bcount) = "T" Then
                    musicarray(loopcount, 2) = "T"
                End If
                ' Column 2 is set straight from field 11 of the bar, so after this line it holds
                ' whatever that field holds, "T" included.
                musicarray(loopcount, 2) = bar(barindex, 11, loopcount - bcount)
                ' When the bass guitar option is checked, the tone drops by 20. Val reads the
                ' leading number from the text, so an empty tone becomes 0 and then -20, and the
                ' result is stored back as text.
                If SROptions.Bassguitar.Checked = True Then
                    musicarray(loopcount, 0) = Val(musicarray(loopcount, 0)) - 20
                End If
                ' The rest check comes after the bass shift, so a rest always ends as "0"
                ' whichever instrument option is set.
                If bar(barindex, 5, loopcount - bcount) = "R" Then
                    musicarray(loopcount, 0) = "0"
                End If
            Next
        Next
        ' The row after the last note has its tone and symbol blanked, which marks the end of the
        ' list even when a longer earlier piece left data in later rows.
        musicarray(arrayindex, 0) = ""
        musicarray(arrayindex, 1) = ""
        ' playnumber is the index of the last note row; it is -1 when no bar appended any notes.
        playnumber = arrayindex - 1
    End Sub

    ''' <summary>
    ''' Each tick first sends Note_Off with channel argument 1 for all 128 MIDI note numbers. While
    ''' tieplayer is True this whole step is skipped, so notes started on an earlier tick keep
    ''' sounding into the next one.
    ''' </summary>
    Private Sub Notetimer_Tick(sender As Object, e As EventArgs) Handles Notetimer.Tick
        ' tieplayer is tested inside the loop, but nothing in the loop changes it, so the result
        ' is the same for all 128 iterations.
        For notenumber As Integer = 0 To 127
            If tieplayer = False Then
                Midi.Note_Off(1, CByte(notenumber))
            End If
        Next
        ' The player is chosen by an exact match on the button's displayed text: "Straight Feel"
        ' runs Player1, and any other text runs Player2.
        If SROptions.Swingbttn.Text = "Straight Feel" Then
            Player1()
        Else
            Player2()
        End If
    End Sub
End Class
