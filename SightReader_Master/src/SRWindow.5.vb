' Generates one bar of notation data by drawing rhythm groups at random from availgroups and
' writing them into the class-level bar array until the bar's units are used up, 16 for 4/4 and 12
' otherwise, four units to a beat. A group that would overrun the bar or start at a position not
' allowed for its code is redrawn. A group that crosses a beat or contains rests is split, and its
' later parts are pre-filled into the following group slots, which the next passes pick up. Each
' accepted group then gets pitches or chords, accidentals, tie marks, per-note values from helper
' functions and a True/False flag in slot 2 chosen from note heights. The fields arraynumber,
' tied, tied_over, tiednote, chtiednote and staffup carry state from one group to the next, and
' accidentalsetup runs before any accidentalplug lookup. When the bar is full, Notegrouper and
' then calculate_musicArray run on the finished array.
Partial Public Class SRWindow
    Inherits Form

    ''' <summary>
    ''' Works on bar indexed as (group, slot, note). Slot 0 of note 0 holds the group code as text,
    ''' and the other slots hold per-note data such as the pitch in slot 3, the rest marker in slot
    ''' 5 and the height in slot 13. When the loop ends, arraynumber points at the group that closed
    ''' the bar, not one past it, because the exit test comes before the index is advanced.
    ''' </summary>
    Private Sub write_bararray()

        ' Length of the current group in units. A 4-unit group fills one beat. When a group is
        ' split, this is cut to the length of the first part, which is what gets subtracted from
        ' the bar.
        Dim noteval As Integer
        ' Row index into availgroups from the most recent random draw. A pre-filled group does not
        ' redraw, so it keeps the index of the previous draw.
        Dim aa As Integer
        Dim fourfourtime As Boolean
        ' Number of notes in the current group. It bounds every per-note loop and is recounted
        ' after splitting, because the group code can change.
        Dim lastnote As Integer
        Dim lastnoteis2ormore As Boolean
        Dim nextnote As Boolean
        Dim notelist() As Boolean
        Dim A$ = ""
        ' Units still free in the bar. It is set to 0 as soon as a group exactly fills what is
        ' left, and that ends the loop after the group has been written.
        Dim totalnoteval As Integer = 16     '4/4 time
        Dim qnm As Integer = 0
        Dim k As Integer
        Dim p As Integer
        Dim i As Integer
        Dim j3 As Integer
        Dim yo As String


        ' Any label text other than exactly "4/4 Time" gives a 12-unit bar.
        If Not Bartime.Text = "4/4 Time" Then totalnoteval = 12    '3/4 time

        ' Only indices 1 to 6 are used, matching the six chord columns.
        ReDim notelist(6)

        nextnote = True
        fourfourtime = False

        'reset note array
        For qnm = 0 To 20
            ' Clears slots 0 to 23 of groups 0 to 20, so that no code left over from an earlier
            ' bar is taken for a pre-filled split half by the group-code check in the loop.
            For aa = 0 To 23
                For k = 0 To 6
                    bar(qnm, aa, k) = ""
                Next
            Next
        Next
        ' Has to run before the per-note loop, which calls accidentalplug for single notes that
        ' are not rests and for each distinct chord pitch.
        accidentalsetup(keybox.Text)
        lastnoteis2ormore = False
        ' arraynumber is a class field and indexes the group being built. Split blocks also write
        ' to arraynumber + 1 and arraynumber + 2.
        arraynumber = 0

        ' One pass per group. Each pass picks or reuses a code, checks where it may start, splits
        ' it if needed, fills its notes and subtracts its length.
        Do While totalnoteval > 0

            fourfourtime = False

            ' A code already present here was written by the previous pass when it split its
            ' group. It is used as it is unless a check below rejects it, and in that case the
            ' GoTo jumps into the random branch and overwrites it with a fresh draw.
            If Not bar(arraynumber, 0, 0) = "" Then
                qnm = Val(bar(arraynumber, 0, 0))

            Else
