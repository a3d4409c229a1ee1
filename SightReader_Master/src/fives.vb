''' <summary>
''' Draws a group of five notes on a PictureBox, one per slot 1 to 5, with note heads or chords,
''' stems, ties, accidentals, ledger glyphs, rests, an optional bracket marked 5 and beams. Callers
''' fill the indexed properties for each slot and set the inherited position, length, direction and
''' tie flags, then call drawfives, which reads all of them in one pass. Slot 0 of each array is
''' never read. When an outgoing tie leaves slot 5, drawfives records its side in bartieup, and the
''' incoming arc drawn at the start of drawfives picks its side from that same flag.
''' </summary>
Public Class fives
    Inherits Note

    ''' <summary>
    ''' Rest flag per slot. A resting slot gets a rest glyph instead of a head and stem, and is
    ''' passed over when the beam ends are chosen.
    ''' </summary>
    Dim i1(5) As Boolean
    Dim gr As Boolean
    Dim ac(5) As String
    Dim nn(5) As String
    ''' <summary>
    ''' Tail count. A value of 1 or 2 selects the rest glyph, the flag glyph and the bar-tie width,
    ''' and a value of 2 also adds a second beam.
    ''' </summary>
    Dim tl As Integer
    ''' <summary>
    ''' Y coordinate of the ledger glyph per slot. Zero means no ledger glyph is drawn.
    ''' </summary>
    Dim l(5) As Integer
    ''' <summary>
    ''' Note-head y per slot. drawfives overwrites it with 90 for rests and 77 in slash mode, so any
    ''' caller values in those cases are lost.
    ''' </summary>
    Dim topper(5) As Integer
    ''' <summary>
    ''' A value of "T" ties the slot to the next note. Calls to Me(b, n) with two arguments do not
    ''' reach this property; they resolve to the inherited two-argument default overload.
    ''' </summary>
    Default Overloads Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property
    Dim ti(5) As String


    ''' <summary>
    ''' The index parameter has no declared type, so it is passed as Object and converted when the
    ''' array is indexed.
    ''' </summary>
    Property ledgermore(ByVal index) As Integer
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
    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property


    ''' <summary>
    ''' Draws through CreateGraphics, so the result is painted straight onto the control and is not
    ''' kept when the control repaints.
    ''' </summary>
    Sub drawfives(ByVal nowbox As System.Windows.Forms.PictureBox)
        Dim g As System.Drawing.Graphics
        Dim k As Integer = MyBase.shunt
        Dim p2 As System.Drawing.Pen
        Dim p1 As System.Drawing.Pen
        Dim sstear() As Integer

        ReDim sstear(5)

        g = nowbox.CreateGraphics
        p1 = New System.Drawing.Pen(Color.Black, 1)
        p2 = New System.Drawing.Pen(Color.Black, 2)

        Dim noteposition(5) As Integer
        ' Splits length into four equal gaps. For example, xposition 100 and length 200 give 100,
        ' 150, 200, 250, 300. Quarters that are not whole numbers are rounded when stored as
        ' Integer.
        noteposition(1) = xposition
        noteposition(2) = xposition + (length / 4)
        noteposition(3) = xposition + (length / 4 * 2)
        noteposition(4) = xposition + (length / 4 * 3)
        noteposition(5) = xposition + length




        Dim width As Integer
        Dim twidth As Integer
        Dim tailx As Integer
        Dim taily As Integer
        Dim b As Integer = 1
        Dim c As Integer
        Dim i As Integer

        ' Slash mode always uses down stems.
        If slasher = True Then Up = False


        ' Rests get y 90 whatever the direction, and that value still takes part in the stem-end
        ' search below.
        For b = 1 To 5

            If Up = True And resting(b) Then Me.Top(b) = 90
            If Up = False And resting(b) Then Me.Top(b) = 90

        Next


        ' With stems up, c becomes the smallest y, meaning the highest head, taken across all
        ' slots and each chord's value from field 34. For example, tops 60, 45, 90, 70, 50 give c
        ' = 45.
        If Up = True Then
            c = 1000
            For b = 1 To 5
                If Me.Top(b) < c Then
                    c = Me.Top(b)
                End If
                If chordactive(b) Then
                    If Val(VCL(chordvcl(b), 34)) < c Then c = Val(VCL(chordvcl(b), 34))
                End If


            Next b

        Else
            ' With stems down, c becomes the largest y, using field 35 for chords. Slash mode
            ' first sets every head to 77, so c is at least 77.
            c = 0
            For b = 1 To 5
                If slasher = True Then Me.Top(b) = 77
                If Me.Top(b) > c Then
                    c = Me.Top(b)
                End If
                If chordactive(b) Then
                    If Val(VCL(chordvcl(b), 35)) > c Then c = Val(VCL(chordvcl(b), 35))
                End If
            Next b


        End If

        ' Every stem ends at the same c, so the beams drawn later lie on one straight line.
        For b = 1 To 5
            sstear(b) = c
        Next

        ' Tie width is the note spacing less 3. A spacing of 50 gives 47.
        i = noteposition(2) - noteposition(1) - 3
        ' Bar-tie width is 30 for two tails and 150 otherwise.
        width = 150
        If Me.Tails = 1 Then width = 150
        If Me.Tails = 2 Then width = 30

        twidth = MyBase.length + 13


        ' The incoming tie starts at x = -50, off the left edge, so only its end shows as it
        ' reaches slot 1. Its vertical offset and half-ellipse match the ties for the direction
        ' stored in bartieup.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then g.DrawArc(p2, -50, Me.Top(1) + 45, noteposition(1) + 60, 20, 0, 180)

        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then g.DrawArc(p2, -50, Me.Top(1) + 27, xposition + 60, 20, 180, 180)
        End If

        For b = 1 To 5
            ' Slash mode pins every head to 77 again, this time inside the drawing loop.
            If slasher = True Then Me.Top(b) = 77
            If resting(b) = False Then



                If slasher = True Then
                    drawglyph(g, "I", "gfn2", 19, noteposition(b) + 5, Me.Top(b) + 30)
                End If

                If chordactive(b) = False And slasher = False Then
                    drawglyph(g, "O", "gfn2", 38, noteposition(b), Me.Top(b))
                End If

                ' A chord slot hands its head drawing to chorddraw. The six values are copied from
                ' the inherited two-argument default property.
                If chordactive(b) = True Then

                    Dim chord
                    chord = New chorddraw
                    chord.up = Up
                    chord.chordxpos1 = noteposition(b)
                    chord.notetype = "O"
                    chord.vab(1) = Me(b, 1)
                    chord.vab(2) = Me(b, 2)
                    chord.vab(3) = Me(b, 3)
                    chord.vab(4) = Me(b, 4)
                    chord.vab(5) = Me(b, 5)
                    chord.vab(6) = Me(b, 6)
                    chord.vclnumber = chordvcl(b)
                    ' Only slot 1 can carry the tie coming in from the previous bar, and only slot
                    ' 5 can carry the tie going out. Clearing bartied here uses up the outgoing
                    ' tie.
                    If b = 1 And bartotied Then chord.CHbartotied = True
                    If b = 5 And bartied Then
                        chord.chordtie = True
                        chord.chtiedist = width
                        bartied = False
                    End If
                    If Me.Ties(b) = "T" Then
                        chord.chordtie = True
                        chord.chtiedist = i
                        ' The last slot's tie spans shunt - length - 4, which reaches past the end
                        ' of the group. For example, shunt 250 and length 200 give 46.
                        If b = 5 Then chord.chtiedist = MyBase.shunt - MyBase.length - 4
                    End If
                    chord.drawChords(nowbox)
                End If



                ' Up stems sit at the head's right (x + 20) and run from the shared end to the
                ' head. Down stems sit at x + 8 and run from the head down to the shared end + 90.
                If Up = True Then
                    g.DrawLine(p1, noteposition(b) + 20, sstear(b) + 5, noteposition(b) + 20, Me.Top(b) + 43)
                    If Me.Ties(1) = "T" And chordactive(1) = False Then
                        g.DrawArc(p2, noteposition(1) + 16, Me.Top(1) + 45, i, 20, 0, 180)
                    End If
                    If Me.Ties(2) = "T" And chordactive(2) = False Then
                        g.DrawArc(p2, noteposition(2) + 16, Me.Top(2) + 45, i, 20, 0, 180)
                    End If
                    If Me.Ties(3) = "T" And chordactive(3) = False Then
                        g.DrawArc(p2, noteposition(3) + 16, Me.Top(3) + 45, i, 20, 0, 180)
                    End If
                    If Me.Ties(4) = "T" And chordactive(4) = False Then
                        g.DrawArc(p2, noteposition(4) + 16, Me.Top(4) + 45, i, 20, 0, 180)
                    End If
                    If Me.Ties(5) = "T" And chordactive(5) = False Then
                        g.DrawArc(p2, noteposition(5) + 16, Me.Top(5) + 45, MyBase.shunt - MyBase.length - 4, 20, 0, 180)
                    End If

                    If bartied = True And chordactive(5) = False Then
                        g.DrawArc(p2, noteposition(5) + 16, Me.Top(5) + 45, width, 20, 0, 180)
                        ' Records that the outgoing bar tie was drawn on the up-stem side.
                        bartieup = True
                    End If




                Else
                    g.DrawLine(p1, noteposition(b) + 8, Me.Top(b) + 48, noteposition(b) + 8, sstear(b) + 90)
                    If Me.Ties(1) = "T" And chordactive(1) = False Then
                        g.DrawArc(p2, noteposition(1) + 17, Me.Top(1) + 27, i, 20, 180, 180)
                    End If
                    If Me.Ties(2) = "T" And chordactive(2) = False Then
                        g.DrawArc(p2, noteposition(2) + 17, Me.Top(2) + 27, i, 20, 180, 180)
                    End If
                    If Me.Ties(3) = "T" And chordactive(3) = False Then
                        g.DrawArc(p2, noteposition(3) + 17, Me.Top(3) + 27, i, 20, 180, 180)
                    End If
                    If Me.Ties(4) = "T" And chordactive(4) = False Then
                        g.DrawArc(p2, noteposition(4) + 17, Me.Top(4) + 27, i, 20, 180, 180)
                    End If
                    If Me.Ties(5) = "T" And chordactive(5) = False Then
                        g.DrawArc(p2, noteposition(5) + 17, Me.Top(5) + 27, MyBase.shunt - MyBase.length - 4, 20, 180, 180)
                    End If

                    If bartied = True And chordactive(5) = False Then
                        g.DrawArc(p2, noteposition(5) + 17, Me.Top(5) + 27, width, 20, 180, 180)

                        ' Records that the outgoing bar tie was drawn on the down-stem side.
                        bartieup = False
                    End If


                End If


                ' The ledger glyph's y is the stored ledgermore value itself, not an offset from
                ' the head.
                If Not Me.ledgermore(b) = 0 And slasher = False Then drawglyph(g, "=", "gfn2", 36.25, noteposition(b) - 3, Me.ledgermore(b))




                ' Maps each accidental code to its glyph. Codes not listed here draw nothing.
                If accidental(b) = "n" Then drawglyph(g, "&", "gfn2", 32, noteposition(b) - 10, Me.Top(b) + 25)
                If accidental(b) = "#" Then drawglyph(g, "$", "gfn2", 32, noteposition(b) - 10, Me.Top(b) + 25)
                If accidental(b) = "b" Then drawglyph(g, "%", "gfn2", 32, noteposition(b) - 10, Me.Top(b) + 25)
                If accidental(b) = "^" Then drawglyph(g, "^", "freak", 20, noteposition(b) - 13, Me.Top(b) + 25)
                If accidental(b) = "x" Then drawglyph(g, "x", "gfn2", 25, noteposition(b) - 10, Me.Top(b) + 24)
                ' Note names go at the fixed y of 220, and only for single sounding notes.
                If shownames = True And chordactive(b) = False And resting(b) = False Then drawglyph(g, notenames(b), "freak", 10, noteposition(b) + 5, 220)



            Else
                ' Rest glyphs go at a fixed y for each tail count. Other tail counts draw no rest.
                If Me.Tails = 1 Then drawglyph(g, "S", "gfn2", 36, noteposition(b), 101)
                If Me.Tails = 2 Then drawglyph(g, "T", "gfn2", 36, noteposition(b), 113)
            End If
        Next

        ' NOTE GROUPING

        If grouping = True Then
            ' All sstear entries hold the same c, so these lines are horizontal segments with a
            ' gap at slot 3 for the numeral, plus short end hooks.
            If Up = True Then
                g.DrawLine(p1, noteposition(1) + 20, sstear(1) - 5, noteposition(3) + 13, sstear(2) - 5)
                g.DrawLine(p1, noteposition(3) + 27, sstear(1) - 5, noteposition(5) + 20, sstear(3) - 5)
                g.DrawLine(p1, noteposition(1) + 20, sstear(1) - 5, noteposition(1) + 20, sstear(1) - 1)
                g.DrawLine(p1, noteposition(5) + 20, sstear(5) - 5, noteposition(5) + 20, sstear(5) - 1)
                drawglyph(g, "5", "arial", 8, noteposition(3) + 15, sstear(3) - 13)
            Else
                g.DrawLine(p1, noteposition(1) + 8, sstear(1) + 100, noteposition(3) + 3, sstear(2) + 100)
                g.DrawLine(p1, noteposition(3) + 17, sstear(1) + 100, noteposition(5) + 8, sstear(3) + 100)
                g.DrawLine(p1, noteposition(1) + 8, sstear(1) + 100, noteposition(1) + 8, sstear(3) + 96)
                g.DrawLine(p1, noteposition(5) + 8, sstear(1) + 100, noteposition(5) + 8, sstear(3) + 96)
                drawglyph(g, "5", "arial", 8, noteposition(3) + 5, sstear(3) + 94)
            End If


        End If

        ' DRAW LINES THING


        p1.Dispose()
        ' A 6-pixel pen is used for the beams.
        p1 = New System.Drawing.Pen(Color.Black, 6)
        Dim tqt As String = ""
        c = 1
        i = 5

        ' c becomes the first sounding note and i the last. If all five rest, both stop at 5 on a
        ' rest, so no flag or second beam is drawn and the main beam has no length.
        While c < 5 And resting(c) = True
            c += 1

        End While
        While i > c And resting(i) = True
            i -= 1

        End While


        ' The stub length is half the spacing plus 1. A spacing of 50 gives 26, so a stub reaches
        ' just past the midpoint between notes.
        twidth = ((noteposition(2) - noteposition(1)) / 2) + 1
        If Me.Tails = 1 Then tqt = ":"


        For b = 1 To 5
            If Up = True Then

                If Me.Tails = 1 Then
                    tqt = "8"
                    tailx = 12
                    taily = -8

                End If


                If Me.Tails = 2 Then
                    tqt = ":"
                    tailx = 8
                    taily = -12

                End If


                ' A flag is drawn only when a single note sounds (c = i). Beamed groups get no
                ' flag.
                If resting(c) = False And c = i Then drawglyph(g, tqt, "gfn2", 38, noteposition(c) + tailx, sstear(1) + taily)

                ' The main beam joins the first and last sounding stems at the stem-end height.
                ' When c = i, it has no length.
                g.DrawLine(p1, noteposition(c) + 20, sstear(1) + 5, noteposition(i) + 20, sstear(1) + 5)

            Else
                If Me.Tails = 1 Then
                    tqt = ","
                    tailx = 0
                    taily = 50

                End If


                If Me.Tails = 2 Then
                    tqt = "-"
                    tailx = 0
                    taily = 50

                End If


                If resting(c) = False And c = i Then drawglyph(g, tqt, "gfn2", 38, noteposition(c) + tailx, sstear(1) + taily)
                g.DrawLine(p1, noteposition(c) + 8, sstear(1) + 90, noteposition(i) + 8, sstear(1) + 90)
            End If


            ' The second beam is built from stubs. The first sounding slot reaches right, the last
            ' reaches left, and each sounding slot between them spans both sides. Rests inside the
            ' range get no segment, which leaves gaps.
            If Me.Tails = 2 Then
                If resting(c) = False Then

                    If Up = True Then

                        If b = c And Not c = i Then g.DrawLine(p1, noteposition(c) + 20, sstear(1) + 12, noteposition(c) + 20 + twidth, sstear(1) + 12)
                        If b = i And Not c = i Then g.DrawLine(p1, noteposition(i) + 20, sstear(1) + 12, noteposition(i) + 20 - twidth, sstear(1) + 12)
                        If b > c And b < i Then
                            If resting(b) = False Then g.DrawLine(p1, noteposition(b) + 20 - twidth, sstear(1) + 12, noteposition(b) + 20 + twidth, sstear(1) + 12)
                        End If

                    Else

                        If b = c And Not c = i Then g.DrawLine(p1, noteposition(c) + 8, sstear(1) + 83, noteposition(c) + 8 + twidth, sstear(1) + 83)

                        If b = i And Not c = i Then g.DrawLine(p1, noteposition(i) + 8, sstear(1) + 83, noteposition(i) + 8 - twidth, sstear(1) + 83)

                        If b > c And b < i Then
                            If resting(b) = False Then g.DrawLine(p1, noteposition(b) + 8 - twidth, sstear(1) + 83, noteposition(b) + 8 + twidth, sstear(1) + 83)
                        End If

                    End If
                End If
            End If
        Next
        ' Frees the 6-pixel pen, the 2-pixel pen and the Graphics object.
        p1.Dispose()
        p2.Dispose()
        g.Dispose()


    End Sub

End Class
