''' <summary>
''' Draws a five-note beamed figure on a PictureBox: five evenly spaced heads or rests with stems,
''' ties, ledger and accidental glyphs, optional note names, a bracket marked 3 over notes 1 to 3
''' and two thick beams. Combination9 keeps per-note settings in arrays indexed 1 to 5 and reads
''' position, direction and tie flags it inherits from Note. Any note flagged by chordactive is
''' passed to a new chorddraw, which gets that note's VAB entries and table row before drawChords
''' runs. groupings draws only a 3, 5 or 6 bracket from its own positions and height. The tie flags
''' bartied and bartieup are read and rewritten during drawing, so one figure's result feeds the
''' next figure drawn.
''' </summary>
Public Class Combination9
    Inherits Note
    ''' <summary>
    ''' Each array is declared with upper bound 5, so it holds slots 0 to 5; the loops in this class
    ''' use only 1 to 5.
    ''' </summary>
    Private i1(5) As Boolean
    Private gr As Boolean
    Private ac(5) As String
    Private nn(5) As String
    Private tl As Integer
    Private l(5) As Integer
    Private topper(5) As Integer
    Private ti(5) As String
    ''' <summary>
    ''' As the default property, Me(m) in drawCombination9 reads this; the value "T" draws a tie
    ''' from note m toward the next note.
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
    ''' Holds the y coordinate for note m's ledger glyph; zero means no ledger is drawn.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property
    ''' <summary>
    ''' True draws a rest glyph chosen by Tails in place of note m's head, stem, accidental and
    ''' name.
    ''' </summary>
    Public Property resting(ByVal index) As Boolean
        Get
            Return i1(index)
        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Value 1 or 2 picks the rest glyph and its y (101 or 113) and sets the tie width into the
    ''' next bar (150 or 5); other values keep 150 and draw no rest glyph.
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
    ''' Head y of note m; the highest or lowest of these sets the common beam height.
    ''' </summary>
    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Only "n", "#", "b", "^" and "x" draw a glyph; any other value draws nothing.
    ''' </summary>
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
    ''' Drawn as text at the fixed y 220 when shownames is True.
    ''' </summary>
    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Draws in a fixed order: the tie coming in from the previous bar, then each note with its
    ''' stem, ties and glyphs, then the bracket, then the beams, so later marks are painted over
    ''' earlier ones.
    ''' </summary>
    Public Sub drawCombination9(ByVal nowbox As PictureBox)
        Dim shunt As Integer = Me.shunt
        Dim chordvals As Integer
        Dim leftarrow As Integer
        Dim stayback As Integer
        Dim nowgraphic As Graphics
        Dim pengras As Pen
        Dim m, i As Integer
        Dim newdraw As Object
        Dim tp(5) As Integer
        nowgraphic = nowbox.CreateGraphics
        pengras = New Pen(System.Drawing.Color.Black, 1)
        Dim ly As New Pen(System.Drawing.Color.Black, 2)
        Dim tx(5) As Integer
        ' The five x positions split length into quarters. With xposition 100 and length 90,
        ' length / 4 is 22.5, so tx(2) = 122.5, which the Integer assignment rounds to even as
        ' 122; tx(3) = 145, tx(4) = 167.5 rounds to 168, and tx(5) = 190.
        tx(1) = xposition
        tx(2) = xposition + length / 4
        tx(3) = xposition + length / 4 * 2
        tx(4) = xposition + length / 4 * 3
        tx(5) = xposition + length
        ' Slash mode always uses the stems-down layout.
        If slasher = True Then Up = False
        ' Stems up: start from 1000 and keep the smallest head y, including column 34 of any
        ' chord's table row. Stems down: start from 0 and keep the largest, using column 35. For
        ' heads at 60, 45, 70, 50 and 55 with no chords, up gives 45 and down gives 70.
        If Up = True Then
            chordvals = 1000
            For i = 1 To 5
                If Top(i) < chordvals Then chordvals = Top(i)
                If chordactive(i) Then If Val(VCL(chordvcl(i), 34)) < chordvals Then chordvals = Val(VCL(chordvcl(i), 34))
            Next i
        Else
            chordvals = 0
            For i = 1 To 5
                ' Slash mode writes 77 into every Top before the maximum is taken, so the value
                ' stays set after this call.
                If slasher = True Then Top(i) = 77
                If Top(i) > chordvals Then chordvals = Top(i)
                If chordactive(i) Then If Val(VCL(chordvcl(i), 35)) > chordvals Then chordvals = Val(VCL(chordvcl(i), 35))
            Next i
        End If
        ' Every note gets the same stem-end height, which keeps the beams level.
        For i = 1 To 5
            tp(i) = chordvals
        Next i
        ' chordvals is reused as the width of a tie to the next note: the spacing less 3, so 47
        ' when the spacing is 50.
        chordvals = tx(2) - tx(1) - 3
        stayback = 150
        If Tails = 1 Then
            stayback = 150
            shunt = 20
        End If
        If Tails = 2 Then
            stayback = 5
            shunt = 40
        End If
        ' Tie arriving from the previous bar: it starts off the left edge at x -50, below the head
        ' when bartieup is True and above it otherwise. A chord in slot 1 draws this tie itself
        ' through CHbartotied.
        If bartieup = True Then If bartotied = True And chordactive(1) = False Then nowgraphic.DrawArc(ly, -50, Top(1) + 45, tx(1) + 60, 20, 0, 180)
        If bartieup = False Then If bartotied = True And chordactive(1) = False Then nowgraphic.DrawArc(ly, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
        leftarrow = length + 13
        ' Slash mode also sets Top here, so the head y values are 77 before any glyph is placed.
        For m = 1 To 5
            If slasher = True Then Top(m) = 77
            If resting(m) = False Then
                If slasher = True Then drawglyph(nowgraphic, "I", "gfn2", 19, CSng(tx(m) + 5), CSng(Top(m) + 30))
                If chordactive(m) = False And slasher = False Then drawglyph(nowgraphic, "O", "gfn2", 38, CSng(tx(m)), CSng(Top(m)))
                If chordactive(m) = True Then
                    ' Each chord note gets its own chorddraw, loaded with direction, x, head type,
                    ' six accidental codes and its table row.
                    newdraw = New chorddraw
                    With newdraw
                        .up = Up
                        .chordxpos1 = tx(m)
                        .notetype = "O"
                        .VAB(1) = VAB(m, 1)
                        .VAB(2) = VAB(m, 2)
                        .VAB(3) = VAB(m, 3)
                        .VAB(4) = VAB(m, 4)
                        .VAB(5) = VAB(m, 5)
                        .VAB(6) = VAB(m, 6)
                        .VCLnumber = chordvcl(m)
                        If m = 1 And bartotied = True Then .CHbartotied = True
                        ' The outgoing bar tie on a chord in slot 5 uses the stayback width.
                        ' Clearing bartied here means a later check sees no outgoing tie.
                        If m = 5 And bartied = True Then
                            .chordtie = True
                            .CHtiedist = stayback
                            bartied = False
                        End If
                        If Me(m) = "T" Then
                            .chordtie = True
                            .CHtiedist = chordvals
                            ' For the last note the tie runs toward Me.shunt: width Me.shunt -
                            ' length - 4, so 56 when Me.shunt is 260 and length is 200.
                            If m = 5 Then .CHtiedist = Me.shunt - length - 4
                        End If
                        .drawChords(nowbox)
                    End With
                End If
                If Up = True Then
                    ' Stem up sits at tx + 20 and runs from just below the beam height (tp + 5) to
                    ' the head (Top + 43).
                    nowgraphic.DrawLine(pengras, tx(m) + 20, tp(m) + 5, tx(m) + 20, Top(m) + 43)
                    ' These checks test all five notes on each pass of the loop, not only note m.
                    ' Ties hang below the heads (lower half of the ellipse) when stems go up.
                    If Me(1) = "T" And chordactive(1) = False Then nowgraphic.DrawArc(ly, tx(1) + 16, Top(1) + 45, chordvals, 20, 0, 180)
                    If Me(2) = "T" And chordactive(2) = False Then nowgraphic.DrawArc(ly, tx(2) + 16, Top(2) + 45, chordvals, 20, 0, 180)
                    If Me(3) = "T" And chordactive(3) = False Then nowgraphic.DrawArc(ly, tx(3) + 16, Top(3) + 45, chordvals, 20, 0, 180)
                    If Me(4) = "T" And chordactive(4) = False Then nowgraphic.DrawArc(ly, tx(4) + 16, Top(4) + 45, chordvals, 20, 0, 180)
                    If Me(5) = "T" And chordactive(5) = False Then nowgraphic.DrawArc(ly, tx(5) + 16, Top(5) + 45, Me.shunt - length - 4, 20, 0, 180)
                    ' Setting bartieup records which side the outgoing tie was drawn on, so the
                    ' next figure's incoming tie is drawn on the same side.
                    If bartied = True And chordactive(5) = False Then nowgraphic.DrawArc(ly, tx(5) + 16, Top(5) + 45, stayback, 20, 0, 180) : bartieup = True
                Else
                    nowgraphic.DrawLine(pengras, tx(m) + 8, Top(m) + 48, tx(m) + 8, tp(m) + 90) 'long stem that runs to bottom
                    ' With stems down, ties arch above the heads at Top + 27 (upper half of the
                    ' ellipse).
                    If Me(1) = "T" And chordactive(1) = False Then nowgraphic.DrawArc(ly, tx(1) + 17, Top(1) + 27, chordvals, 20, 180, 180)
                    If Me(2) = "T" And chordactive(2) = False Then nowgraphic.DrawArc(ly, tx(2) + 17, Top(2) + 27, chordvals, 20, 180, 180)
                    If Me(3) = "T" And chordactive(3) = False Then nowgraphic.DrawArc(ly, tx(3) + 17, Top(3) + 27, chordvals, 20, 180, 180)
                    If Me(4) = "T" And chordactive(4) = False Then nowgraphic.DrawArc(ly, tx(4) + 17, Top(4) + 27, chordvals, 20, 180, 180)
                    If Me(5) = "T" And chordactive(5) = False Then nowgraphic.DrawArc(ly, tx(5) + 17, Top(5) + 27, Me.shunt - length - 4, 20, 180, 180)
                    If bartied = True And chordactive(5) = False Then nowgraphic.DrawArc(ly, tx(5) + 17, Top(5) + 27, stayback, 20, 180, 180) : bartieup = False
                End If
                    ' Ledger glyph sits 3 left of the head at the stored y and is skipped in slash
                    ' mode.
                    If ledgermore(m) <> 0 And slasher = False Then drawglyph(nowgraphic, "=", "gfn2", 36.25, CSng(tx(m) - 3), CSng(ledgermore(m)))
                    ' Each accidental sits 10 left of the head and 25 below its Top; "^" uses
                    ' another font, size and a 13 offset, and "x" sits at 24.
                    If accidental(m) = "n" Then drawglyph(nowgraphic, "&", "gfn2", 32, CSng(tx(m) - 10), CSng(Top(m) + 25))
                    If accidental(m) = "#" Then drawglyph(nowgraphic, "$", "gfn2", 32, CSng(tx(m) - 10), CSng(Top(m) + 25))
                    If accidental(m) = "b" Then drawglyph(nowgraphic, "%", "gfn2", 32, CSng(tx(m) - 10), CSng(Top(m) + 25))
                    If accidental(m) = "^" Then drawglyph(nowgraphic, "^", "freak", 20, CSng(tx(m) - 13), CSng(Top(m) + 25))
                    If accidental(m) = "x" Then drawglyph(nowgraphic, "x", "gfn2", 25, CSng(tx(m) - 10), CSng(Top(m) + 24))
                    If shownames = True And resting(m) = False Then drawglyph(nowgraphic, notenames(m), "freak", 10, CSng(tx(m) + 5), 220)
            Else
                ' Rest glyphs use fixed y values, not the note's Top.
                If Tails = 1 Then drawglyph(nowgraphic, "S", "gfn2", 36, CSng(tx(m)), 101)
                If Tails = 2 Then drawglyph(nowgraphic, "T", "gfn2", 36, CSng(tx(m)), 113)
            End If
        Next m
        '}}}}}}}}}}}}}}}}end making{{{{{{{{{{{{{{{{}}}}}}}}}}}}}}
        pengras.Dispose()
        ' Bracket over notes 1 to 3: two line pieces leave a gap near note 2 for the numeral, and
        ' short end hooks reach toward the notes. Because every tp value is the same, tp(1), tp(3)
        ' and tp(4) give one height.
        pengras = New Pen(System.Drawing.Color.Black, 1)
        If Up = True Then
            ' Above the beam: line at tp - 5, with hooks down to tp - 1.
            nowgraphic.DrawLine(pengras, tx(1) + 20, tp(1) - 5, tx(2) + 13, tp(3) - 5)
            nowgraphic.DrawLine(pengras, tx(2) + 27, tp(1) - 5, tx(3) + 20, tp(3) - 5)
            nowgraphic.DrawLine(pengras, tx(1) + 20, tp(1) - 5, tx(1) + 20, tp(3) - 1)
            nowgraphic.DrawLine(pengras, tx(3) + 20, tp(1) - 5, tx(3) + 20, tp(3) - 1)
            drawglyph(nowgraphic, "3", "arial", 8, CSng(tx(2) + 15), CSng(tp(4) - 13))
        Else
            ' Below the beam: line at tp + 100, with hooks up to tp + 96.
            nowgraphic.DrawLine(pengras, tx(1) + 8, tp(1) + 100, tx(2) + 3, tp(3) + 100)
            nowgraphic.DrawLine(pengras, tx(2) + 13, tp(1) + 100, tx(3) + 8, tp(3) + 100)
            nowgraphic.DrawLine(pengras, tx(1) + 8, tp(1) + 100, tx(1) + 8, tp(3) + 96)
            nowgraphic.DrawLine(pengras, tx(3) + 8, tp(1) + 100, tx(3) + 8, tp(3) + 96)
            drawglyph(nowgraphic, "3", "arial", 8, CSng(tx(2) + 5), CSng(tp(4) + 94))
        End If
        pengras.Dispose()
        ' With a 6-pixel pen, the first beam spans all five stems at the stem ends. The second
        ' beam spans notes 1 to 3 and sits 7 pixels further in.
        pengras = New Pen(System.Drawing.Color.Black, 6)
        If Up = True Then nowgraphic.DrawLine(pengras, tx(1) + 20, tp(1) + 5, tx(5) + 20, tp(5) + 5)
        If Up = False Then nowgraphic.DrawLine(pengras, tx(1) + 8, tp(1) + 90, tx(5) + 8, tp(5) + 90)
        If Up = True Then nowgraphic.DrawLine(pengras, tx(1) + 20, tp(1) + 12, tx(3) + 20, tp(5) + 12)
        If Up = False Then nowgraphic.DrawLine(pengras, tx(1) + 8, tp(1) + 83, tx(3) + 8, tp(5) + 83)
        pengras.Dispose()
        ly.Dispose()
        nowgraphic.Dispose()
    End Sub
End Class

''' <summary>
''' Draws a bracket with its number over 3, 5 or 6 notes, from the x positions in xpos(1 to 6) and
''' the height in gheight.
''' </summary>
Friend Class groupings

    Private i1(6) As Integer
    Private rr As Boolean
    Private tl As Integer
    Private l As Integer
    Private topper As Integer
    ''' <summary>
    ''' Only 3, 5 and 6 draw anything in drawgroupings.
    ''' </summary>
    Public Property grouping() As Integer
        Get
            Return l
        End Get
        Set(ByVal value As Integer)
            l = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 1 to 6 are used; a 6 bracket needs all six set.
    ''' </summary>
    Default Public Property xpos(ByVal index) As Integer
        Get
            Return i1(index)
        End Get
        Set(ByVal value As Integer)
            i1(index) = value
        End Set
    End Property
    Public Property up() As Boolean
        Get
            Return rr
        End Get
        Set(ByVal value As Boolean)
            rr = value
        End Set
    End Property
    ''' <summary>
    ''' Stores the Boolean as the integer 0 or -1; the getter returns True for any nonzero value.
    ''' </summary>
    Public Property length() As Boolean
        Get
            Dim ridiculous As Boolean
            If tl = 0 Then
                ridiculous = False
            Else
                ridiculous = True
            End If
            Return ridiculous
        End Get
        Set(ByVal value As Boolean)
            If value = False Then
                tl = 0
            Else
                tl = -1
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reference y: the bracket is drawn at gheight - 5 with stems up and at gheight + 100 with
    ''' stems down, the same offsets Combination9 applies to its beam height.
    ''' </summary>
    Public Property gheight As Integer
        Get
            Return topper
        End Get
        Set(ByVal value As Integer)
            topper = value
        End Set
    End Property
    Public Sub drawgroupings(ByVal nowbox As PictureBox)
        Dim nowgraphic As Graphics = nowbox.CreateGraphics
        Dim linedr As New Pen(System.Drawing.Color.Black, 1)
        If grouping = 3 Then
            If up = True Then
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(2) + 13, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(2) + 27, gheight - 5, xpos(3) + 20, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(1) + 20, gheight - 1)
                nowgraphic.DrawLine(linedr, xpos(3) + 20, gheight - 5, xpos(3) + 20, gheight - 1)
                drawglyph(nowgraphic, "3", "arial", 8, CSng(xpos(2) + 15), CSng(gheight - 13))
            Else
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(2) + 3, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(2) + 17, gheight + 100, xpos(3) + 8, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(1) + 8, gheight + 96)
                nowgraphic.DrawLine(linedr, xpos(3) + 8, gheight + 100, xpos(3) + 8, gheight + 96)
                drawglyph(nowgraphic, "3", "arial", 8, CSng(xpos(2) + 5), CSng(gheight + 94))
            End If
        End If
        ' The 5 bracket runs from note 1 to note 5 with its gap and numeral at note 3.
        If grouping = 5 Then
            If up = True Then
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(3) + 13, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(3) + 27, gheight - 5, xpos(5) + 20, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(1) + 20, gheight - 1)
                nowgraphic.DrawLine(linedr, xpos(5) + 20, gheight - 5, xpos(5) + 20, gheight - 1)
                drawglyph(nowgraphic, "5", "arial", 8, CSng(xpos(3) + 15), CSng(gheight - 13))
            Else
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(3) + 3, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(3) + 17, gheight + 100, xpos(5) + 8, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(1) + 8, gheight + 96)
                nowgraphic.DrawLine(linedr, xpos(5) + 8, gheight + 100, xpos(5) + 8, gheight + 96)
                drawglyph(nowgraphic, "5", "arial", 8, CSng(xpos(3) + 5), CSng(gheight + 94))
            End If
        End If
        ' The 6 bracket breaks between notes 3 and 4 and puts the numeral near note 4.
        If grouping = 6 Then
            If up = True Then
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(3) + 23, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(4) + 18, gheight - 5, xpos(6) + 20, gheight - 5)
                nowgraphic.DrawLine(linedr, xpos(1) + 20, gheight - 5, xpos(1) + 20, gheight - 1)
                nowgraphic.DrawLine(linedr, xpos(6) + 20, gheight - 5, xpos(6) + 20, gheight - 1)
                drawglyph(nowgraphic, "6", "arial", 8, CSng(xpos(4) + 8), CSng(gheight - 13))
            Else
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(3) + 11, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(4) + 6, gheight + 100, xpos(6) + 8, gheight + 100)
                nowgraphic.DrawLine(linedr, xpos(1) + 8, gheight + 100, xpos(1) + 8, gheight + 96)
                nowgraphic.DrawLine(linedr, xpos(6) + 8, gheight + 100, xpos(6) + 8, gheight + 96)
                drawglyph(nowgraphic, "6", "arial", 8, CSng(xpos(4) - 5), CSng(gheight + 94))
            End If
        End If
        linedr.Dispose()
    End Sub