randombar:
                ' Randomize reseeds from the system timer before every draw. aa runs from 1 to
                ' avg: with avg 5, Rnd()*5 lies in [0, 5), Int gives 0 to 4 and adding 1 gives 1
                ' to 5.
                Randomize()
                aa = Int(Rnd() * avg) + 1

                ' Column 0 of the chosen availgroups row holds the group code. Val turns it into
                ' qnm, so a row with no code gives 0.
                bar(arraynumber, 0, 0) = availgroups(aa, 0)
                qnm = Val(bar(arraynumber, 0, 0))

                ' Slot 23 starts as "0" on a freshly drawn group. It is replaced by "True" or
                ' "False" at the end of the pass, except on the pass that closes the bar.
                bar(arraynumber, 23, 0) = "0"
            End If


            ' Maps each code to its length in units: 16 is a full 4/4 bar, 4 is one beat, 1 is a
            ' quarter beat. A code outside 1 to 29 leaves noteval at whatever value it held
            ' before.
            Select Case qnm
                Case 1
                    noteval = 16
                Case 2
                    noteval = 8
                Case 3
                    noteval = 12
                Case 4
                    noteval = 16
                Case 5
                    noteval = 4
                Case 6
                    noteval = 6
                Case 7
                    noteval = 8
                Case 8
                    noteval = 2
                Case 9
                    noteval = 3
                Case 10
                    noteval = 4
                Case 11
                    noteval = 4
                Case 12
                    noteval = 8
                Case 13
                    noteval = 8
                Case 14
                    noteval = 8
                Case 15
                    noteval = 4
                Case 16
                    noteval = 4
                Case 17
                    noteval = 4
                Case 18
                    noteval = 4
                Case 19
                    noteval = 4
                Case 20
                    noteval = 1
                Case 21
                    noteval = 2
                Case 22
                    noteval = 2
                Case 23
                    noteval = 4
                Case 24
                    noteval = 4
                Case 25
                    noteval = 4
                Case 26
                    noteval = 4
                Case 27
                    noteval = 4
                Case 28
                    noteval = 4
                Case 29
                    noteval = 4
            End Select

            ' Rejection tests, all expressed as remaining units. In 4/4, 16 is the bar start and
            ' 12, 8 and 4 are the later beats. A code that does not fit, or that would start at a
            ' position not listed for it, goes back to randombar for a new draw.
            If totalnoteval - noteval < 0 Then GoTo randombar
            ' Code 1 (16 units) is allowed only at the start of a 4/4 bar. In a 12-unit bar the
            ' length test above already rejects it.
            If qnm = 1 And Not totalnoteval = 16 Then GoTo randombar   '16
            If qnm = 2 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar    '16,8
            ' Code 3 (12 units) may start at 16, which leaves 4 units, or at 12, where it fills
            ' the rest of the bar.
            If qnm = 3 And Not totalnoteval = 16 And Not totalnoteval = 12 Then GoTo randombar    '16,12
            If qnm = 4 And Not totalnoteval = 16 Then GoTo randombar   '16
            ' Code 6 (6 units) is blocked at 13, 9 and 5. At 12, 11 and 10 it is accepted and
            ' split across the beat further down.
            If qnm = 6 And (totalnoteval = 13 Or totalnoteval = 5 Or totalnoteval = 9) Then GoTo randombar
            If qnm = 7 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar
            ' Codes 11, 15 to 19 and 23 to 29 must start on a beat, so remaining 16, 12, 8 or 4.
            ' The same values are beat starts in a 12-unit bar.
            If qnm = 11 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 12 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar
            If qnm = 13 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar
            If qnm = 14 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar
            If qnm = 14 And Not totalnoteval = 16 And Not totalnoteval = 8 Then GoTo randombar
            If qnm = 15 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 16 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 17 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 18 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 19 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 23 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 24 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 25 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 26 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 27 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 28 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            If qnm = 29 And Not totalnoteval = 16 And Not totalnoteval = 12 And Not totalnoteval = 8 And Not totalnoteval = 4 Then GoTo randombar
            fourfourtime = True
            ' A group whose length equals the remaining units closes the bar, so totalnoteval
            ' drops to 0 now. For example, 4 left with code 5 (4 units) gives 0. The split blocks
            ' below may raise it again when they shorten the group.
            If totalnoteval = 16 And qnm = 1 Then totalnoteval = 0
            If totalnoteval = 8 And qnm = 2 Then totalnoteval = 0
            If totalnoteval = 12 And qnm = 3 Then totalnoteval = 0
            If totalnoteval = 16 And qnm = 4 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 5 Then totalnoteval = 0
            If totalnoteval = 6 And qnm = 6 Then totalnoteval = 0
            If totalnoteval = 8 And qnm = 7 Then totalnoteval = 0
            If totalnoteval = 2 And qnm = 8 Then totalnoteval = 0
            If totalnoteval = 3 And qnm = 9 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 10 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 11 Then totalnoteval = 0
            If totalnoteval = 8 And qnm = 12 Then totalnoteval = 0
            If totalnoteval = 8 And qnm = 13 Then totalnoteval = 0
            If totalnoteval = 8 And qnm = 14 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 15 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 16 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 17 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 18 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 19 Then totalnoteval = 0
            If totalnoteval = 1 And qnm = 20 Then totalnoteval = 0
            If totalnoteval = 2 And qnm = 21 Then totalnoteval = 0
            If totalnoteval = 2 And qnm = 22 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 23 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 24 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 25 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 26 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 27 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 28 Then totalnoteval = 0
            If totalnoteval = 4 And qnm = 29 Then totalnoteval = 0

            ' Slot 24 of note 0 records the remaining units before this group is subtracted, or 0
            ' when the group closes the bar.
            bar(arraynumber, 24, 0) = totalnoteval

            'Add tie to notes too long
            '*******************************************
            If qnm = 5 Then
                ' A 4-unit code 5 that starts off the beat is split into two tied parts that still
                ' add up to 4 units. The second part is written into the next group's code so that
                ' the next pass uses it. At 11 left this gives code 9 (3 units) here and code 20
                ' (1 unit) next, at 10 it gives 2 + 2, and at 9 it gives 1 + 3. noteval becomes
                ' the length of the first part.
                If totalnoteval = 11 Then
                    bar(arraynumber, 0, 0) = "9"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 3
                    bar(arraynumber + 1, 0, 0) = "20"
                ElseIf totalnoteval = 10 Then
                    bar(arraynumber, 0, 0) = "8"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 2
                    bar(arraynumber + 1, 0, 0) = "8"
                ElseIf totalnoteval = 9 Then
                    bar(arraynumber, 0, 0) = "20"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 1
                    bar(arraynumber + 1, 0, 0) = "9"
                End If
                ' At any other position the group stays whole and untied.
                If Not totalnoteval = 11 And Not totalnoteval = 10 And Not totalnoteval = 9 Then tied = False

            End If

            If qnm = 6 Then
                ' The 6-unit code 6 is split the same way: at 12 left into 4 + 2 (codes 5 then 8),
                ' at 11 into 3 + 3, and at 10 into 2 + 4.
                If totalnoteval = 12 Then
                    bar(arraynumber, 0, 0) = "5"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 4
                    bar(arraynumber + 1, 0, 0) = "8"
                ElseIf totalnoteval = 11 Then
                    bar(arraynumber, 0, 0) = "9"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 3
                    bar(arraynumber + 1, 0, 0) = "9"
                ElseIf totalnoteval = 10 Then
                    bar(arraynumber, 0, 0) = "8"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 2
                    bar(arraynumber + 1, 0, 0) = "5"
                End If
                If Not totalnoteval = 12 And Not totalnoteval = 11 And Not totalnoteval = 10 Then tied = False
            End If

            If qnm = 8 Then
                ' A 2-unit code 8 starting at 9 left, one unit before the beat at 8, becomes two
                ' tied 1-unit code 20 notes.
                If totalnoteval = 9 Then
                    bar(arraynumber, 0, 0) = "20"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 1
                    bar(arraynumber + 1, 0, 0) = "20"
                Else
                    tied = False
                End If
            End If


            If qnm = 9 Then
                ' A 3-unit code 9 is split at 10 left into 2 + 1 and at 9 left into 1 + 2, so that
                ' neither part crosses the beat at 8.
                If totalnoteval = 10 Then
                    bar(arraynumber, 0, 0) = "8"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 2
                    bar(arraynumber + 1, 0, 0) = "20"
                ElseIf totalnoteval = 9 Then
                    bar(arraynumber, 0, 0) = "20"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 1
                    bar(arraynumber + 1, 0, 0) = "8"
                End If
                If Not totalnoteval = 10 And Not totalnoteval = 9 Then tied = False
            End If

            ' Fallback for a code slot that is still empty, as when the availgroups row held no
            ' code. The numeric qnm is written back and the tie state is cleared.
            If bar(arraynumber, 0, 0) = "" Then
                k = availgroups(aa, 2)
                bar(arraynumber, 0, 0) = qnm.ToString
                lastnoteis2ormore = False
                tied = False
            End If

            ' Counts notes from the code now stored, which may already be a split replacement. The
            ' text slot is converted for comparison against the integer cases.
            Select Case bar(arraynumber, 0, 0)
                Case 1
                    lastnote = 1
                Case 2
                    lastnote = 1
                Case 3
                    lastnote = 1
                Case 4
                    lastnote = 3
                Case 5
                    lastnote = 1
                Case 6
                    lastnote = 1
                Case 7
                    lastnote = 3
                Case 8
                    lastnote = 1
                Case 9
                    lastnote = 1
                Case 10
                    lastnote = 2
                Case 11
                    lastnote = 3
                Case 12
                    lastnote = 4
                Case 13
                    lastnote = 5
                Case 14
                    lastnote = 6
                Case 15
                    lastnote = 2
                Case 16
                    lastnote = 2
                Case 17
                    lastnote = 3
                Case 18
                    lastnote = 3
                Case 19
                    lastnote = 3
                Case 20
                    lastnote = 1
                Case 21
                    lastnote = 2
                Case 22
                    lastnote = 3
                Case 23
                    lastnote = 4
                Case 24
                    lastnote = 5
                Case 25
                    lastnote = 6
                Case 26
                    lastnote = 4
                Case 27
                    lastnote = 4
                Case 28
                    lastnote = 5
                Case 29
                    lastnote = 5

            End Select
            '2nd note rest
            '****************************************
            If Not availgroups(aa, 1) = 0 Then
                ' Random rests. Each note of the group becomes a rest ("R" in slot 5) with odds of
                ' 1 in availgroups(aa, 1), and 0 there turns rests off. This is skipped when note
                ' 0 already carries "R" or "L" from an earlier split or when the previous group
                ' tied into this one. It is never applied while this group is being split by a
                ' tie.
                If Not bar(arraynumber, 5, 0) = "R" And Not bar(arraynumber, 5, 0) = "L" And Not tied_over = True Then
                    For i = 0 To lastnote - 1
                        ' For example, with 4 in availgroups(aa, 1), k runs from 1 to 4 and a note
                        ' rests on k = 1, so one time in four.
                        k = Int(Rnd() * Val(availgroups(aa, 1))) + 1
                        If k = 1 And tied = False Then
                            bar(arraynumber, 5, i) = "R"
                            tied_over = False
                            bar(arraynumber, 14, i) = ""
                        End If
                    Next
                End If
            End If


            ' Code 10 (4 units, two notes) is rebuilt from its rest pattern. Two rests become one
            ' 4-unit code 5. A single rest splits it into two 2-unit code 8 groups, and a rest on
            ' the second note is carried over to note 0 of the next group.
            If qnm = 10 Then
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Then
                    bar(arraynumber, 0, 0) = "8"
                    bar(arraynumber + 1, 0, 0) = "8"
                    noteval = 2
                    ' Example: with 4 left, totalnoteval was already 0. It is restored to 4,
                    ' noteval 2 brings it to 2, and the next pass takes the pre-filled code 8,
                    ' which fills those 2 units and ends the bar.
                    If totalnoteval = 0 Then totalnoteval = 4

                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "8"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 1, 5, 0) = "R"
                    noteval = 2
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                ' qnm follows the code that is now stored, so the later blocks test the new value
                ' rather than the drawn one.
                qnm = Val(bar(arraynumber, 0, 0))
            End If


            ' Code 21 (2 units, two notes) uses the same scheme one level down: two rests become a
            ' code 8, and one rest gives two 1-unit code 20 groups.
            If qnm = 21 Then
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "8"
                    noteval = 2
                    If totalnoteval = 2 Then totalnoteval = 0
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 2

                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 1, 5, 0) = "R"
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 2
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If

            ' Code 15 is 3 + 1 units. Two rests become code 5. One rest splits it into code 9 here
            ' and code 20 in the next group, and the rest stays on the part it belonged to.
            If qnm = 15 Then
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Then
                    bar(arraynumber, 0, 0) = "9"
                    bar(arraynumber, 5, 0) = "R"
                    bar(arraynumber + 1, 0, 0) = "20"
                    noteval = 3
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "9"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 1, 5, 0) = "R"
                    noteval = 3
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If

            ' Code 16 is the mirror image, 1 + 3: code 20 here and code 9 in the next group.
            If qnm = 16 Then
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber, 5, 0) = "R"
                    bar(arraynumber + 1, 0, 0) = "9"
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "9"
                    bar(arraynumber + 1, 5, 0) = "R"
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If

            If qnm = 17 Then
                ' Code 17 (4 units, three notes) with mixed rests is spread over three groups as
                ' codes 20, 8 and 20, which is 1 + 2 + 1. The rest markers of notes 1 and 2 move
                ' to note 0 of the next two groups, and noteval becomes 1. Because And binds
                ' before Or, this test evaluates as (note 0 rest And note 1 not a rest) Or note 2
                ' not a rest.
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Or bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "8"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                ' Three rests collapse the group into one 4-unit code 5, and both pre-filled codes
                ' are cleared.
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    bar(arraynumber + 1, 0, 0) = ""
                    bar(arraynumber + 2, 0, 0) = ""
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                ' With no rests the code goes back to 17 and both pre-filled codes are cleared.
                ' This reverses any split made by the first test when only its Or part matched.
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "17"
                    bar(arraynumber + 1, 0, 0) = ""
                    bar(arraynumber + 2, 0, 0) = ""
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If

            If qnm = 18 Then
                ' Code 18 (2 + 1 + 1) with any rest becomes codes 8, 20 and 20 over three groups,
                ' with noteval 2. The all-rest test right after it turns that case into a single
                ' code 5.
                If bar(arraynumber, 5, 0) = "R" Or bar(arraynumber, 5, 1) = "R" Or bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "8"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "20"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 2
                    If totalnoteval = 0 Then totalnoteval = 4
                End If

                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    bar(arraynumber + 1, 0, 0) = ""
                    bar(arraynumber + 1, 5, 0) = ""
                    bar(arraynumber + 2, 5, 0) = ""
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If


            If qnm = 19 Then
                ' Code 19 (1 + 1 + 2) is handled like code 17 and split into codes 20, 20 and 8.
                ' Three rests give code 5, and no rests restore code 19 and clear the pre-filled
                ' codes.
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" Or bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "8"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If

                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "8"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If

                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "8"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If

                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "8"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If

                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "20"
                    bar(arraynumber + 1, 0, 0) = "20"
                    bar(arraynumber + 2, 0, 0) = "8"
                    If bar(arraynumber, 0, 0) = "R" Then
                        bar(arraynumber, 0, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 1) = "R" Then
                        bar(arraynumber + 1, 5, 0) = "R"

                    End If
                    If bar(arraynumber, 5, 2) = "R" Then
                        bar(arraynumber + 2, 5, 0) = "R"

                    End If
                    noteval = 1
                    If totalnoteval = 0 Then totalnoteval = 4
                End If
                If bar(arraynumber, 5, 0) = "R" And bar(arraynumber, 5, 1) = "R" And bar(arraynumber, 5, 2) = "R" Then
                    bar(arraynumber, 0, 0) = "5"
                    bar(arraynumber + 1, 0, 0) = ""
                    bar(arraynumber + 2, 0, 0) = ""
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                If bar(arraynumber, 5, 0) = "" And bar(arraynumber, 5, 1) = "" And bar(arraynumber, 5, 2) = "" Then
                    bar(arraynumber, 0, 0) = "19"
                    bar(arraynumber + 1, 0, 0) = ""
                    bar(arraynumber + 2, 0, 0) = ""
                    noteval = 4
                    If totalnoteval = 4 Then totalnoteval = 0
                End If
                qnm = Val(bar(arraynumber, 0, 0))
            End If


            ' Repeats the code 8 split, so that a group the rest blocks above have turned into
            ' code 8 is also split when it starts at 9 left.
            If qnm = 8 Then
                If totalnoteval = 9 Then
                    bar(arraynumber, 0, 0) = "20"
                    lastnoteis2ormore = True
                    tied = True
                    noteval = 1
                    bar(arraynumber + 1, 0, 0) = "20"
                Else
                    tied = False

                End If
            End If

            ' Recounts notes from the final code, because the blocks above can replace a group of
            ' several notes with a one-note code.
            If bar(arraynumber, 0, 0) = "1" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "2" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "3" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "4" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "5" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "6" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "7" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "8" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "9" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "10" Then
                lastnote = 2
            ElseIf bar(arraynumber, 0, 0) = "11" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "12" Then
                lastnote = 4
            ElseIf bar(arraynumber, 0, 0) = "13" Then
                lastnote = 5
            ElseIf bar(arraynumber, 0, 0) = "14" Then
                lastnote = 6
            ElseIf bar(arraynumber, 0, 0) = "15" Then
                lastnote = 2
            ElseIf bar(arraynumber, 0, 0) = "16" Then
                lastnote = 2
            ElseIf bar(arraynumber, 0, 0) = "17" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "18" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "19" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "20" Then
                lastnote = 1
            ElseIf bar(arraynumber, 0, 0) = "21" Then
                lastnote = 2
            ElseIf bar(arraynumber, 0, 0) = "22" Then
                lastnote = 3
            ElseIf bar(arraynumber, 0, 0) = "23" Then
                lastnote = 4
            ElseIf bar(arraynumber, 0, 0) = "24" Then
                lastnote = 5
            ElseIf bar(arraynumber, 0, 0) = "25" Then
                lastnote = 6
            ElseIf bar(arraynumber, 0, 0) = "26" Then
                lastnote = 4
            ElseIf bar(arraynumber, 0, 0) = "27" Then
                lastnote = 4
            ElseIf bar(arraynumber, 0, 0) = "28" Then
                lastnote = 5
            ElseIf bar(arraynumber, 0, 0) = "29" Then
                lastnote = 5
            End If

            'Force Accidentals if note is tied over and only for subsequent notes
            '**********************************************************************

            For i = 0 To lastnote - 1
                ' Per-note pass. It draws a pitch and possibly a chord index. A non-empty chord
                ' index replaces the pitch with column 49 of that VCL row.
                bar(arraynumber, 3, i) = notestring("Free")
                bar(arraynumber, 6, i) = chordstring()
                If Not bar(arraynumber, 6, i) = "" Then bar(arraynumber, 3, i) = VCL(Val(bar(arraynumber, 6, i)), 49)
                ' When the previous note or group set a tie, this note repeats that pitch and
                ' chord and cannot be a rest.
                If tied_over = True Then
                    bar(arraynumber, 3, i) = tiednote
                    bar(arraynumber, 6, i) = chtiednote
                    bar(arraynumber, 5, i) = ""
                    ' Only the first note of the first group gets the "Tied" marker in slot 21.
                    If i = 0 And arraynumber = 0 Then
                        bar(arraynumber, 21, 0) = "Tied"
                        bar(arraynumber, 5, 0) = ""
                    End If
                End If

                ' The flag is used up here, so a tie carries only into the next note. The option
                ' check below may set it again.
                tied_over = False
                If SROptions.TiedCB.Checked Then
                    If Not SROptions.TiedLabel.Text = "None" Then

                        'Set random number for tied notes
                        '****************************************
                        If SROptions.TiedLabel.Text = "Rarely" Then k = Int(Rnd() * 20) + 1
                        ' Chance that a tie starts on this note: 1 in 20 for Rarely, 1 in 10 for
                        ' Sometimes and 1 in 3 for Often. With any other label text, k keeps
                        ' whatever value it last held.
                        If SROptions.TiedLabel.Text = "Sometimes" Then k = Int(Rnd() * 10) + 1
                        If SROptions.TiedLabel.Text = "Often" Then k = Int(Rnd() * 3) + 1

                        ' Marks the tie on this note and saves its pitch and chord, so the next
                        ' note in the group, or note 0 of the next group, takes the same pitch.
                        ' staffup is set to 1 and is checked again after the slot 2 flag is
                        ' chosen.
                        If k = 1 Then
                            bar(arraynumber, 11, i) = "T"
                            tied_over = True
                            tiednote = bar(arraynumber, 3, i)
                            chtiednote = bar(arraynumber, 6, i)
                            staffup = 1
                            bar(arraynumber, 5, i) = ""
                        End If
                        If Not k = 1 Then tied_over = False
                    End If

                End If

                ' Single notes: the characters 0 to 3 are removed from the pitch text before the
                ' accidental lookup, and the stripped text is kept in slot 20. Notes marked as
                ' rests get no accidental.
                If bar(arraynumber, 6, i) = "" Then
                    A$ = bar(arraynumber, 3, i)
                    ' A Nothing pitch is turned into an empty string so that Replace can be called
                    ' on it.
                    If A$ = vbNullString Then A$ = ""


                    A$ = A$.Replace("1", "")
                    A$ = A$.Replace("2", "")
                    A$ = A$.Replace("3", "")
                    A$ = A$.Replace("0", "")
                    If bar(arraynumber, 5, i) = "" Then
                        bar(arraynumber, 14, i) = accidentalplug(A$)
                    End If
                    bar(arraynumber, 20, i) = A$
                End If
                If Not bar(arraynumber, 6, i) = "" Then
                    ' Chords: columns 36 to 41 of the VCL row fill the six accidental cells first.
                    ' Each distinct chord pitch then overwrites its cells with a lookup result.
                    j3 = Val(bar(arraynumber, 6, i))
                    For k = 1 To 6
                        VclAccBlock(arraynumber, k, i) = VCL(j3, 35 + k)
                    Next

                    Dim StoreChordList(6) As String
                    Dim nl As String = ""
                    For k = 1 To 6
                        notelist(k) = False
                        StoreChordList(k) = ""
                    Next

                    'Get list of notes played in chord
                    j3 = Val(bar(arraynumber, 6, i))
                    ' Columns 1 to 6 of the chord row list the pitches that are played.
                    For k = 1 To 6
                        StoreChordList(k) = VCL(j3, k)
                        ' Blanks any pitch that matches an earlier column. Index 0 is never
                        ' filled, and VB compares Nothing as equal to "", so empty columns are
                        ' blanked as well.
                        For p = 0 To k - 1               'Removes duplicate notes in Chord
                            If StoreChordList(k) = StoreChordList(p) Then
                                StoreChordList(k) = ""
                            End If

                        Next
                    Next
                    ' Calls accidentalplug once for each distinct pitch and writes the result into
                    ' every column holding that pitch. A doubled pitch therefore gets one lookup
                    ' and the same result in both places.
                    For k = 1 To 6
                        If Not StoreChordList(k) = "" Then
                            yo = accidentalplug(StoreChordList(k))
                            For p = 1 To 6
                                nl = VCL(j3, p)
                                If nl = StoreChordList(k) Then
                                    VclAccBlock(arraynumber, p, i) = yo
                                End If
                            Next
                        End If
                    Next


                End If
                ' Derived per-note values. The height in slot 13 drives the flag and offset
                ' choices below.
                bar(arraynumber, 4, i) = notetone(bar(arraynumber, 3, i))
                bar(arraynumber, 10, i) = noteonline(bar(arraynumber, 3, i))
                bar(arraynumber, 8, i) = noteledger(bar(arraynumber, 3, i))
                bar(arraynumber, 13, i) = noteheight(bar(arraynumber, 3, i))

            Next

            ' A group split at the top of the loop ties its note 0 into the pre-filled next group,
            ' which takes tiednote on its first note. chtiednote keeps whatever value it already
            ' had.
            If tied = True Then
                bar(arraynumber, 11, 0) = "T"
                tied_over = True
                tiednote = bar(arraynumber, 3, 0)
                tied = False

            End If


            ' Writes a fixed pair of numbers for each final code into slots 1 and 19 of note 0.
            ' Codes outside 1 to 29 leave both slots cleared.
            Select Case bar(arraynumber, 0, 0)

                Case 1
                    bar(arraynumber, 1, 0) = "193"
                    bar(arraynumber, 19, 0) = "215"
                Case 2
                    bar(arraynumber, 1, 0) = "193"
                    bar(arraynumber, 19, 0) = "215"
                Case 3
                    bar(arraynumber, 1, 0) = "298"
                    bar(arraynumber, 19, 0) = "320"
                Case 4
                    bar(arraynumber, 1, 0) = "360"
                    bar(arraynumber, 19, 0) = "400"
                Case 5
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "105"
                Case 6
                    bar(arraynumber, 1, 0) = "125"
                    bar(arraynumber, 19, 0) = "158"
                Case 7
                    bar(arraynumber, 1, 0) = "130"
                    bar(arraynumber, 19, 0) = "215"
                Case 8
                    bar(arraynumber, 1, 0) = "40"
                    bar(arraynumber, 19, 0) = "52"
                Case 9
                    bar(arraynumber, 1, 0) = "63"
                    bar(arraynumber, 19, 0) = "82"
                Case 10
                    bar(arraynumber, 1, 0) = "50"
                    bar(arraynumber, 19, 0) = "110"
                Case 11
                    bar(arraynumber, 1, 0) = "70"
                    bar(arraynumber, 19, 0) = "110"
                Case 12
                    bar(arraynumber, 1, 0) = "155"
                    bar(arraynumber, 19, 0) = "215"
                Case 13
                    bar(arraynumber, 1, 0) = "170"
                    bar(arraynumber, 19, 0) = "215"
                Case 14
                    bar(arraynumber, 1, 0) = "180"
                    bar(arraynumber, 19, 0) = "215"
                Case 15
                    bar(arraynumber, 1, 0) = "56"
                    bar(arraynumber, 19, 0) = "110"
                Case 16
                    bar(arraynumber, 1, 0) = "56"
                    bar(arraynumber, 19, 0) = "110"
                Case 17
                    bar(arraynumber, 1, 0) = "70"
                    bar(arraynumber, 19, 0) = "110"
                Case 18
                    bar(arraynumber, 1, 0) = "70"
                    bar(arraynumber, 19, 0) = "110"
                Case 19
                    bar(arraynumber, 1, 0) = "70"
                    bar(arraynumber, 19, 0) = "110"

                Case 20
                    bar(arraynumber, 1, 0) = "21"
                    bar(arraynumber, 19, 0) = "26"
                Case 21
                    bar(arraynumber, 1, 0) = "28"
                    bar(arraynumber, 19, 0) = "52"
                Case 22
                    bar(arraynumber, 1, 0) = "35"
                    bar(arraynumber, 19, 0) = "53"
                Case 23
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 24
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 25
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 26
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 27
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 28
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"
                Case 29
                    bar(arraynumber, 1, 0) = "83"
                    bar(arraynumber, 19, 0) = "110"

            End Select

            'Make sure no note too high for instrument*******************************************
            If bar(arraynumber, 0, 0) = "3" Then bar(arraynumber, 9, 0) = "D"
            ' Codes 3, 6, 9 and 15 put "D" in slot 9 of note 0, and code 16 puts it on note 1.
            If bar(arraynumber, 0, 0) = "6" Then bar(arraynumber, 9, 0) = "D"
            If bar(arraynumber, 0, 0) = "9" Then bar(arraynumber, 9, 0) = "D"
            If bar(arraynumber, 0, 0) = "15" Then bar(arraynumber, 9, 0) = "D"
            If bar(arraynumber, 0, 0) = "16" Then bar(arraynumber, 9, 1) = "D"
            ' Guitar: slot 2 becomes "False" for a height of 77 or less and "True" above 77. k is
            ' reset on every pass, so the result follows the last note of the group.
            If instrumentname = "Guitar" Then
                For i = 0 To lastnote - 1
                    k = 0
                    If Val(bar(arraynumber, 13, i)) <= 77 Then k = -1
                    If Val(bar(arraynumber, 13, i)) > 77 Then k = k + 1
                Next
                If k < 0 Then bar(arraynumber, 2, 0) = "False"
                If k > 0 Then bar(arraynumber, 2, 0) = "True"
                ' A code 1 note is judged on note 0 with the same threshold of 77.
                If bar(arraynumber, 0, 0) = "1" Then
                    If Val(bar(arraynumber, 13, 0)) <= 77 Then bar(arraynumber, 2, 0) = "False"
                    If Val(bar(arraynumber, 13, 0)) > 77 Then bar(arraynumber, 2, 0) = "True"
                End If
                ' A tie set in this group (staffup 1) changes staffup to 2 unless the flag is
                ' "True".
                If staffup = 1 And Not bar(arraynumber, 2, 0) = "True" Then staffup = 2
            Else
                ' Other instruments: a height up to 83 gives k = -1 and a height above 84 gives
                ' +1. Exactly 84 leaves k at 0, so slot 2 is not changed.
                For i = 0 To lastnote - 1
                    k = 0
                    If Val(bar(arraynumber, 13, i)) <= 83 Then k = -1

                    If Val(bar(arraynumber, 13, i)) > 84 Then k = k + 1
                Next
                ' One-note groups take the opposite flag from groups of several notes at the same
                ' height. A height of 70 gives "True" for a single note but "False" for a group of
                ' several.
                If k < 0 And lastnote = 1 Then bar(arraynumber, 2, 0) = "True"
                If k > 0 And lastnote = 1 Then bar(arraynumber, 2, 0) = "False"
                If k < 0 And lastnote > 1 Then bar(arraynumber, 2, 0) = "False"
                If k > 0 And lastnote > 1 Then bar(arraynumber, 2, 0) = "True"

                ' Code 1 is then overridden: 83 or less gives "False" and above 86 gives "True".
                ' Heights from 84 to 86 keep the value set above.
                If bar(arraynumber, 0, 0) = "1" Then
                    If Val(bar(arraynumber, 13, 0)) <= 83 Then bar(arraynumber, 2, 0) = "False"
                    If Val(bar(arraynumber, 13, 0)) > 86 Then bar(arraynumber, 2, 0) = "True"
                End If
                If staffup = 1 And Not bar(arraynumber, 2, 0) = "True" Then staffup = 2
            End If

            ' Codes 4 and 7 (three notes each) get a value in slot 22. With the flag "True" it is
            ' the lowest height minus 38, and with "False" it is the highest height plus 38. For
            ' example, heights 90, 85 and 96 with "True" give 85 - 38 = 47.
            If bar(arraynumber, 0, 0) = "4" Or bar(arraynumber, 0, 0) = "7" Then
                If bar(arraynumber, 2, 0) = "True" Then
                    k = 150
                    For i = 0 To lastnote - 1
                        ' Starts from 150, so any height below 150 replaces it.
                        If Val(bar(arraynumber, 13, i)) < k Then k = Val(bar(arraynumber, 13, i))
                    Next
                    bar(arraynumber, 22, 0) = k - 38

                End If
                If bar(arraynumber, 2, 0) = "False" Then
                    k = 0
                    For i = 0 To lastnote - 1
                        If Val(bar(arraynumber, 13, i)) > k Then k = Val(bar(arraynumber, 13, i))
                    Next
                    bar(arraynumber, 22, 0) = k + 38
                End If

            End If
            ' Unless Bassguitar is checked, height overrides the flag for codes 1 to 9 and 20.
            ' Below 80 sets True and above 80 sets False, and exactly 80 keeps the earlier value.
            ' Assigning a Boolean to the string slot stores "True" or "False".
            If SROptions.Bassguitar.Checked = False Then
                'Force Bass Clef for F and below
                '***********************************

                If bar(arraynumber, 0, 0) = "1" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "2" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "3" And Val(Val(bar(arraynumber, 13, 0))) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "4" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "5" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "6" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "7" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "8" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "9" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                If bar(arraynumber, 0, 0) = "20" And Val(bar(arraynumber, 13, 0)) < 80 Then bar(arraynumber, 2, 0) = True
                ' Code 1 has no above-80 rule, so a single code 1 note above 80 keeps the flag
                ' from the instrument branch.
                If bar(arraynumber, 0, 0) = "2" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "3" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "4" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "5" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "6" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "7" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "8" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "9" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False
                If bar(arraynumber, 0, 0) = "20" And Val(bar(arraynumber, 13, 0)) > 80 Then bar(arraynumber, 2, 0) = False

            End If

            ' A group that closed the bar leaves the loop here, before arraynumber is advanced and
            ' before slot 23 is set.
            If totalnoteval <= 0 Then Exit Do
            ' Example in 4/4: with 16 left and code 3 (12 units) accepted, 16 - 12 leaves 4 units
            ' for the next pass.
            totalnoteval = totalnoteval - noteval
            ' Slot 2's text is converted to Boolean here. Slot 23 becomes True only when this
            ' group ends the bar and the flag is "True".
            If totalnoteval <= 0 And bar(arraynumber, 2, 0) Then
                bar(arraynumber, 23, 0) = True

            Else
                bar(arraynumber, 23, 0) = False
            End If

            ' nextnote is set True before the loop and never changed, so every pass that continues
            ' moves on to the next group.
            If nextnote = True Then
                arraynumber = arraynumber + 1

            End If

        Loop  'Go back to finding note amounts and positions

        ' Runs on the finished bar array, with arraynumber at its final value, and only then does
        ' calculate_musicArray run.
        Notegrouper()

        calculate_musicArray()

    End Sub


End Class
