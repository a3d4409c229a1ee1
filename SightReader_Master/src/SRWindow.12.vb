Partial Public Class SRWindow
    Inherits Form

    ''' <summary>
    ''' The bar being written: bar(slot, field, note), fields as listed at write_bararray.
    ''' </summary>
    Dim bar(20, 24, 6) As String
    Dim VclAccBlock(20, 6, 6) As String
    Dim arraynumber As Integer
    Dim tied, tied_over, tieplayer As Boolean
    Dim tiednote, chtiednote As String
    ''' <summary>
    ''' Bars waiting to play (musicarray layout) and the index of their last rows.
    ''' </summary>
    Dim bar2(120, 5), bar3(120, 5), bar4(120, 5) As String
    Dim barone, bartwo, barthree, barfour As Integer
    ''' <summary>
    ''' Chord chart per beat 1 to 4 (0 chord name, 1 bass tone): nomer1/nomer2 playing, nomer3/nomer4
    ''' next.
    ''' </summary>
    Dim nomer1(4, 1), nomer2(4, 1), nomer3(4, 1), nomer4(4, 1) As String
    Dim currentbox As PictureBox
    Dim PBoctave As Integer
    Dim lower, Range As Integer

    ''' <summary>
    ''' Draws slots 0 to arraynumber of bar onto currentbox, one note-group object per slot, from x
    ''' 20 on by each slot's width (field 19).
    ''' </summary>
    Private Sub Graphix_Engine()
        Dim x As Integer = 20
        Dim g As Object
        Dim kind As String
        Dim code, n As Integer
        For j = 0 To arraynumber
            code = Val(bar(j, 0, 0))
            kind = Choose(code, "singlewholenote", "singleminim", "singleminim", "singleminim", "singlecrotchet", "singlecrotchet", "tripleCrotchets", "singlequaver", "singlequaver", "twos", "triplets", "fours", "fives", "sixes", "dot8_16", "dot16_8", "three16_8_16", "note8_16_16", "note16_16_8", "singlesemiquaver", "twos", "triplets", "fours", "fives", "sixes", "Combination6", "Combination7", "Combination8", "Combination9")
            If kind = "" Then Continue For
            n = Choose(code, 1, 1, 1, 3, 1, 1, 3, 1, 1, 2, 3, 4, 5, 6, 2, 2, 3, 3, 3, 1, 2, 3, 4, 5, 6, 4, 4, 5, 5)
            If kind.StartsWith("single") Then
                ' Single notes, three minims for code 4
                For k = 0 To n - 1
                    g = Activator.CreateInstance(Type.GetType("SightReader_Master." & kind))
                    g.xposition = x + k * Val(bar(j, 1, 0)) / 2
                    g.height = Val(bar(j, 13, k))
                    g.ledger = Val(bar(j, 8, k))
                    g.rest = bar(j, 5, k) = "R"
                    g.accidental = bar(j, 14, k)
                    g.notenames = bar(j, 20, k)
                    g.Ties = bar(j, 11, k)
                    g.dot = bar(j, 9, k) = "D"
                    g.dotonline = bar(j, 10, k) = "True"
                    setnote(g, j, k, 1)
                    If k < n - 1 Then CallByName(g, "draw" & kind, CallType.Method, currentbox)
                Next
            Else
                g = Activator.CreateInstance(Type.GetType("SightReader_Master." & kind))
                g.xposition = x
                If code < 16 Or code > 19 Then g.Tails = IIf(code < 15, 1, 2)
                If code = 15 Or code = 16 Then g.dotline = bar(j, 10, code - 15) = "True"
                For k = 0 To n - 1
                    g.Top(k + 1) = Val(bar(j, 13, k))
                    g.ledgermore(k + 1) = Val(bar(j, 8, k))
                    g.resting(k + 1) = bar(j, 5, k) = "R"
                    g.accidental(k + 1) = bar(j, 14, k)
                    g.notenames(k + 1) = bar(j, 20, k)
                    g.Ties(k + 1) = bar(j, 11, k)
                    setnote(g, j, k, k + 1)
                Next
            End If
            CallByName(g, "draw" & kind, CallType.Method, currentbox)
            x = x + Val(bar(j, 19, 0))
        Next
    End Sub

    ''' <summary>
    ''' Sets what singles and groups share for note k of slot j (index i in the object).
    ''' </summary>
    Private Sub setnote(ByVal g As Object, ByVal j As Integer, ByVal k As Integer, ByVal i As Integer)
        g.length = Val(bar(j, 1, 0))
        g.Up = bar(j, 2, 0) = "True"
        g.shunt = Val(bar(j, 19, 0))
        g.pitch = Val(bar(j, 4, k))
        g.bartotied = bar(j, 21, 0) = "Tied"
        If j = arraynumber And bar(j, 11, k) = "T" Then g.bartied = True
        g.chordactive(i) = bar(j, 6, k) <> ""
        g.chordvcl(i) = Val(bar(j, 6, k))
        For c = 1 To 6
            g.VAB(i, c) = VclAccBlock(j, c, k)
        Next
    End Sub

End Class