End Class

''' <summary>
''' Holds the settings for one chord and draws it. VAB entries 1 to 6 are copied in one index at a
''' time.
''' </summary>
Friend Class chorddraw
    Private i1(6) As Boolean
    ''' <summary>
    ''' rr backs up, rf backs CHtied, rg backs dotyes1, i8 backs chordtie and i10 backs CHbartotied.
    ''' </summary>
    Private rr, rf, rg, i8, i10 As Boolean
    Private tl, l, topper, i9 As Integer
    Private ns As String
    Private vab2(6) As String
    ''' <summary>
    ''' Entry k is the accidental code for the chord's k-th note: "n", "#", "b", "^" or "x"; empty
    ''' means none.
    ''' </summary>
    Default Public Property VAB(ByVal index) As String
        Get
            Return vab2(index)
        End Get
        Set(ByVal value As String)
            vab2(index) = value
        End Set
    End Property
    Public Property up() As Boolean
        Get
            Return rr
        End Get
        Set(ByVal value As Boolean)
            rr = value
        End Set
    End Property
    ''' <summary>
    ''' When True, every head in the chord gets a dot whose y depends on that note's on-line flag.
    ''' </summary>
    Public Property dotyes1() As Boolean
        Get
            Return rg
        End Get
        Set(ByVal value As Boolean)
            rg = value
        End Set
    End Property
    Public Property CHbartotied() As Boolean
        Get
            Return i10
        End Get
        Set(ByVal value As Boolean)
            i10 = value
        End Set
    End Property
    Public Property chordtie() As Boolean
        Get
            Return i8
        End Get
        Set(ByVal value As Boolean)
            i8 = value
        End Set
    End Property
    ''' <summary>
    ''' Arc width plus 15: drawChords subtracts 15, so a value of 47 gives a 32-pixel tie.
    ''' </summary>
    Public Property CHtiedist() As Integer
        Get
            Return i9
        End Get
        Set(ByVal value As Integer)
            i9 = value
        End Set
    End Property
    Public Property chordxpos1() As Integer
        Get
            Return l
        End Get
        Set(ByVal value As Integer)
            l = value
        End Set
    End Property
    Public Property notetype() As String
        Get
            Return ns
        End Get
        Set(ByVal value As String)
            ns = value
        End Set
    End Property
    Public Property VCLnumber() As Integer
        Get
            Return topper
        End Get
        Set(ByVal value As Integer)
            topper = value
        End Set
    End Property
    Public Property CHtied() As Boolean
        Get
            Return rf
        End Get
        Set(ByVal value As Boolean)
            rf = value
        End Set
    End Property
    ''' <summary>
    ''' Draws the chord of VCL row VCLnumber (notes in columns 43 to 48, heights in 20 to 25, on-line
    ''' flags in 28 to 33) as notetype heads at chordxpos1, with accidentals VAB(1 to 6), ledgers,
    ''' dots and ties.
    ''' </summary>
    Public Sub drawChords(ByVal nowbox As PictureBox)
        Dim g As Graphics = nowbox.CreateGraphics
        Dim p As New Pen(System.Drawing.Color.Black, 2)
        Dim h, a As Integer
        ' All six note slots are tried; an empty note cell skips that slot, so a chord can have
        ' gaps.
        For k = 1 To 6
            If VCL(VCLnumber, 42 + k) <> "" Then
                ' The head y is read from the table as text and turned into a number with Val.
                h = Val(VCL(VCLnumber, 19 + k))
                drawglyph(g, notetype, "gfn2", 38, chordxpos1, h)
                ' A nonzero result from noteledger is used directly as the ledger glyph's y.
                If noteledger(VCL(VCLnumber, 42 + k)) <> 0 Then drawglyph(g, "=", "gfn2", 36.25, chordxpos1 - 3, noteledger(VCL(VCLnumber, 42 + k)))
                a = 0
                ' InStr gives the code's 1-based position in "n#b^x", or 0 if it is absent. For
                ' "b", a = 3 picks the third glyph character, font gfn2, size 32, x offset 10 and
                ' y offset 25. A code that is a substring of that text, such as "#b", also
                ' matches.
                If VAB(k) <> "" Then a = InStr("n#b^x", VAB(k))
                If a > 0 Then drawglyph(g, Mid("&$%^x", a, 1), CStr(Choose(a, "gfn2", "gfn2", "gfn2", "freak", "gfn2")), CSng(Choose(a, 32, 32, 32, 20, 25)), chordxpos1 - IIf(a = 4, 13, 10), h + IIf(a = 5, 24, 25))
                ' A head marked "True" in the on-line column puts the dot 2 above h; otherwise it
                ' goes 3 below.
                If dotyes1 = True Then drawglyph(g, ".", "gfn2", 64, chordxpos1 + 8, h + IIf(VCL(VCLnumber, 27 + k) = "True", -2, 3))
                ' With stems up the tie is the upper half of the ellipse at h + 28; with stems
                ' down it is the lower half at h + 45.
                If chordtie = True And up = True Then g.DrawArc(p, chordxpos1 + 20, h + 28, CHtiedist - 15, 20, 180, 180)
                If chordtie = True And up = False Then g.DrawArc(p, chordxpos1 + 20, h + 45, CHtiedist - 15, 20, 0, 180)
                ' The incoming bar tie starts at x -50 with width chordxpos1 + 60, so it ends 10
                ' right of the head.
                If CHbartotied = True Then g.DrawArc(p, -50, h + IIf(up, 28, 45), chordxpos1 + 60, 20, IIf(up, 180, 0), 180)
            End If
        Next
        p.Dispose()
        g.Dispose()
    End Sub
End Class
