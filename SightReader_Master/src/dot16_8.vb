' Draws a pair of beamed notes into a PictureBox from per-note arrays filled through the indexed
' properties, where slot 1 is the left note at xposition and slot 2 the right one at xposition +
' length. drawdot16_8 first finds a shared stem end for both notes. It then draws each note's head
' (or hands the note to a chorddraw), stem, ties, ledger, accidental and name, and finally the dot
' after the second note and the two beams. Ties crossing the barline are coordinated through
' bartied, bartotied and bartieup, which the routine reads and partly sets.
Imports System.Drawing.Drawing2D
Public Class dot16_8
    Inherits Note
    ''' <summary>
    ''' Arrays declared with upper bound 2 hold indices 0 to 2; the drawing code uses only 1 and 2,
    ''' one per note.
    ''' </summary>
    Private restValues(2) As Boolean
    Private dl As Boolean
    Private accidentalValues(2) As String
    Private noteNameValues(2) As String
    Private tl As Integer
    ''' <summary>
    ''' A nonzero entry is the y coordinate at which the ledger glyph is drawn for that note; zero
    ''' means no ledger.
    ''' </summary>
    Private ledgerValues(2) As Integer
    ''' <summary>
    ''' Vertical pixel position of each notehead; stems, ties, accidentals and the dot are placed as
    ''' offsets from it.
    ''' </summary>
    Private topper(2) As Integer
    Private tieValues(2) As String

    ''' <summary>
    ''' As the default property, an instance indexed directly reads or sets tie marks; "T" draws a
    ''' tie to the following note.
    ''' </summary>
    Default Property Ties(ByVal index) As String
        Get
            Ties = tieValues(index)
        End Get
        Set(ByVal value As String)
            tieValues(index) = value
        End Set
    End Property
    Property ledgermore(ByVal index) As Integer
        Get
            ledgermore = ledgerValues(index)
        End Get
        Set(ByVal value As Integer)
            ledgerValues(index) = value
        End Set
    End Property
    Property dotline() As Boolean
        Get
            dotline = dl

        End Get
        Set(ByVal value As Boolean)
            dl = value
        End Set
    End Property
    Property resting(ByVal index) As Boolean
        Get
            resting = restValues(index)
        End Get
        Set(ByVal value As Boolean)
            restValues(index) = value
        End Set
    End Property
    Property Top(ByVal index) As Integer
        Get
            Top = topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value

        End Set
    End Property


    Property notenames(ByVal index) As String
        Get
            notenames = noteNameValues(index)
        End Get
        Set(ByVal value As String)
            noteNameValues(index) = value
        End Set
    End Property
    Overloads Property accidental(ByVal index) As String
        Get
            accidental = accidentalValues(index)
        End Get
        Set(ByVal value As String)
            accidentalValues(index) = value
        End Set
    End Property
    Public Sub drawdot16_8(ByVal nowbox As PictureBox)

        Dim xloc(2) As Integer
        Dim spacing As Integer
        Dim lowesty As Integer
        Dim g As Graphics
        Dim linewidth As Integer
        Dim p, ppp As Pen
        Dim q(2) As Integer
        ' shunt is the gap to the next note and serves as the tie width for the second note.
        spacing = shunt
        g = nowbox.CreateGraphics
        p = New Pen(Color.Black, 1)
        ppp = New Pen(Color.Black, 2)

        xloc(1) = xposition
        xloc(2) = xposition + length
        ' Slash notation forces stems down, and the heads are fixed at y 77 below.
        If slasher = True Then Up = False
        ' With stems up, lowesty becomes the smallest y among both heads and any chord tops from
        ' VCL column 34. For example, Tops 120 and 100 give 100, so both stems end at y 105 and
        ' the beam is level.
        If Up = True Then
            lowesty = 1000
            For x = 1 To 2
                If Top(x) < lowesty Then lowesty = Top(x)
                If chordactive(x) = True Then
                    If Val(VCL(chordvcl(x), 34)) < lowesty Then lowesty = Val(VCL(chordvcl(x), 34))
                End If
            Next
        Else
            ' With stems down, the largest y is taken instead, using chord column 35, and stems
            ' run to that value plus 90.
            lowesty = 0
            For x = 1 To 2
                If slasher = True Then Top(x) = 77
                If Top(x) > lowesty Then lowesty = Top(x)
                If chordactive(x) = True Then
                    If Val(VCL(chordvcl(x), 35)) > lowesty Then lowesty = Val(VCL(chordvcl(x), 35))
                End If
            Next
        End If
        For x = 1 To 2
            q(x) = lowesty
        Next
        ' lowesty is reused here as half the note spacing, the length of the short second beam;
        ' length 60 gives 30.
        lowesty = CInt(((length) / 2))
        ' A tie carried in from the previous bar starts off the left edge at x -50 and reaches the
        ' first note, below the head when bartieup was set by earlier drawing, above it otherwise.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(ppp, -50, (Top(1)) + 45, (xloc(1)) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(ppp, -50, (Top(1)) + 27, (xposition) + 60, 20, 180, 180)
            End If
        End If
        linewidth = length - 9

        For i = 1 To 2
            If slasher = True Then Top(i) = 77

            If slasher = True Then
                drawglyph(g, "I", "gfn2", 19, xloc(i) + 5, Top(i) + 30)
            End If
            If chordactive(i) = False And slasher = False Then drawglyph(g, "O", "gfn2", 38, xloc(i), Top(i))
            'notehead
            If chordactive(i) = True Then
                ' Chord notes are drawn by a late-bound chorddraw object instead of the single
                ' head, receiving direction, position, the six chord accidentals for this note and
                ' tie settings.
                Dim store As Object = New chorddraw
                store.up = Up
                If i = 1 Then store.dotyes1 = True
                store.chordxpos1 = xloc(i)
                store.notetype = "O"
                store.vab(1) = Me.accidental(i, 1)
                store.vab(2) = Me.accidental(i, 2)
                store.vab(3) = Me.accidental(i, 3)
                store.vab(4) = Me.accidental(i, 4)
                store.vab(5) = Me.accidental(i, 5)
                store.vab(6) = Me.accidental(i, 6)
                store.vclnumber = chordvcl(i)
                If i = 1 And bartotied = True Then store.CHbartotied = True
                If i = 2 And bartied = True Then
                    store.chordtie = True
                    ' A tie across the barline spans twice the distance to x 440, less the note
                    ' spacing; xposition 300 and length 60 give 280 - 60 - 5 = 215. Clearing
                    ' bartied consumes the pending tie.
                    store.chtiedist = (((440 - xposition) * 2) - length) - 5
                    bartied = False
                End If
                If Ties(i) = "T" Then
                    store.chordtie = True
                    store.chtiedist = spacing
                End If
                store.drawChords(nowbox)
            End If
            If Up = True Then
                ' The up stem sits right of the head at x+20 and rises to the shared end q+5; ties
                ' use the lower half-ellipse below the head.
                g.DrawLine(p, (xloc(i)) + 20, q(i) + 5, (xloc(i)) + 20, Top(i) + 43) 'steam
                If Ties(1) = "T" And chordactive(1) = False Then g.DrawArc(ppp, xloc(1) + 16, Top(1) + 45, linewidth, 20, 0, 180)
                If Ties(2) = "T" And chordactive(2) = False Then g.DrawArc(ppp, xloc(2) + 16, Top(2) + 45, spacing - length - 5, 20, 0, 180)
                ' Drawing a cross-bar tie records its direction in bartieup for the tie drawn at
                ' the start of the next bar.
                If bartied = True And chordactive(2) = False Then g.DrawArc(ppp, xloc(2) + 16, Top(2) + 45, (((440 - xposition) * 2) - length) - 5, 20, 0, 180) : bartieup = True

            Else
                ' Down stems sit at x+8 and descend to q+90; ties switch to the upper half-ellipse
                ' above the head.
                g.DrawLine(p, (xloc(i)) + 8, Top(i) + 48, (xloc(i)) + 8, q(i) + 90) 'steam
                If Ties(1) = "T" And chordactive(1) = False Then g.DrawArc(ppp, xloc(1) + 17, Top(1) + 27, linewidth, 20, 180, 180)
                If Ties(2) = "T" And chordactive(2) = False Then g.DrawArc(ppp, xloc(2) + 17, Top(2) + 27, spacing - length - 7, 20, 180, 180)
                If bartied = True And chordactive(2) = False Then g.DrawArc(ppp, xloc(2) + 17, Top(2) + 27, (((440 - xposition) * 2) - length) - 7, 20, 180, 180) : bartieup = False
            End If

            If ledgermore(i) <> 0 And slasher = False Then drawglyph(g, "=", "gfn2", 36.25, CInt(xloc(i) - 3), CInt(ledgermore(i)))
            ' Each accidental code maps to a glyph drawn left of the head; any other value draws
            ' nothing.
            Select Case accidental(i)
                Case "n" : drawglyph(g, "&", "gfn2", 32, CInt(xloc(i) - 10), CInt(Top(i) + 25))
                Case "#" : drawglyph(g, "$", "gfn2", 32, CInt(xloc(i) - 10), CInt(Top(i) + 25))
                Case "b" : drawglyph(g, "%", "gfn2", 32, CInt(xloc(i) - 10), CInt(Top(i) + 25))
                Case "^" : drawglyph(g, "^", "freak", 20, CInt(xloc(i) - 13), CInt(Top(i) + 25))
                Case "x" : drawglyph(g, "x", "gfn2", 25, CInt(xloc(i) - 10), CInt(Top(i) + 24))
            End Select

            ' Names print at the fixed y 220, and only for single notes that are not rests.
            If shownames = True And chordactive(i) = False And resting(i) = False Then drawglyph(g, notenames(i), "freak", 10, CInt(xloc(i) + 5), CInt(220))
        Next
        ' The dot follows only the second note; dotline lifts it by 5 pixels.
        If dotline = False Then
            drawglyph(g, ".", "gfn2", 64, CInt(xloc(2) + 8), CInt(Top(2) + 3))
        End If
        If dotline = True Then
            drawglyph(g, ".", "gfn2", 64, CInt(xloc(2) + 8), CInt(Top(2) - 2))
        End If
        p.Dispose()
        p = New Pen(Color.Black, 6)
        If Up = True Then
            ' The main beam joins both stem ends, and since q(1) equals q(2) it is horizontal.
            g.DrawLine(p, (xloc(1)) + 20, q(1) + 5, (xloc(2)) + 20, q(2) + 5)
        End If
        If Up = True Then
            ' The second beam lies 7 pixels further along the stem and covers only half the
            ' spacing, starting at the first stem.
            g.DrawLine(p, (xloc(1)) + 20, q(1) + 12, (xloc(1)) + 20 + lowesty, q(2) + 12)
        End If

        If Up = False Then
            g.DrawLine(p, (xloc(1)) + 8, q(1) + 90, (xloc(2)) + 8, q(2) + 90)
        End If
        If Up = False Then
            g.DrawLine(p, (xloc(1)) + 8, q(1) + 83, (xloc(1)) + 8 + lowesty, q(2) + 83)
        End If
        p.Dispose()
        ppp.Dispose()
        g.Dispose()
    End Sub
End Class
