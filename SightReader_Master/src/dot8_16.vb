''' <summary>
''' Draws a beamed pair of notes, a dotted first note followed by a shorter second one, onto a
''' PictureBox, with their stems, beams, ties, ledger lines, accidentals, dot and optional note
''' names. Per-note data sits in two-slot arrays, reached through indexed properties at indexes 1
''' and 2, and is filled in by the caller before drawdot8_16 runs. The drawing routine first finds
''' one shared beam height for both notes, then draws each note in turn, then adds the dot and the
''' beams. It reads and updates the inherited bartied and bartieup flags, so ties that cross a bar
''' line are drawn on the matching side.
''' </summary>
Public Class dot8_16
    Inherits Note
    ''' <summary>
    ''' Each array is declared with upper bound 2, so indexes 0 to 2 are valid, but the drawing code
    ''' reads only slots 1 and 2, one for each note.
    ''' </summary>
    Private ac(2) As String
    Private nn(2) As String
    ''' <summary>
    ''' Chooses the dot height in drawdot8_16: True raises the dot by 5 pixels compared with False.
    ''' </summary>
    Private dl As Boolean
    Private tl As Integer
    Private l(2) As Integer
    Private topper(2) As Integer
    Private ti(2) As String
    ''' <summary>
    ''' A value of "T" in a slot draws a tie from that note to the next one, or passes a tie to the
    ''' chord drawer when that note is a chord.
    ''' </summary>
    Default Public Overloads Property Ties(ByVal index1 As Object) As String
        Get
            Return ti(index1)
        End Get
        Set(ByVal value As String)
            ti(index1) = value
        End Set
    End Property
    Public Property Top(ByVal index1 As Object) As Integer
        Get
            Return topper(index1)
        End Get
        Set(ByVal value As Integer)
            topper(index1) = value
        End Set
    End Property
    Public Property ledgermore(ByVal index1 As Object) As Integer
        Get
            Return l(index1)
        End Get
        Set(ByVal value As Integer)
            l(index1) = value
        End Set
    End Property
    Public Property dotline() As Boolean
        Get
            Return dl
        End Get
        Set(ByVal val As Boolean)
            dl = val
        End Set
    End Property
    ''' <summary>
    ''' A True slot stops the note name from being drawn for that note.
    ''' </summary>
    Dim i1(2) As Boolean
    Public Property resting(ByVal index1 As Object) As Boolean
        Get
            Return i1(index1)
        End Get
        Set(ByVal value As Boolean)
            i1(index1) = value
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
    Public Property accidental(ByVal index1 As Object) As String
        Get
            Return ac(index1)
        End Get
        Set(ByVal value As String)
            ac(index1) = value
        End Set
    End Property
    Public Property notenames(ByVal index3 As Object) As String
        Get
            Return nn(index3)
        End Get
        Set(ByVal value As String)
            nn(index3) = value
        End Set
    End Property
    Public Sub drawdot8_16(ByVal nowbox As System.Windows.Forms.PictureBox)
        ' The shunt value read here sets the length of the tie from the second note onward.
        Dim shunt As Integer = MyBase.shunt
        Dim xpos(2) As Integer
        Dim left As Integer
        Dim dbg As Graphics
        dbg = nowbox.CreateGraphics
        Dim p4 As New System.Drawing.Pen(Color.Black, 1)
        Dim p6 As New System.Drawing.Pen(Color.Black, 2)
        Dim xleft(2) As Integer
        Dim length As Integer
        xleft(1) = xposition
        xleft(2) = xposition + MyBase.length
        ' Slash notation always uses stems pointing down, and the stem-up branch never sees it.
        If slasher = True Then Up = False
        ' Both notes share one beam. With stems up, it sits at the highest point: the smallest Top
        ' or chord value in VCL column 34. For example, Tops of 60 and 45 give 45, so the beam is
        ' drawn at y 50.
        If Up = True Then
            left = 1000
            For loop3 = 1 To 2
                If Top(loop3) < left Then left = Top(loop3)
                If chordactive(loop3) = True Then
                    If Val(VCL(chordvcl(loop3), 34)) < left Then left = CInt(Val(VCL(chordvcl(loop3), 34)))
                End If
            Next
        Else
            ' With stems down, the lowest point is taken instead: the largest Top or chord value
            ' in VCL column 35. Slash mode first fixes both Tops at 77.
            left = 0
            For loop3 = 1 To 2
                If slasher = True Then Top(loop3) = 77
                If Top(loop3) > left Then left = Top(loop3)
                If chordactive(loop3) = True Then
                    If Val(VCL(chordvcl(loop3), 35)) > left Then left = CInt(Val(VCL(chordvcl(loop3), 35)))
                End If
            Next
        End If
        For loop4 = 1 To 2
            xpos(loop4) = left
        Next
        ' From here on, left holds half the note spacing. It is the x offset where the short
        ' second beam starts.
        left = CInt(MyBase.length / 2)
        ' An incoming tie from the previous bar begins off the left edge at x -50. It is drawn
        ' above or below to match the side that bartieup recorded when the tie was begun.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then dbg.DrawArc(p6, -50, CInt(Top(1)) + 45, CInt(xleft(1) + 60), 20, 0, 180)
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then dbg.DrawArc(p6, -50, CInt(Top(1)) + 27, CInt(xposition + 60), 20, 180, 180)
        End If
        ' This length is for the tie arc from note 1 to note 2, 9 pixels shorter than the note
        ' spacing.
        length = MyBase.length - 9
        For loop1 = 1 To 2
            If slasher = True Then Top(loop1) = 77
            If slasher = True Then drawglyph(dbg, "I", "gfn2", 19, CInt(xleft(loop1) + 5), CInt(Top(loop1) + 30))
            If chordactive(loop1) = False And slasher = False Then drawglyph(dbg, "O", "gfn2", 38, xleft(loop1), Top(loop1))
            If chordactive(loop1) = True Then
                ' A chord note is drawn by a separate chorddraw object. It gets six values from
                ' the two-argument default property for this note, and the dot flag only for the
                ' first note.
                Dim mk As Object = New chorddraw
                mk.up = Up
                mk.chordxpos1 = xleft(loop1)
                mk.notetype = "O"
                mk.vab(1) = Me(loop1, 1)
                mk.vab(2) = Me(loop1, 2)
                mk.vab(3) = Me(loop1, 3)
                mk.vab(4) = Me(loop1, 4)
                mk.vab(5) = Me(loop1, 5)
                mk.vab(6) = Me(loop1, 6)
                If loop1 = 1 Then mk.dotyes1 = True
                mk.vclnumber = chordvcl(loop1)
                If loop1 = 1 And bartotied = True Then mk.CHbartotied = True
                If loop1 = 2 And bartied = True Then
                    mk.chordtie = True
                    mk.chtiedist = (440 - xposition) * 2 - MyBase.length - 5
                    bartied = False
                End If
                If Ties(loop1) = "T" Then
                    mk.chordtie = True
                    mk.chtiedist = CInt(shunt - MyBase.length - 5)
                End If

                'DRAW THE CHORD
                mk.drawChords(nowbox)
            End If
            If Up = True Then
                ' The stem runs from just below the beam (beam y + 5) to the notehead (Top + 43),
                ' 20 pixels right of the note's x.
                dbg.DrawLine(p4, xleft(loop1) + 20, xpos(loop1) + 5, xleft(loop1) + 20, Top(loop1) + 43)
                If Ties(1) = "T" And chordactive(1) = False Then
                    dbg.DrawArc(p6, CInt(xleft(1) + 15) + 1, Top(1) + 45, length, 20, 0, 180)
                End If
                If Ties(2) = "T" And chordactive(2) = False Then dbg.DrawArc(p6, CInt(xleft(2) + 15) + 1, Top(2) + 45, CInt(shunt - MyBase.length) - 5, 20, 0, 180)
                ' Setting bartieup to match the stem direction makes the next bar's opening arc
                ' appear on the same side.
                If bartied = True And chordactive(2) = False Then dbg.DrawArc(p6, CInt(xleft(2) + 15) + 1, Top(2) + 45, (440 - xposition) * 2 - MyBase.length - 5, 20, 0, 180) : bartieup = True
            Else
                ' A down stem sits at x + 8 and runs from the notehead (Top + 48) to the beam line
                ' (beam y + 90).
                dbg.DrawLine(p4, xleft(loop1) + 9 - 1, Top(loop1) + 48, xleft(loop1) + 9 - 1, xpos(loop1) + 90)
                If Ties(1) = "T" And chordactive(1) = False Then dbg.DrawArc(p6, CInt(xleft(1) + 15) + 2, Top(1) + 27, length, 20, 180, 180)
                If Ties(2) = "T" And chordactive(2) = False Then dbg.DrawArc(p6, CInt(xleft(2) + 15) + 2, Top(2) + 27, CInt(shunt - MyBase.length) - 7, 20, 180, 180)
                If bartied = True And chordactive(2) = False Then dbg.DrawArc(p6, CInt(xleft(2) + 15) + 2, Top(2) + 27, (440 - xposition) * 2 - MyBase.length - 7, 20, 180, 180) : bartieup = False
            End If
            ' A nonzero ledgermore value is the y position of a ledger glyph. A value of zero
            ' means no ledger line.
            If ledgermore(loop1) <> 0 And slasher = False Then drawglyph(dbg, "=", "gfn2", 36.25, xleft(loop1) - 3, ledgermore(loop1))
            If accidental(loop1) = "n" Then drawglyph(dbg, "&", "gfn2", 32, CInt(xleft(loop1) - 10), CInt(Top(loop1) + 25))
            If accidental(loop1) = "#" Then drawglyph(dbg, "$", "gfn2", 32, CInt(xleft(loop1) - 10), CInt(Top(loop1) + 25))
            If accidental(loop1) = "b" Then drawglyph(dbg, "%", "gfn2", 32, CInt(xleft(loop1) - 10), CInt(Top(loop1) + 25))
            If accidental(loop1) = "^" Then drawglyph(dbg, "^", "freak", 20, CInt(xleft(loop1) - 13), CInt(Top(loop1) + 25))
            If accidental(loop1) = "x" Then drawglyph(dbg, "x", "gfn2", 25, CInt(xleft(loop1) - 10), CInt(Top(loop1) + 24))
            ' Names go on a fixed baseline at y 220, and only for single, non-rest notes.
            If shownames = True And chordactive(loop1) = False And resting(loop1) <> True Then
                drawglyph(dbg, notenames(loop1), "freak", 10, CInt(xleft(loop1) + 5), CInt(220))
            End If
        Next
        ' The dot belongs only to the first note.
        If dotline = False Then drawglyph(dbg, ".", "gfn2", 64, CInt(xleft(1) + 8), CInt(Top(1) + 3))
        If dotline = True Then drawglyph(dbg, ".", "gfn2", 64, CInt(xleft(1) + 8), CInt(Top(1) - 2))
        Dim p7 As New System.Drawing.Pen(Color.Black, 6)
        If Up = True Then
            ' The first beam joins both stems. The second beam starts at the midpoint and runs to
            ' the second stem, 7 pixels further toward the noteheads. This marks the second note
            ' as the shorter value.
            dbg.DrawLine(p7, CInt(xleft(1) + 20), CInt(xpos(1) + 5), CInt(xleft(2) + 20), CInt(xpos(2) + 5))
            dbg.DrawLine(p7, CInt(xleft(1) + 20 + left), CInt(xpos(1) + 12), CInt(xleft(2) + 20), CInt(xpos(2) + 5 + 7))
        End If
        If Up = False Then
            dbg.DrawLine(p7, CInt(xleft(1) + 9 - 1), CInt(xpos(1) + 90), CInt(xleft(2) + 9 - 1), CInt(xpos(2) + 90))
            dbg.DrawLine(p7, CInt(xleft(1) + 9 - 1 + left), CInt(xpos(1) + 90 - 7), CInt(xleft(2) + 9 - 1), CInt(xpos(2) + 90 + 7 - 14))
        End If
        p7.Dispose()
        p4.Dispose()
        p6.Dispose()
        dbg.Dispose()
    End Sub
End Class
