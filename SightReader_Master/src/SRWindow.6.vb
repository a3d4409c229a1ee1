' Merges pairs of adjacent "8" entries in the shared bar array into single "10" or "5" entries,
' then compacts the array. Notegrouper first scans entries 0 to arraynumber. Where an entry sits
' at position 4, 8, 12 or 16, and both it and the next entry hold "8", it rewrites the first entry
' and marks the second "delete". A second pass shifts later entries down over each marked slot. It
' also lowers both the local count and the shared arraynumber, so later code sees the shorter
' list.
Partial Public Class SRWindow
    Inherits Form

    Private Sub Notegrouper()

        Dim mmkd As Integer
        Dim q As Integer
        Dim gf As Integer
        mmkd = arraynumber

        For j = 0 To arraynumber

            ' Only entries whose column 24 holds 4, 8, 12 or 16 can start a pair; CInt throws if
            ' that column is not numeric.
            Select Case CInt(bar(j, 24, 0))
                Case 16, 12, 8, 4
                    If bar(j, 0, 0) = "8" And bar(j + 1, 0, 0) = "8" Then
                        If bar(j, 5, 0) <> "R" And bar(j + 1, 5, 0) <> "R" Then
                            bar(j, 0, 0) = "10"
                            bar(j + 1, 0, 0) = "delete"
                            bar(j, 1, 0) = "50"
                            bar(j, 19, 0) = "110"
                            For c = 2 To 23
                                ' The partner's columns 2 to 23 are copied into layer 1 of entry
                                ' j, so the merged entry carries both sets of fields; the vote
                                ' below reads column 13 from both layers.
                                bar(j, c, 1) = bar(j + 1, c, 0)
                            Next
                            If bar(j, 11, 0) = "" Then
                                If instrumentname = "Guitar" Then
                                    gf = 0
                                    For q = 0 To 1
                                        ' Each pitch at or below 77 votes -1 and each one above
                                        ' votes +1. For example, 70 and 75 give gf = -2, so column
                                        ' 2 becomes "False", while 70 and 80 cancel to 0 and leave
                                        ' column 2 unchanged.
                                        If Val(bar(j, 13, q)) <= 77 Then gf = gf + -1
                                        If Val(bar(j, 13, q)) > 77 Then gf = gf + 1
                                    Next
                                    If gf < 0 Then bar(j, 2, 0) = "False"
                                    If gf > 0 Then bar(j, 2, 0) = "True"
                                    If bar(j, 0, 0) = "1" Then
                                        If Val(bar(j, 13, q)) <= 77 Then bar(j, 2, 0) = "False"
                                        If Val(bar(j, 13, q)) > 77 Then bar(j, 2, 0) = "True"
                                    End If
                                Else
                                    gf = 0
                                    For q = 0 To 1
                                        ' For other instruments the mapping is reversed: mostly
                                        ' low pitches give "True".
                                        If Val(bar(j, 13, q)) <= 83 Then gf = gf + -1
                                        If Val(bar(j, 13, q)) > 84 Then gf = gf + 1
                                    Next
                                    If gf < 0 Then bar(j, 2, 0) = "True"
                                    If gf > 0 Then bar(j, 2, 0) = "False"
                                End If
                            End If
                        End If
                        ' A "T"-marked entry with a partner not marked "R" becomes a "5" entry and
                        ' absorbs the partner; the "T" stays only if the partner also had it.
                        If bar(j, 11, 0) = "T" And bar(j + 1, 5, 0) <> "R" Then
                            bar(j, 11, 0) = ""
                            bar(j, 0, 0) = "5"
                            bar(j, 1, 0) = "83"
                            bar(j, 19, 0) = "105"
                            bar(j + 1, 0, 0) = "delete"
                            If bar(j + 1, 11, 0) = "T" Then bar(j, 11, 0) = "T"
                        End If
                        If bar(j, 5, 0) <> "R" And bar(j + 1, 5, 0) = "R" Then bar(j, 11, 0) = ""
                    End If
            End Select

        Next

        Dim bc As String
        Dim fd As String
        Dim abcb As String
        Dim aa As String
        Dim cfe As String


        bc = bar(1, 0, 0)
        fd = bar(3, 0, 0)
        abcb = bar(5, 0, 0)
        aa = bar(7, 0, 0)
        cfe = bar(8, 0, 0)

        Dim k As Integer = 0
        Do While k <= mmkd
            ' Each later entry with a non-empty column 0 moves down one slot across all 25 columns
            ' and 6 layers. For example, deleting entry 4 moves entry 5 into 4 and entry 6 into 5,
            ' and arraynumber drops by one.
            If bar(k, 0, 0) = "delete" Then
                For deleteTicker = k + 1 To mmkd
                    For j1 = 0 To 24
                        For k1 = 0 To 5
                            If deleteTicker = 8 Then deleteTicker = 8
                            If bar(deleteTicker, 0, 0) <> "" Then
                                bar(deleteTicker - 1, j1, k1) = bar(deleteTicker, j1, k1)
                            End If
                        Next
                    Next
                Next
                mmkd = mmkd + -1
                arraynumber = arraynumber + -1
            End If
            k = k + 1
        Loop
        arraynumber = arraynumber
    End Sub

End Class
