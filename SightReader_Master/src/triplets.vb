' Draws a group of three notes onto a PictureBox. Per-note state sits in arrays behind indexed
' properties, and drawtriplets reads only slots 1 to 3. drawtriplets spaces the notes across the
' inherited length and finds one stem end that all three share. It then draws each note's head or
' chord, stem, ties, accidental and ledger glyph, an optional bracket marked 3, and last the
' beams. It reads and updates tie flags inherited from Note (bartied, bartotied, bartieup), so one
' draw can leave tie state that later code sees.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Public Class triplets
    Inherits Note

    ''' <summary>
    ''' Rest flag for each note, behind resting. A rest gets a rest glyph instead of a head, stem
    ''' and accidental, and it is skipped when the beam's ends are found.
    ''' </summary>
    Private i1(3) As Boolean
    Private gr As Boolean
    ''' <summary>
    ''' When True, drawtriplets adds a bracket with a 3 in it, above the group when stems are up and
    ''' below it when stems are down.
    ''' </summary>
    Public Property grouping() As Boolean
        Get
            Return gr
        End Get
        Set(ByVal value As Boolean)
            gr = value
        End Set
    End Property
    Private ac(3) As String
    Private nn(3) As String
    Private tl As Integer
    ''' <summary>
    ''' Only 1 and 2 are handled. They pick the rest glyph, the flag glyph and the width of the tie
    ''' across the bar line, and 2 also draws a second beam.
    ''' </summary>
    Public Property Tails() As Integer
        Get
            Return tl
        End Get
        Set(ByVal value As Integer)
            tl = value
        End Set
    End Property


    ''' <summary>
    ''' Head y position for each note. The smallest (stems up) or the largest (stems down) sets the
    ''' stem end that all three notes share.
    ''' </summary>
    Private topper(3) As Integer
    ''' <summary>
    ''' Y position of each note's ledger glyph; zero means no ledger glyph is drawn.
    ''' </summary>
    Private l(3) As Integer
    Private ti(3) As String

    ''' <summary>
    ''' Default property, so obj(i) reads note i's tie mark, and "T" draws a tie arc after that
    ''' note. The index is untyped and is converted at run time.
    ''' </summary>
    Default Public Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Accidental code for a single note. drawtriplets maps n, #, b, ^ and x to glyphs and ignores
    ''' any other value. The two-argument accidental used for chords is a different overload.
    ''' </summary>
    Public Overloads Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Drawn at y 220 when shownames is set, and only for notes that are neither rests nor chords.
    ''' </summary>
    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property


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
    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

    ''' <summary>
    ''' CreateGraphics draws straight onto the control surface, so the picture is lost whenever the
    ''' control repaints and must be drawn again.
    ''' </summary>
    Public Sub drawtriplets(ByVal nowbox As PictureBox)
        Dim barchen As Integer = shunt
        Dim x64 As Pen
        Dim gratis As Graphics
        gratis = nowbox.CreateGraphics
        x64 = New Pen(Color.Black, 1)
        Dim x68 As Pen
        x68 = New Pen(Drawing.Color.Black, 2)
        ' Start, midpoint and end of the inherited length. For example, xposition 100 and length
        ' 60 give 100, 130 and 160.
        Dim xpos(3) As Integer
        xpos(1) = xposition
        xpos(2) = xposition + (length / 2)
        xpos(3) = xposition + length
        Dim m As Integer
        Dim topper As Integer
        Dim z1 As Integer
        ' Slash notation forces stems down, and the loops below set every Top to 77, overwriting
        ' the stored positions.
        If slasher = True Then Up = False
        For m = 1 To 3
            If Up = True And resting(m) = True Then topper = 90
            If Up = False And resting(m) = True Then topper = 90
        Next
        Dim z(3) As Integer
        ' With stems up, topper becomes the smallest Top, and each chord's VCL field 34 is checked
        ' too. Tops of 60, 80 and 70 give 60, so the stems reach above the highest head.
        If Up = True Then
            topper = 1000
            For m = 1 To 3
                If slasher = True Then Top(m) = 77
                If Top(m) < topper Then topper = Top(m)

                If chordactive(m) = True Then
                    If Val(VCL(chordvcl(m), 34)) < topper Then
                        topper = Val(VCL(chordvcl(m), 34))
                    End If
                End If
            Next
        Else
            ' With stems down, the largest Top wins, and chord field 35 is checked instead.
            topper = 0
            For m = 1 To 3

                If slasher = True Then Top(m) = 77
                If Top(m) > topper Then topper = Top(m)
                If chordactive(m) = True Then

                    If Val(VCL(chordvcl(m), 35)) > topper Then
                        topper = Val(VCL(chordvcl(m), 35))
                    End If
                End If
            Next
        End If
        ' Every note gets the same stem end, which keeps the main beam level.
        For m = 1 To 3
            z(m) = topper
        Next
        ' Width of a tie arc between neighbouring notes: the spacing minus 3, so a spacing of 30
        ' gives 27.
        z1 = xpos(2) - xpos(1) - 3

        Dim i2 As Integer

        ' Width of the tie that crosses the bar line from note 3.
        i2 = 50
        If Tails = 1 Then i2 = 150
        If Tails = 2 Then i2 = 30

        Dim rm As Integer
        rm = length + 13
        ' Tie coming in from before the bar: an arc from x -50 to note 1. A 0-to-180 sweep is the
        ' lower half of the ellipse (below the heads) and 180-to-180 is the upper half.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then gratis.DrawArc(x68, -50, Top(1) + 45, xpos(1) + 60, 20, 0, 180)
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then gratis.DrawArc(x68, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
        End If

        Dim sec As Integer
        For sec = 1 To 3
            If resting(sec) = False Then
                If slasher = True Then drawglyph(gratis, "I", "gfn2", 19, xpos(sec) + 5, Top(sec) + 30)
                If slasher = False Then
                    If chordactive(sec) = False Then
                        drawglyph(gratis, "O", "gfn2", 38, xpos(sec), Top(sec))
                    End If

                    If chordactive(sec) = True Then

                        ' Chord notes go to a late-bound chorddraw, which gets the chord's six
                        ' accidentals and its tie settings.
                        Dim vcl1 As Object = New chorddraw

                        vcl1.up = Up
                        vcl1.chordxpos1 = xpos(sec)
                        vcl1.notetype = "O"
                        vcl1.vab(1) = Me.accidental(sec, 1)
                        vcl1.vab(2) = Me.accidental(sec, 2)
                        vcl1.vab(3) = Me.accidental(sec, 3)
                        vcl1.vab(4) = Me.accidental(sec, 4)
                        vcl1.vab(5) = Me.accidental(sec, 5)
                        vcl1.vab(6) = Me.accidental(sec, 6)
                        vcl1.vclnumber = Me.chordvcl(sec)
                        If sec = 1 And bartotied = True Then vcl1.CHbartotied = True
                        If sec = 3 And bartied = True Then
                            vcl1.chordtie = True
                            vcl1.chtiedist = i2
                            bartied = False
                        End If
                        If Me.ties(sec) = "T" Then
                            vcl1.chordtie = True
                            vcl1.chtiedist = shunt - length
                        End If
                        vcl1.drawChords(nowbox)
                    End If
                End If

                ' Stems up run at x+20 from the shared end z+5 down to the head, and ties curve
                ' below the heads. Each pass redraws the tie arcs for all three notes, not just
                ' note sec.
                If Up = True Then


                    gratis.DrawLine(x64, xpos(sec) + 20, z(sec) + 5, xpos(sec) + 20, Top(sec) + 43)
                    If ties(1) = "T" And chordactive(1) = False Then gratis.DrawArc(x68, xpos(1) + 16, Top(1) + 45, z1, 20, 0, 180)
                    If ties(2) = "T" And chordactive(2) = False Then gratis.DrawArc(x68, xpos(2) + 16, Top(2) + 45, z1, 20, 0, 180)
                    If ties(3) = "T" And chordactive(3) = False Then gratis.DrawArc(x68, xpos(3) + 16, Top(3) + 45, shunt - length, 20, 0, 180)

                    If bartied = True And chordactive(3) = False Then
                        gratis.DrawArc(x68, xpos(3) + 16, Top(3) + 45, i2, 20, 0, 180)
                        ' Records the side the outgoing tie took; the incoming-tie check at the
                        ' top of this method reads this flag.
                        bartieup = True
                    End If
                Else


                    ' Stems down hang at x+8 from the head to z+90, and ties curve above the
                    ' heads.
                    gratis.DrawLine(x64, xpos(sec) + 8, Top(sec) + 48, xpos(sec) + 8, z(sec) + 90)


                    If ties(1) = "T" And chordactive(1) = False Then gratis.DrawArc(x68, xpos(1) + 17, Top(1) + 27, z1, 20, 180, 180)
                    If ties(2) = "T" And chordactive(2) = False Then gratis.DrawArc(x68, xpos(2) + 17, Top(2) + 27, z1, 20, 180, 180)
                    If ties(3) = "T" And chordactive(3) = False Then gratis.DrawArc(x68, xpos(3) + 17, Top(3) + 27, shunt - length, 20, 180, 180)
                    If bartied = True And chordactive(3) = False Then
                        gratis.DrawArc(x68, xpos(3) + 17, Top(3) + 27, i2, 20, 180, 180)
                        bartieup = False
                    End If
                End If

                ' Slash notes never get a ledger glyph. For other notes it is drawn at the stored
                ' y itself, not at an offset from Top.
                If ledgermore(sec) <> 0 And slasher = False Then drawglyph(gratis, "=", "gfn2", 36.25F, xpos(sec) - 3, ledgermore(sec))

                If accidental(sec) = "n" Then drawglyph(gratis, "&", "gfn2", 32, xpos(sec) - 10, Top(sec) + 25)
                If accidental(sec) = "#" Then drawglyph(gratis, "$", "gfn2", 32, xpos(sec) - 10, Top(sec) + 25)
                If accidental(sec) = "b" Then drawglyph(gratis, "%", "gfn2", 32, xpos(sec) - 10, Top(sec) + 25)
                If accidental(sec) = "^" Then drawglyph(gratis, "^", "freak", 20, xpos(sec) - 13, Top(sec) + 25)
                If accidental(sec) = "x" Then drawglyph(gratis, "x", "gfn2", 25, xpos(sec) - 10, Top(sec) + 24)
                If shownames And chordactive(sec) = False And resting(sec) = False Then drawglyph(gratis, notenames(sec), "freak", 10, xpos(sec) + 5, 220)
            Else
                ' Each rest is drawn at a fixed height, whatever its Top; a Tails value other than
                ' 1 or 2 draws no rest.
                If Tails = 1 Then drawglyph(gratis, "S", "gfn2", 36, xpos(sec), 101)
                If Tails = 2 Then drawglyph(gratis, "T", "gfn2", 36, xpos(sec), 113)
            End If

        Next

        ' The bracket has a gap around the middle note where the 3 sits, and short hooks at both
        ' ends that point toward the notes.
        If grouping = True Then
            If Up = True Then
                gratis.DrawLine(x64, xpos(1) + 20, z(1) - 5, xpos(2) + 13, z(3) - 5)
                gratis.DrawLine(x64, xpos(2) + 27, z(1) - 5, xpos(3) + 20, z(3) - 5)
                gratis.DrawLine(x64, xpos(1) + 20, z(1) - 5, xpos(1) + 20, z(3) - 1)
                gratis.DrawLine(x64, xpos(3) + 20, z(1) - 5, xpos(3) + 20, z(3) - 1)
                drawglyph(gratis, "3", "arial", 8, xpos(2) + 15, z(3) - 13)
            Else
                gratis.DrawLine(x64, xpos(1) + 8, z(1) + 100, xpos(2) + 3, z(3) + 100)
                gratis.DrawLine(x64, xpos(2) + 17, z(1) + 100, xpos(3) + 8, z(3) + 100)
                gratis.DrawLine(x64, xpos(1) + 8, z(1) + 100, xpos(1) + 8, z(3) + 96)
                gratis.DrawLine(x64, xpos(3) + 8, z(1) + 100, xpos(3) + 8, z(3) + 96)
                drawglyph(gratis, "3", "arial", 8, xpos(2) + 5, z(3) + 94)
            End If
        End If


        x64.Dispose()
        ' Beams use a 6-pixel pen. The 1-pixel pen is disposed before the variable is reused.
        x64 = New Pen(Color.Black, 6)

        Dim onto As String
        onto = ""
        Dim high As Integer
        Dim low As Integer
        Dim dx As Integer
        Dim dy As Integer
        ' high and low become the first and last notes that are not rests. For example, if note 1
        ' rests they are 2 and 3.
        high = 1
        low = 3

        ' If all three rest, high and low both stop at 3 on a rest, so no flag or second beam is
        ' drawn and the main beam has no length.
        While high < 3 And resting(high) = True
            high = high + 1
        End While

        While low > high And resting(low) = True
            low = low - 1
        End While

        ' Half the spacing plus one. With a spacing of 30 this gives 16, so neighbouring
        ' second-beam pieces overlap by 2 pixels and read as one line.
        rm = (xpos(2) - xpos(1)) / 2 + 1

        If Tails = 1 Then onto = ":"

        Dim ff As Integer
        For ff = 1 To 3
            If Up = True Then
                If Tails = 1 Then onto = "8" : dx = 12 : dy = -8
                If Tails = 2 Then onto = ":" : dx = 8 : dy = -12
                ' A flag is drawn only when a single note sounds (high = low). Otherwise the main
                ' beam joins high to low, and it is redrawn the same way on each pass of ff.
                If resting(high) = False And high = low Then drawglyph(gratis, onto, "gfn2", 38, xpos(high) + dx, z(1) + dy)

                gratis.DrawLine(x64, xpos(high) + 20, z(1) + 5, xpos(low) + 20, z(1) + 5)


            Else
                If Tails = 1 Then onto = "," : dx = 0 : dy = 50
                If Tails = 2 Then onto = "-" : dx = 0 : dy = 50
                If resting(high) = False And high = low Then drawglyph(gratis, onto, "gfn2", 38, xpos(high) + dx, z(1) + dy)
                gratis.DrawLine(x64, xpos(high) + 8, z(1) + 90, xpos(low) + 8, z(1) + 90)

            End If

            ' Second beam, 7 pixels inside the main one. The first sounding note gets a piece
            ' running right, the last gets one running left, and each sounding note between them
            ' gets a full piece, so a resting middle note leaves a gap.
            If Tails = 2 Then
                If resting(high) = False Then

                    If Up = True Then
                        If ff = high And high <> low Then gratis.DrawLine(x64, xpos(high) + 20, z(1) + 12, xpos(high) + 20 + rm, z(1) + 12)
                        If ff = low And high <> low Then gratis.DrawLine(x64, xpos(low) + 20, z(1) + 12, xpos(low) + 20 - rm, z(1) + 12)
                        If ff > high And ff < low And Not resting(ff) Then gratis.DrawLine(x64, xpos(ff) + 20 - rm, z(1) + 12, xpos(ff) + 20 + rm, z(1) + 12)
                    Else

                        If ff = high And high <> low Then gratis.DrawLine(x64, xpos(high) + 8, z(1) + 83, xpos(high) + 8 + rm, z(1) + 83)
                        If ff = low And high <> low Then gratis.DrawLine(x64, xpos(low) + 8, z(1) + 83, xpos(low) + 8 - rm, z(1) + 83)
                        If ff > high And ff < low And Not resting(ff) Then gratis.DrawLine(x64, xpos(ff) + 8 - rm, z(1) + 83, xpos(ff) + 8 + rm, z(1) + 83)
                    End If
                End If
            End If

        Next

        ' Both pens and the Graphics object are created in this method and are released here.
        x64.Dispose()
        x68.Dispose()
        gratis.Dispose()

    End Sub
End Class
