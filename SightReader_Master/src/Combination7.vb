''' <summary>
''' Draws a group of four evenly spaced note positions onto a PictureBox, keeping per-position data
''' in parallel 1-based arrays exposed through indexed properties. Callers fill ties, ledgers,
''' rests, tops, accidentals and names, then call drawCombination7. That method picks one shared
''' stem end from the tops and any chord extents, and draws each position as a rest, a notehead, a
''' slash stem or a chorddraw object. It then draws a thick line over all four stems, a second thick
''' line over the first three, and a bracket marked 3. It also changes the inherited bartied and
''' bartieup fields, and it overwrites Top when slasher is set.
''' </summary>
Public Class Combination7
    Inherits Note
    ''' <summary>
    ''' Each array declared (4) has indices 0 to 4, but the drawing code only reads 1 to 4, so slot
    ''' 0 is never drawn.
    ''' </summary>
    Private rests(4) As Boolean
    Private accs(4) As String
    Private nn(4) As String
    Private numtails As Integer
    Private ledgers(4) As Integer
    Private topper(4) As Integer
    Private tiemarks(4) As String
    ''' <summary>
    ''' The index parameter has no type, so it is an Object and is converted at run time. Any index
    ''' outside 0 to 4 throws IndexOutOfRangeException, here and in the other indexed properties. A
    ''' slot holding "T" makes drawCombination7 draw a tie from that position.
    ''' </summary>
    Default Public Property Ties(ByVal index) As String
        Get
            Return Me.tiemarks(index)
        End Get
        Set(ByVal value As String)
            Me.tiemarks(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the y coordinate passed to the ledger glyph, and 0 means no ledger is drawn.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return Me.ledgers(index)
        End Get
        Set(ByVal value As Integer)
            Me.ledgers(index) = value
        End Set
    End Property

    Public Property resting(ByVal index) As Boolean
        Get
            Return Me.rests(index)
        End Get
        Set(ByVal value As Boolean)
            Me.rests(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the rest glyph for resting positions, and only the values 1 and 2 draw anything.
    ''' </summary>
    Public Property Tails() As Integer
        Get
            Return numtails
        End Get
        Set(ByVal Value As Integer)
            numtails = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the y offset for the notehead at each position, and drawCombination7 sets it to 77
    ''' when slasher is on.
    ''' </summary>
    Public Property Top(ByVal index) As Integer
        Get
            Return Me.topper(index)
        End Get
        Set(ByVal value As Integer)
            Me.topper(index) = value
        End Set
    End Property

    Public Property accidental(ByVal index) As String
        Get
            Return Me.accs(index)
        End Get
        Set(ByVal value As String)
            Me.accs(index) = value
        End Set
    End Property

    Public Property notenames(ByVal index) As String
        Get
            Return Me.nn(index)
        End Get
        Set(ByVal value As String)
            Me.nn(index) = value
        End Set
    End Property

    Public Sub drawCombination7(ByVal nowbox As PictureBox)


        Dim shunterz As Integer = shunt
        Dim minlocy As Integer
        Dim myGraphic As Graphics = nowbox.CreateGraphics
        Dim myPen1 As Pen = New Pen(System.Drawing.Color.Black, 1)
        Dim bPen As Pen = New Pen(System.Drawing.Color.Black, 2)
        Dim i As Integer
        Dim ed(4) As Integer
        Dim xposer(4) As Integer
        ' Length divided by 3 is floating division, and each result is rounded when stored as an
        ' Integer. For example, xposition 100 with length 100 gives 100, 133, 167 and 200.
        xposer(1) = xposition
        xposer(2) = xposition + (length / 3)
        xposer(3) = xposition + ((length / 3) * 2)
        xposer(4) = xposition + length
        Dim widther As Integer
        Dim chorang As Object

        ' Slash notation always uses down stems.
        If slasher = True Then Up = False
        If Up = True Then
            ' With up stems, the shared stem end is the smallest top, which also takes chord
            ' column 34 into account. For example, tops of 60, 50, 70 and 55 give 50.
            minlocy = 1000
            For i = 1 To 4
                If Top(i) < minlocy Then minlocy = Top(i)
                If chordactive(i) Then
                    If Val(VCL(chordvcl(i), 34)) < minlocy Then minlocy = Val(VCL(chordvcl(i), 34))
                End If
            Next
        Else
            ' With down stems, it is the largest top or chord column 35 value, and with slasher
            ' set every top becomes 77.
            minlocy = 0
            For i = 1 To 4
                If slasher = True Then Top(i) = 77
                If Top(i) > minlocy Then minlocy = Top(i)
                If chordactive(i) Then
                    If Val(VCL(chordvcl(i), 35)) > minlocy Then minlocy = Val(VCL(chordvcl(i), 35))
                End If
            Next
        End If
        ' Every stem ends at the same y, so the thick lines drawn later are horizontal.
        For i = 1 To 4
            ed(i) = minlocy
        Next

        ' A tie arriving from the previous bar is drawn from x -50, off the left edge. Chord
        ' positions skip it here because chorddraw receives CHbartotied instead.
        If bartieup Then
            If bartotied And chordactive(1) = False Then
                myGraphic.DrawArc(bPen, -50, Top(1) + 45, xposer(1) + 60, 20, 0, 180)
            End If
        End If
        If Not bartieup Then
            If bartotied And chordactive(1) = False Then
                myGraphic.DrawArc(bPen, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If

        ' Tie arcs are shunt minus (length + 12) wide. For example, shunt 200 and length 120 give
        ' 68.
        widther = length + 12

        For i = 1 To 4
            If slasher = True Then Top(i) = 77
            If resting(i) = False Then
                If slasher Then
                    ' In slash mode only this stem glyph is drawn, and the notehead is skipped.
                    drawglyph(myGraphic, "I", "gfn2", 19, xposer(i) + 5, Top(i) + 30) 'this Is the stem
                End If
                If chordactive(i) = False And slasher = False Then drawglyph(myGraphic, "O", "gfn2", 38, xposer(i), Top(i)) 'this Is the notehead
                If chordactive(i) = True Then
                    ' chorang is an Object, so every member access on it is late bound.
                    chorang = New chorddraw
                    chorang.up = Up
                    chorang.chordxpos1 = xposer(i)
                    chorang.notetype = "O"
                    chorang.vab(1) = Me.VAB(i, 1)
                    chorang.vab(2) = Me.VAB(i, 2)
                    chorang.vab(3) = Me.VAB(i, 3)
                    chorang.vab(4) = Me.VAB(i, 4)
                    chorang.vab(5) = Me.VAB(i, 5)
                    chorang.vab(6) = Me.VAB(i, 6)
                    chorang.vclnumber = chordvcl(i)
                    If i = 1 And bartotied = True Then chorang.CHbartotied = True
                    If (i = 4 And bartied = True) Then
                        chorang.chordtie = True
                        ' For example, xposition 100 and length 120 give (340*2)-120-5 = 555.
                        ' Clearing bartied afterwards stops the non-chord bar tie further down
                        ' from drawing again.
                        chorang.chtiedist = ((440 - xposition) * 2) - length - 5
                        bartied = False
                    End If
                    If Me.Ties(i) = "T" Then
                        chorang.chordtie = True
                        chorang.chtiedist = xposer(2) - xposer(1)
                        ' The last position ties across to the next group, shunt minus length
                        ' away.
                        If i = 4 Then chorang.chtiedist = shunt - length
                    End If

                    chorang.drawChords(nowbox)
                End If
                If Up Then
                    ' The stem runs from the shared end ed+5 down to the notehead.
                    myGraphic.DrawLine(myPen1, xposer(i) + 20, ed(i) + 5, xposer(i) + 20, Top(i) + 43)
                    ' The tie arcs for all four positions are tested on every pass of the loop,
                    ' not only for position i.
                    If Me.Ties(1) = "T" And chordactive(1) = False Then myGraphic.DrawArc(bPen, xposer(1) + 16, Top(1) + 45, shunterz - widther, 20, 0, 180)
                    If Me.Ties(2) = "T" And chordactive(2) = False Then myGraphic.DrawArc(bPen, xposer(2) + 16, Top(2) + 45, shunterz - widther, 20, 0, 180)
                    If Me.Ties(3) = "T" And chordactive(3) = False Then myGraphic.DrawArc(bPen, xposer(3) + 16, Top(3) + 45, shunterz - widther, 20, 0, 180)
                    If Me.Ties(4) = "T" And chordactive(4) = False Then myGraphic.DrawArc(bPen, xposer(4) + 16, Top(4) + 45, shunterz - widther, 20, 0, 180)
                    If bartied = True And chordactive(4) = False Then
                        myGraphic.DrawArc(bPen, xposer(4) + 16, Top(4) + 45, ((440 - xposition) * 2) - length - 5, 20, 0, 180)
                        ' This records the arc direction that the bar-tie checks at the start of
                        ' the method read.
                        bartieup = True
                    End If
                Else
                    myGraphic.DrawLine(myPen1, xposer(i) + 8, Top(i) + 48, xposer(i) + 8, ed(i) + 90) 'this Is the stem
                    If Me.Ties(1) = "T" And chordactive(1) = False Then myGraphic.DrawArc(bPen, xposer(1) + 17, Top(1) + 27, shunterz - widther, 20, 180, 180)
                    If Me.Ties(2) = "T" And chordactive(2) = False Then myGraphic.DrawArc(bPen, xposer(2) + 17, Top(2) + 27, shunterz - widther, 20, 180, 180)
                    If Me.Ties(3) = "T" And chordactive(3) = False Then myGraphic.DrawArc(bPen, xposer(3) + 17, Top(3) + 27, shunterz - widther, 20, 180, 180)
                    If Me.Ties(4) = "T" And chordactive(4) = False Then myGraphic.DrawArc(bPen, xposer(4) + 17, Top(4) + 27, shunterz - widther, 20, 180, 180)
                    If bartied = True And chordactive(4) = False Then
                        myGraphic.DrawArc(bPen, xposer(4) + 17, Top(4) + 27, ((440 - xposition) * 2) - length - 7, 20, 180, 180)
                        bartieup = False
                    End If
                End If
                ' The ledger is skipped when its value is 0 or in slash mode.
                If Not ledgermore(i) = 0 And slasher = False Then drawglyph(myGraphic, "=", "gfn2", 36.25, xposer(i) - 3, ledgermore(i)) 'this Is the ledger
                ' Each accidental code maps to one glyph, and any other code draws nothing.
                If accidental(i) = "n" Then drawglyph(myGraphic, "&", "gfn2", 32, xposer(i) - 10, Top(i) + 25)
                If accidental(i) = "#" Then drawglyph(myGraphic, "$", "gfn2", 32, xposer(i) - 10, Top(i) + 25)
                If accidental(i) = "b" Then drawglyph(myGraphic, "%", "gfn2", 32, xposer(i) - 10, Top(i) + 25)
                If accidental(i) = "^" Then drawglyph(myGraphic, "^", "freak", 20, xposer(i) - 13, Top(i) + 25)
                If accidental(i) = "x" Then drawglyph(myGraphic, "x", "gfn2", 25, xposer(i) - 10, Top(i) + 24)
                ' Note names are always placed at y 220, whatever the note's height.
                If shownames = True And chordactive(i) = False And resting(i) = False Then drawglyph(myGraphic, notenames(i), "freak", 10, xposer(i) + 5, 220) 'this Is the note name
            Else
                ' Rest glyphs use a fixed y for each tail count.
                If Tails = 1 Then drawglyph(myGraphic, "S", "gfn2", 36, xposer(i), 101)
                If Tails = 2 Then drawglyph(myGraphic, "T", "gfn2", 36, xposer(i), 113)
            End If
        Next

        myPen1.Dispose()
        ' The heavier pen is used for the two thick connecting lines.
        myPen1 = New Pen(System.Drawing.Color.Black, 6)
        If Up Then
            myGraphic.DrawLine(myPen1, xposer(1) + 20, ed(1) + 5, xposer(4) + 20, ed(4) + 5) 'this Is the main part of the stem
        End If
        If Not Up Then
            myGraphic.DrawLine(myPen1, xposer(1) + 8, ed(1) + 90, xposer(4) + 8, ed(4) + 90)
        End If
        '***********************************************
        If Up Then
            ' This line covers positions 1 to 3 only and sits 7 pixels inside the first line.
            myGraphic.DrawLine(myPen1, xposer(1) + 20, ed(1) + 12, xposer(3) + 20, ed(4) + 12) 'this is the beam
        End If
        If Not Up Then
            myGraphic.DrawLine(myPen1, xposer(1) + 8, ed(1) + 83, xposer(3) + 8, ed(4) + 83) 'this is the beam
        End If
        '***********************************************
        myPen1.Dispose()
        myPen1 = New Pen(System.Drawing.Color.Black, 1)
        If Up Then
            ' The two horizontal pieces leave a gap around xposer(2) so the "3" can sit between
            ' them.
            myGraphic.DrawLine(myPen1, xposer(1) + 20, ed(1) - 5, xposer(2) + 13, ed(3) - 5) 'this is the part on the left that connects 1 with 2 and 3
            myGraphic.DrawLine(myPen1, xposer(2) + 27, ed(1) - 5, xposer(3) + 20, ed(3) - 5)
            myGraphic.DrawLine(myPen1, xposer(1) + 20, ed(1) - 5, xposer(1) + 20, ed(3) - 1)
            myGraphic.DrawLine(myPen1, xposer(3) + 20, ed(1) - 5, xposer(3) + 20, ed(3) - 1)
            drawglyph(myGraphic, "3", "arial", 8, xposer(2) + 15, ed(4) - 13)
        Else
            ' For down stems, the bracket sits below the stem ends, 10 pixels past the thick line.
            myGraphic.DrawLine(myPen1, xposer(1) + 8, ed(1) + 100, xposer(2) + 3, ed(3) + 100) 'this is the part on the left that connects 1 with 2 and 3
            myGraphic.DrawLine(myPen1, xposer(2) + 13, ed(1) + 100, xposer(3) + 8, ed(3) + 100)
            myGraphic.DrawLine(myPen1, xposer(1) + 8, ed(1) + 100, xposer(1) + 8, ed(3) + 96)
            myGraphic.DrawLine(myPen1, xposer(3) + 8, ed(1) + 100, xposer(3) + 8, ed(3) + 96)
            drawglyph(myGraphic, "3", "arial", 8, xposer(2) + 5, ed(4) + 94)
        End If
        '****************************
        myPen1.Dispose()
        bPen.Dispose()
        ' Graphics from CreateGraphics is not kept when the box repaints, so the group must be
        ' drawn again after any repaint.
        myGraphic.Dispose()
    End Sub
End Class
