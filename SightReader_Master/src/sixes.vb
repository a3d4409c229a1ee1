''' <summary>
''' Draws a six-note group (a sextuplet) into a PictureBox as two runs of three under one beam, with
''' a bracket and a "6" label. Callers first fill the indexed properties for notes 1 to 6. drawsixes
''' then spreads the six x positions evenly over length and picks one shared stem end from the
''' highest or lowest head and any chord extents. Next it draws heads or chords, stems, ties, ledger
''' lines, accidentals, names and rests. Last come the bracket and the beams, which run only between
''' the first and last sounding notes. Tails picks one beam (1) or two (2). Drawing rewrites Top to
''' 77 for every note when slasher is set, and it updates bartieup and bartied for the next group.
''' </summary>
Public Class sixes
    Inherits Note
    ''' <summary>
    ''' Each per-note array has bounds 0 to 6, but only indices 1 to 6 are read while drawing, so
    ''' element 0 is unused.
    ''' </summary>
    Private rest(6) As Boolean 'whether a note currently represents a rest or not
    Private accidentals(6) As String 'accidental of each of the notes
    Private notename(6) As String
    ''' <summary>
    ''' Read through Tails; drawsixes handles 1 and 2, which pick one or two beams, the rest glyph,
    ''' the flag glyph and the bar-tie width.
    ''' </summary>
    Private tailnumber As Integer
    Private ledgerlines(6) As Integer
    ''' <summary>
    ''' Vertical head positions per note; drawsixes overwrites them with 77 when slasher is set.
    ''' </summary>
    Private topper(6) As Integer
    ''' <summary>
    ''' A value of "T" marks a tie from that note to the next; for note 6 the tie reaches past the
    ''' group's end.
    ''' </summary>
    Private tievalues(6) As String
    ''' <summary>
    ''' The Graphics comes from CreateGraphics, so nothing drawn here is kept by the PictureBox, and
    ''' a repaint erases it unless this method runs again.
    ''' </summary>
    Public Sub drawsixes(ByVal nowbox As PictureBox) 'draws the duplet of sixes
        Dim stalk, i, j As Integer 'stalk = stalk starting position, i = counter, j = note spacing
        Dim g As Graphics = nowbox.CreateGraphics 'graphics variable to draw all glyphs and lines
        Dim toppers(6) As Integer
        Dim ywriteoffset As Integer
        Dim notepen As New Pen(Color.Black, 1)
        Dim beampen As New Pen(Color.Black, 2)
        Dim bartiedist As Integer
        Dim xpos(6) As Integer
        ywriteoffset = shunt

        ' Six heads over five equal gaps, e.g. xposition 100 and length 250 give 100, 150, 200,
        ' 250, 300, 350; fractional results are rounded into the Integer array.
        xpos(1) = xposition
        xpos(2) = xposition + (length / 5)
        xpos(3) = xposition + (length / 5 * 2)
        xpos(4) = xposition + (length / 5 * 3)
        xpos(5) = xposition + (length / 5 * 4)
        xpos(6) = xposition + length


        ' Slashed notation always uses downward stems.
        If slasher = True Then Up = False
        ' For upward stems 1000 seeds a minimum search, since it is larger than any head position,
        ' and a rest lowers the seed to 90 so the stems reach at least y 90; downward stems reset
        ' stalk to 0 before their maximum search.
        If Up = True Then stalk = 1000     'stalk determines where the new stave will be drawn, too far along the horizontal axis and it should draw it directly and not as a stalk
        If Up = False Then stalk = 0
        For i = 1 To 6 'checks if any of the notes are rests, if so stem shouldn't extend to them
            If Up = True And resting(i) = True Then stalk = 90
            If Up = False And resting(i) = True Then stalk = 90
        Next

        ' Up takes the smallest y, the highest head, including a chord's value from VCL column 34;
        ' down takes the largest y, using column 35. Heads at 60, 45 and 70 with no rests give an
        ' upward stalk of 45.
        If Up = True Then
            For i = 1 To 6
                If Top(i) < stalk Then stalk = Top(i)
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 34)) < stalk Then stalk = Val(VCL(chordvcl(i), 34))
                End If
            Next
        Else
            stalk = 0
            For i = 1 To 6
                If slasher = True Then Top(i) = 77
                If Top(i) > stalk Then stalk = Top(i)
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 35)) > stalk Then stalk = Val(VCL(chordvcl(i), 35))
                End If
            Next
        End If
        ' Every stem ends at the same y, which keeps the beam horizontal.
        For i = 1 To 6
            toppers(i) = stalk
        Next
        ' j, the gap between neighbouring heads, is also the width of each tie arc.
        j = xpos(2) - xpos(1)
        ' A tie into the next bar is 150 wide for one tail and 30 for two; any other Tails value
        ' keeps 150.
        bartiedist = 150
        If Tails = 1 Then bartiedist = 150
        If Tails = 2 Then bartiedist = 30
        ' A tie arriving from the previous bar starts off-screen at x -50; bartieup, set when the
        ' last note of a group is tied, picks the lower half of the ellipse (start 0) or the upper
        ' half (start 180).
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(beampen, -50, Top(1) + 45, xpos(1) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                g.DrawArc(beampen, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If
        For i = 1 To 6
            If slasher = True Then Top(i) = 77
            If resting(i) = False Then 'glyph drawing and stuff
                If slasher = True Then drawglyph(g, "I", "gfn2", 19, xpos(i) + 5, Top(i) + 30)
                If chordactive(i) = False And slasher = False Then drawglyph(g, "O", "gfn2", 38, xpos(i), Top(i))
                ' Chord notes are drawn by a chorddraw object. The tie width is set in order:
                ' bar-tie width, then j for an ordinary tie, then shunt - length for a tie on note
                ' 6, so a later rule overrides an earlier one.
                If chordactive(i) = True Then
                    Dim demochord As Object
                    demochord = New chorddraw
                    demochord.up = Up
                    demochord.chordxpos1 = xpos(i)
                    demochord.notetype = "O"
                    demochord.vab(1) = vab(i, 1)
                    demochord.vab(2) = vab(i, 2)
                    demochord.vab(3) = vab(i, 3)
                    demochord.vab(4) = vab(i, 4)
                    demochord.vab(5) = vab(i, 5)
                    demochord.vab(6) = vab(i, 6)
                    demochord.vclnumber = chordvcl(i)
                    If i = 1 And bartotied = True Then demochord.CHbartotied = True
                    If i = 6 And bartied = True Then demochord.chordtie = True : demochord.chtiedist = bartiedist : bartied = False
                    If Ties(i) = "T" Then demochord.chordtie = True : demochord.chtiedist = j
                    If i = 6 And Ties(i) = "T" Then demochord.chtiedist = shunt - length
                    demochord.drawChords(nowbox)
                End If
                If Up = True Then
                    ' Each stem runs from the shared stalk to its own head.
                    g.DrawLine(notepen, xpos(i) + 20, toppers(i) + 5, xpos(i) + 20, Top(i) + 43) 'stem 
                    ' These lines test all six notes, not only note i, so each tie arc is drawn
                    ' again on every sounding note's pass; the repeats land on the same pixels.
                    If Ties(1) = "T" And chordactive(1) = False Then g.DrawArc(beampen, xpos(1) + 16, Top(1) + 45, j, 20, 0, 180)
                    If Ties(2) = "T" And chordactive(2) = False Then g.DrawArc(beampen, xpos(2) + 16, Top(2) + 45, j, 20, 0, 180)
                    If Ties(3) = "T" And chordactive(3) = False Then g.DrawArc(beampen, xpos(3) + 16, Top(3) + 45, j, 20, 0, 180)
                    If Ties(4) = "T" And chordactive(4) = False Then g.DrawArc(beampen, xpos(4) + 16, Top(4) + 45, j, 20, 0, 180)
                    If Ties(5) = "T" And chordactive(5) = False Then g.DrawArc(beampen, xpos(5) + 16, Top(5) + 45, j, 20, 0, 180)
                    ' The direction of the last note's tie is saved in bartieup so that the next
                    ' bar can draw the matching arc.
                    If Ties(6) = "T" And chordactive(6) = False Then g.DrawArc(beampen, xpos(6) + 16, Top(6) + 45, shunt - length - 2, 20, 0, 180) : bartieup = True
                    If bartied = True And chordactive(6) = False Then g.DrawArc(beampen, xpos(6) + 16, Top(6) + 45, bartiedist, 20, 0, 180)

                Else
                    ' Downward stems hang on the left of the head and end 90 pixels below stalk.
                    g.DrawLine(notepen, xpos(i) + 8, Top(i) + 48, xpos(i) + 8, toppers(i) + 90) 'stem down
                    If Ties(1) = "T" And chordactive(1) = False Then g.DrawArc(beampen, xpos(1) + 17, Top(1) + 27, j, 20, 180, 180)
                    If Ties(2) = "T" And chordactive(2) = False Then g.DrawArc(beampen, xpos(2) + 17, Top(2) + 27, j, 20, 180, 180)
                    If Ties(3) = "T" And chordactive(3) = False Then g.DrawArc(beampen, xpos(3) + 17, Top(3) + 27, j, 20, 180, 180)
                    If Ties(4) = "T" And chordactive(4) = False Then g.DrawArc(beampen, xpos(4) + 17, Top(4) + 27, j, 20, 180, 180)
                    If Ties(5) = "T" And chordactive(5) = False Then g.DrawArc(beampen, xpos(5) + 17, Top(5) + 27, j, 20, 180, 180)
                    If Ties(6) = "T" And chordactive(6) = False Then g.DrawArc(beampen, xpos(6) + 17, Top(6) + 27, shunt - length - 2, 20, 180, 180) : bartieup = False
                    If bartied = True And chordactive(6) = False Then g.DrawArc(beampen, xpos(6) + 17, Top(6) + 27, bartiedist, 20, 180, 180)
                End If

                ' A value of 0 means the note has no ledger line; any other value is the y
                ' position of the ledger glyph.
                If ledgermore(i) <> 0 And slasher = False Then
                    drawglyph(g, "=", "gfn2", 36.25, xpos(i) - 3, ledgermore(i))
                End If

                ' Each accidental code maps to a glyph in the music font; any other code draws no
                ' accidental.
                If accidental(i) = "n" Then drawglyph(g, "&", "gfn2", 32, xpos(i) - 8, Top(i) + 25) 'natural acci
                If accidental(i) = "#" Then drawglyph(g, "$", "gfn2", 32, xpos(i) - 8, Top(i) + 25) 'sharp acci
                If accidental(i) = "b" Then drawglyph(g, "%", "gfn2", 32, xpos(i) - 8, Top(i) + 25) 'flat acci
                If accidental(i) = "^" Then drawglyph(g, "^", "freak", 20, xpos(i) - 13, Top(i) + 25) 'triple flat acci
                If accidental(i) = "x" Then drawglyph(g, "x", "gfn2", 25, xpos(i) - 10, Top(i) + 24) 'double sharp acci

                ' Note names sit on a fixed line at y 220, below the staff.
                If shownames = True And chordactive(i) = False And resting(i) = False Then drawglyph(g, notename(i), "freak", 10, xpos(i) + 5, 220) 'note name if enabled
            Else
                ' The rest glyph and its fixed height depend on Tails; any other Tails value draws
                ' no rest.
                If Tails = 1 Then drawglyph(g, "S", "gfn2", 36, xpos(i), 101)
                If Tails = 2 Then drawglyph(g, "T", "gfn2", 36, xpos(i), 113)
            End If
        Next
        ' The bracket is two lines, over notes 1 to 3 and over notes 4 to 6, with short end ticks;
        ' the "6" label sits by note 4, above for upward stems and below for downward ones.
        If Up = True Then
            g.DrawLine(notepen, xpos(1) + 20, toppers(1) - 5, xpos(3) + 40, toppers(3) - 5)
            g.DrawLine(notepen, xpos(4) + 18, toppers(1) - 5, xpos(6) + 20, toppers(6) - 5)
            g.DrawLine(notepen, xpos(1) + 20, toppers(1) - 5, xpos(1) + 20, toppers(1) - 1) '|
            g.DrawLine(notepen, xpos(6) + 20, toppers(6) - 5, xpos(6) + 20, toppers(6) - 1) '|

            drawglyph(g, "6", "arial", 8, xpos(4) + 8, toppers(4) - 13)
        Else
            g.DrawLine(notepen, xpos(1) + 8, toppers(1) + 100, xpos(3) + 30, toppers(3) + 100)
            g.DrawLine(notepen, xpos(4) + 6, toppers(1) + 100, xpos(6) + 8, toppers(6) + 100)
            g.DrawLine(notepen, xpos(1) + 8, toppers(1) + 100, xpos(1) + 8, toppers(3) + 96) '|
            g.DrawLine(notepen, xpos(6) + 8, toppers(1) + 100, xpos(6) + 8, toppers(3) + 96) '|
            drawglyph(g, "6", "arial", 8, xpos(4) - 5, toppers(4) + 94)
        End If

        ' The thin pen is replaced by a 6-pixel pen for the beams.
        notepen.Dispose()
        notepen = New Pen(Color.Black, 6)
        Dim miscstals As String = ""

        Dim currenti, currentj As Integer
        currenti = 1
        currentj = 6
        Dim newstalk As Integer
        Dim beamliftx, beamlifty As Integer
        ' Beams run only from the first to the last sounding note. If all six are rests, both stop
        ' at 6 on a rest, so no flag or second beam is drawn and the main beam has no length.
        While currenti < 6 And resting(currenti) = True 'checking if 1 of the notes is a rest, or not
            currenti += 1
        End While
        ' currentj stops at currenti, so a single sounding note gives a beam of zero length.
        While currentj > currenti And resting(currentj) = True
            currentj -= 1
        End While
        ' Half the head gap plus one is the length of each second-beam stub, so stubs from
        ' neighbouring notes meet; for a gap of 50 it gives 26.
        newstalk = (((xpos(2) - xpos(1))) / 2) + 1
        If Tails = 1 Then miscstals = ":"
        ' The main beam and any flag are drawn again on each of the six passes; only the
        ' second-beam segments depend on i.
        For i = 1 To 6
            If Up Then
                If Tails = 1 Then
                    miscstals = "8"
                    beamliftx = 12
                    beamlifty = -12
                ElseIf Tails = 2 Then
                    miscstals = ":"
                    beamliftx = 8
                    beamlifty = -8
                End If
                ' When only one note sounds it gets a flag glyph in place of a beam.
                If resting(currenti) = False And currenti = currentj Then drawglyph(g, miscstals, "gfn2", 38, xpos(currenti) + beamliftx, toppers(1) + beamlifty)

                ' Upward beams run 5 pixels below stalk, from the first to the last sounding stem.
                g.DrawLine(notepen, xpos(currenti) + 20, toppers(1) + 5, xpos(currentj) + 20, toppers(1) + 5) 'draws main stave line
            Else
                If Tails = 1 Then
                    miscstals = ","
                    beamliftx = 0
                    beamlifty = 50
                ElseIf Tails = 2 Then
                    miscstals = "-"
                    beamliftx = 0
                    beamlifty = 50
                End If
                If resting(currenti) = False And currenti = currentj Then drawglyph(g, miscstals, "gfn2", 38, xpos(currenti) + beamliftx, toppers(1) + beamlifty)
                ' Downward beams run along the stem ends, 90 pixels below stalk.
                g.DrawLine(notepen, xpos(currenti) + 8, toppers(1) + 90, xpos(currentj) + 8, toppers(6) + 90)
            End If
            ' With two tails a second beam is built from pieces: a stub to the right of the first
            ' sounding note, one to the left of the last, and stubs both ways for each sounding
            ' note between them, so rests inside the run leave gaps.
            If Tails = 2 Then
                If resting(currenti) = False Then
                    If Up = True Then
                        If i = currenti And Not i = currentj Then
                            g.DrawLine(notepen, xpos(currenti) + 20, toppers(1) + 12, xpos(currenti) + 20 + newstalk, toppers(6) + 12) 'draws initial line
                        End If
                        If i = currentj And Not i = currenti Then
                            g.DrawLine(notepen, xpos(currentj) + 20, toppers(1) + 12, xpos(currentj) + 20 - newstalk, toppers(6) + 12) 'draws final line
                        End If
                        If i > currenti And i < currentj And resting(i) = False Then
                            g.DrawLine(notepen, xpos(i) + 20 - newstalk, toppers(1) + 12, xpos(i) + 20 + newstalk, toppers(6) + 12) 'draws in between line
                        End If
                    Else

                        If i = currenti And Not i = currentj Then
                            g.DrawLine(notepen, xpos(currenti) + 8, toppers(1) + 83, xpos(currenti) + 8 + newstalk, toppers(6) + 83) 'draws initial line
                        End If
                        If i = currentj And Not i = currenti Then
                            g.DrawLine(notepen, xpos(currentj) + 8, toppers(1) + 83, xpos(currentj) + 8 - newstalk, toppers(6) + 83) 'draws final line
                        End If
                        If i > currenti And i < currentj And resting(i) = False Then
                            g.DrawLine(notepen, xpos(i) + 8 - newstalk, toppers(1) + 83, xpos(i) + 8 + newstalk, toppers(6) + 83) 'draws in between line
                        End If
                    End If
                End If
            End If
        Next
        ' Both pens and the Graphics are disposed once drawing is done.
        notepen.Dispose()
        beampen.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Index parameters have no declared type, and an index above 6 is outside the arrays and
    ''' throws.
    ''' </summary>
    Public Property resting(ByVal index) As Boolean 'whether the note should be drawn as a normal note
        Get
            Return rest(index)
        End Get
        Set(ByVal value As Boolean)
            rest(index) = value
        End Set
    End Property
    Public Property accidental(ByVal index) As String 'accidental of the note
        Get
            Return accidentals(index)
        End Get
        Set(ByVal value As String)
            accidentals(index) = value
        End Set
    End Property
    Public Property notenames(ByVal index) As String 'notename of the note
        Get
            Return notename(index)
        End Get
        Set(ByVal value As String)
            notename(index) = value
        End Set
    End Property
    Public Property Tails() As Integer     'Gets and sets the tail number of the notes
        Get
            Return tailnumber
        End Get
        Set(ByVal value As Integer)
            tailnumber = value
        End Set
    End Property

    Public Property ledgermore(ByVal index) As Integer     'Gets and sets the vertical ledgerline position of the note
        Get
            Return ledgerlines(index)
        End Get
        Set(ByVal value As Integer)
            ledgerlines(index) = value
        End Set
    End Property

    Public Property Top(ByVal index) As Integer     'Gets and sets the vertical position of the note
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

    ''' <summary>
    ''' As the default property, Ties can be reached as obj(i).
    ''' </summary>
    Default Public Property Ties(ByVal index) As String     'Gets and sets the tie marker of the note
        Get
            Return tievalues(index)
        End Get
        Set(ByVal value As String)
            tievalues(index) = value
        End Set
    End Property
End Class
