''' <summary>
''' Draws a group of three notes, joined by bracket lines and a "3", onto a PictureBox. Each slot
''' has its own rest flag, top y, ledger y, accidental, name and tie held in arrays, and the drawing
''' reads only slots 1 to 3. drawtripleCrotchets first finds one beam y for all slots. It then
''' spaces the slots across length and draws each head, stem, tie, ledger and accidental, and
''' finishes with the bracket on the stem side. Chord slots are handed to a late-bound chorddraw
''' object. The method writes the inherited Up, bartied and bartieup and the stored Top values, so
''' those changes outlast the call.
''' </summary>
Public Class tripleCrotchets
    Inherits Note
    Private i1(3) As Boolean
    Private gr As Boolean
    Private ac(3) As String
    Private nn(3) As String
    Private tl As Integer
    Private l(3) As Integer
    Private topper(3) As Integer
    Private ti(3) As String
    ''' <summary>
    ''' The indexed properties take an untyped index and read the arrays directly, so an index
    ''' outside 0 to 3 throws.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property
    Public Property resting(ByVal index) As Boolean
        Get
            Return i1(index)

        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property
    Public Property Tails() As Integer
        Get
            Return tl
        End Get
        Set(ByVal value As Integer)
            tl = value
        End Set
    End Property

    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property
    Public Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property

    Public Property grouping() As Boolean
        Get
            Return gr

        End Get
        Set(ByVal value As Boolean)
            gr = value
        End Set
    End Property
    ''' <summary>
    ''' This is the Default property, so indexing an instance as obj(i) reads this tie string.
    ''' </summary>
    Default Public Overloads Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property
    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value

        End Set
    End Property
    Public Sub drawtripleCrotchets(ByVal nowbox As PictureBox)
        Dim trg2 As Graphics
        Dim pen1 As System.Drawing.Pen
        Dim pen2 As Pen
        pen2 = New Pen(Color.Black, 2)
        pen1 = New System.Drawing.Pen(Color.Black, 1)

        trg2 = nowbox.CreateGraphics()
        Dim notex(3) As Integer
        Dim beamq(3) As Integer
        Dim notey As Integer = 100
        Const gs = 12
        ' Slash notation always goes through the Up False branches.
        If slasher = True Then
            Up = False
        End If
        Dim ypos As Integer
        ' Finds one shared beam y. With Up False it is the smallest Top, starting from 1000; with
        ' Up True it is the largest, starting from 0. Chord slots also add Val of VCL column 34 or
        ' 35. For example, tops 120, 90 and 110 with Up False give 90. Val returns 0 for text with
        ' no leading number, and that 0 would win the minimum.
        If Up = False Then
            ypos = 1000
            Dim top1 As Integer = 1
            Do Until top1 > 3
                If Top(top1) < ypos Then ypos = Top(top1)
                If chordactive(top1) = True Then
                    If Val(VCL(chordvcl(top1), 34)) < ypos Then ypos = Val(VCL(chordvcl(top1), 34))

                End If
                top1 += 1
            Loop
        Else
            ypos = 0
            Dim top1 As Integer = 1
            Do Until top1 > 3
                If Top(top1) > ypos Then ypos = Top(top1)
                If chordactive(top1) = True Then
                    If Val(VCL(chordvcl(top1), 35)) > ypos Then ypos = Val(VCL(chordvcl(top1), 35))
                End If
                top1 += 1
            Loop
        End If
        ' All three beamq entries get the same value, so the beam and the bracket stay level.
        Dim n As Integer = 1
        Do Until n > 3
            beamq(n) = ypos
            n += 1
        Loop
        Dim xpos(3) As Integer
        'new pos code
        xpos(1) = xposition
        ' Slots are spaced evenly across length: xposition 100 and length 120 give 100, 160 and
        ' 220. length / 2 is a Double that is rounded back to Integer, so a length of 121 gives
        ' 60.
        xpos(2) = xposition + (length / 2)
        xpos(3) = xposition + length
        ' Incoming tie from the previous bar, placed from Top(1). It is skipped when the first
        ' slot is a chord.
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                trg2.DrawArc(pen2, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                trg2.DrawArc(pen2, -50, Top(1) + 45, xpos(1) + 60, 20, 0, 180)
            End If
        End If
        Dim beamlength As Integer = length - 9
        Dim f As Integer = 1
        Do Until f > 3

            ' This writes the stored Top, so the 77 persists, but the beam y was already taken
            ' from the earlier Top values.
            If slasher = True Then Top(f) = 77
            If resting(f) = False Then
                If slasher = True Then
                    drawglyph(trg2, "I", "gfn2", 19, xpos(f) + 5, Top(f) + 30)

                End If
                If slasher = False Then

                    If chordactive(f) = True Then drawglyph(trg2, "O", "gfn2", 38, xpos(f), Top(f))
                    If chordactive(f) = True Then
                        Dim chorden As Object = New chorddraw
                        If Up = True Then chorden.up = False
                        If Up = False Then chorden.up = True

                        chorden.chordxpos1 = xpos(f)
                        chorden.notetype = "O"
                        chorden.vab(1) = Me.Ties(f, 1)
                        chorden.vab(2) = Me.Ties(f, 2)
                        chorden.vab(3) = Me.Ties(f, 3)
                        chorden.vab(4) = Me.Ties(f, 4)
                        chorden.vab(5) = Me.Ties(f, 5)
                        chorden.vab(6) = Me.Ties(f, 6)
                        chorden.vclnumber = Me.chordvcl(f)
                        ' A bar-crossing tie on the last chord slot uses width 150 and clears
                        ' bartied. If Ties(f) is "T" below, it then overrides the width with 63,
                        ' or with shunt - length on slot 3.
                        If f = 1 And bartotied = True Then chorden.CHbartotied = True
                        If f = 3 And bartied = True Then
                            chorden.chordtie = True
                            chorden.chtiedist = 150
                            bartied = False
                        End If
                        If Ties(f) = "T" Then
                            chorden.chordtie = True
                            chorden.chtiedist = 63
                            If f = 3 Then chorden.chtiedist = shunt - length
                        End If
                        chorden.drawChords(nowbox)

                    End If

                End If

                If chordactive(f) = False And slasher = False Then
                    drawglyph(trg2, "O", "gfn2", 38, xpos(f), Top(f))

                End If

                ' With Up False, the stem is at xpos+20 from beamq+5 to Top+43, and the ties curve
                ' below. These tie checks use fixed slots 1 to 3 rather than f, so they run on
                ' every non-rest pass. The last slot's tie is shunt - length - 10 wide; for
                ' example, shunt 300 and length 120 give 170.
                If Up = False Then
                    trg2.DrawLine(pen1, xpos(f) + 20, beamq(f) + 5, xpos(f) + 20, Top(f) + 43)
                    If Ties(1) = "T" And chordactive(1) = False Then
                        trg2.DrawArc(pen2, xpos(1) + 16, Top(1) + 45, 63, 20, 0, 180)
                    End If
                    If Ties(2) = "T" And chordactive(2) = False Then
                        trg2.DrawArc(pen2, xpos(2) + 16, Top(2) + 45, 63, 20, 0, 180)
                    End If
                    If Ties(3) = "T" And chordactive(3) = False Then
                        trg2.DrawArc(pen2, xpos(3) + 16, Top(3) + 45, shunt - length - 10, 20, 0, 180)
                    End If
                    ' Unlike the chord branch, this leaves bartied set, and it records the side in
                    ' bartieup for the next incoming-tie check.
                    If bartied = True And chordactive(3) = False Then
                        trg2.DrawArc(pen2, xpos(3) + 16, Top(3) + 45, 150, 20, 0, 180)
                        bartieup = True
                    End If
                End If
                If Up = True Then

                    ' With Up True, the stem is at xpos+8 from Top+48 to beamq+90, and the ties
                    ' curve above.
                    trg2.DrawLine(pen1, xpos(f) + 8, Top(f) + 48, xpos(f) + 8, beamq(f) + 90)
                    If Ties(1) = "T" And chordactive(1) = False Then
                        trg2.DrawArc(pen2, xpos(1) + 17, Top(1) + 27, 63, 20, 180, 180)
                    End If
                    If Ties(2) = "T" And chordactive(2) = False Then
                        trg2.DrawArc(pen2, xpos(2) + 17, Top(2) + 27, 63, 20, 180, 180)
                    End If
                    If Ties(3) = "T" And chordactive(3) = False Then
                        trg2.DrawArc(pen2, xpos(3) + 17, Top(3) + 27, shunt - length - 10, 20, 180, 180)
                    End If
                    If bartied = True And chordactive(3) = False Then
                        trg2.DrawArc(pen2, xpos(3) + 17, Top(3) + 27, 150, 20, 180, 180)
                        bartieup = False
                    End If
                End If


                ' ledgermore is an absolute y position, and 0 means none. Accidentals below are
                ' only reached for slots that are not rests.
                If ledgermore(f) <> 0 And slasher = False Then
                    drawglyph(trg2, "=", "gfn2", 36.25, xpos(f) - 3, ledgermore(f))
                End If
                If accidental(f) = "n" Then
                    drawglyph(trg2, "&", "gfn2", 32, xpos(f) - 10, Top(f) + 25)
                End If
                If accidental(f) = "#" Then
                    drawglyph(trg2, "$", "gfn2", 32, xpos(f) - 10, Top(f) + 25)
                End If
                If accidental(f) = "b" Then
                    drawglyph(trg2, "%", "gfn2", 32, xpos(f) - 10, Top(f) + 25)
                End If
                If accidental(f) = "^" Then
                    drawglyph(trg2, "^", "freak", 20, xpos(f) - 13, Top(f) + 25)
                End If
                If accidental(f) = "x" Then
                    drawglyph(trg2, "x", "gfn2", 25, xpos(f) - 10, Top(f) + 24)
                End If

                If shownames = True And chordactive(f) = False And resting(f) = False Then drawglyph(trg2, notenames(f), "freak", 10, xpos(f) + 5, 220)

            Else
                ' Rests ignore Top and sit at a fixed y of 104.
                drawglyph(trg2, "R", "gfn2", 36, xpos(f), 104)

            End If
            f += 1
        Loop
        Dim subbed As Boolean
        ' The bracket sits on the beam side as two segments at beamq-5, leaving a gap near xpos(2)
        ' for the "3", with 4 px hooks at both ends. With ypos 90, the segments sit at 85 and the
        ' hooks reach 89.
        If Up = False Then
            trg2.DrawLine(pen1, xpos(1) + 20, beamq(1) - 5, xpos(2) + 13, beamq(3) - 5)
            trg2.DrawLine(pen1, xpos(2) + 27, beamq(1) - 5, xpos(3) + 20, beamq(3) - 5)
            trg2.DrawLine(pen1, xpos(1) + 20, beamq(1) - 5, xpos(1) + 20, beamq(3) - 1)
            trg2.DrawLine(pen1, xpos(3) + 20, beamq(1) - 5, xpos(3) + 20, beamq(3) - 1)
            drawglyph(trg2, "3", "arial", 8, xpos(2) + 15, beamq(3) - 13)
        End If
        ' Up True puts the bracket at beamq+100, 10 px past the stem ends at beamq+90, with hooks
        ' back to +96.
        If Up = True Then
            trg2.DrawLine(pen1, xpos(1) + 8, beamq(1) + 100, xpos(2) + 3, beamq(3) + 100)
            trg2.DrawLine(pen1, xpos(2) + 17, beamq(1) + 100, xpos(3) + 8, beamq(3) + 100)
            trg2.DrawLine(pen1, xpos(1) + 8, beamq(1) + 100, xpos(1) + 8, beamq(3) + 96)
            trg2.DrawLine(pen1, xpos(3) + 8, beamq(1) + 100, xpos(3) + 8, beamq(3) + 96)
            drawglyph(trg2, "3", "arial", 8, xpos(2) + 5, beamq(3) + 94)

        End If

        pen1.Dispose()
        pen2.Dispose()
        trg2.Dispose()
    End Sub

End Class
