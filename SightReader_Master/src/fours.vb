''' <summary>
''' Draws a group of four note slots onto a PictureBox, combining per-slot data held here (rest
''' flags, heights, accidentals, ledger heights, names, tie marks) with the position,
''' stem-direction, chord and tie state inherited from Note. Callers fill slots 1 to 4 and set Tails
''' before calling drawfours, which spreads the slots evenly across the inherited length. It first
''' settles one shared stem-end height. It then draws heads or chords, stems, ties, ledgers,
''' accidentals and names slot by slot, and ends with the beam, flag and second-beam stubs between
''' the first and last playing slots. While drawing it reads and writes the inherited bar-tie flags
''' bartied and bartieup.
''' </summary>
Public Class fours
    Inherits Note
    ''' <summary>
    ''' Each per-slot array has bounds 0 to 4, but drawfours only uses indices 1 to 4.
    ''' </summary>
    Private i1(4) As Boolean    ' determine if the note is resting or playing
    Private ac(4) As String     ' Accidental (# or b or n)
    Private nn(4) As String     ' note name (used for writing the notes to screen)
    Private tl As Integer       ' Tails (0=blank, 1=sixteenth tail, 2=eighth tail)
    Private l(4) As Integer     ' Ledger (0=none, otherwise the height the ledger is drawn at)
    Private topper(4) As Integer    ' the topper is the y coordinate at the note needs to be printed
    ''' <summary>
    ''' Tie marker per slot; drawfours treats only the exact value "T" as tied.
    ''' </summary>
    Private ti(4) As String
    ''' <summary>
    ''' Because this is the Default property, indexing an instance directly, as in x(2), reads or
    ''' writes the tie marker. The index parameter is untyped, so an index outside 0 to 4 fails at
    ''' the array access.
    ''' </summary>
    Default Public Property Ties(ByVal index) As String     'Bar tie or not
        Get
            Ties = ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property
    Public Property ledgermore(ByVal index) As Integer
        Get
            ledgermore = l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property
    Public Property resting(ByVal index) As Boolean     ' True if note is resting (quarter one is left to right)
        Get
            resting = i1(index)
        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property
    Public Property Tails() As Integer      ' 0=blank 1=sixteenth 2=eighth
        Get
            Tails = tl
        End Get
        Set(ByVal value As Integer)
            tl = value
        End Set
    End Property
    Public Property Top(ByVal index) As Integer         'what height on the screen is note placed at
        Get
            Top = topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property
    Public Property accidental(ByVal index) As String       ' end result of checkbar conversion
        Get
            accidental = ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property
    Public Property notenames(ByVal index) As String        ' result of checkbar conversion (a,a#,b...)
        Get
            notenames = nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Paints through a Graphics created from the box, so the drawing is not retained by the
    ''' control and is lost when the box repaints unless this is called again.
    ''' </summary>
    Public Sub drawfours(ByVal nowbox As PictureBox)

        ' Snapshot of the inherited shunt, used as the horizontal span for ties that reach the
        ' next group.
        Dim physshunt As Integer = shunt
        Dim tietop(4) As Integer
        Dim ln As Integer
        Dim xl As String
        Dim i As Integer, tsusedrst As Integer, tel As Integer
        Dim nowg As Graphics = nowbox.CreateGraphics
        Dim linepen As New Pen(Color.Black, 1)
        Dim imagepen As New Pen(Color.Black, 2)
        Dim tiewidth As Integer
        Dim ch As Object
        Dim xpos(4) As Integer
        Dim midplus As Integer
        Dim stickyup As Integer
        Dim lx As Integer
        ' The four slots are a third of length apart. For example, xposition 100 and length 90
        ' give 100, 130, 160 and 190; Double results of the divisions are rounded when stored as
        ' Integer.
        xpos(1) = xposition
        xpos(2) = xposition + length / 3
        xpos(3) = xposition + (length / 3 * 2)
        xpos(4) = xposition + length
        ' Slash notation always gets downward stems.
        If slasher Then Up = False
        For i = 1 To 4
            ' Rests are parked at height 90 whichever way the stems point, so they join the
            ' stem-end search below at that height.
            If Up = True And resting(i) = True Then : Top(i) = 90 : End If
            If Up = False And resting(i) = True Then : Top(i) = 90 : End If
        Next
        ' With upward stems the beam sits at the smallest y among the slot heights and, for chord
        ' slots, column 34 of the chord's VCL row. For example, heights 60, 45, 70 and 90 give 45.
        If Up = True Then
            midplus = 1000
            For i = 1 To 4
                If Top(i) < midplus Then : midplus = Top(i) : End If
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 34)) < midplus Then : midplus = Val(VCL(chordvcl(i), 34)) : End If
                End If
            Next
        Else
            ' With downward stems the largest y wins, chords use column 35, and slash notes are
            ' first forced to height 77.
            midplus = 0
            For i = 1 To 4
                If slasher = True Then : Top(i) = 77 : End If
                If Top(i) > midplus Then : midplus = Top(i) : End If
                If chordactive(i) = True Then
                    If Val(VCL(chordvcl(i), 35)) > midplus Then : midplus = Val(VCL(chordvcl(i), 35)) : End If
                End If

            Next

        End If

        ' Every slot shares one stem end, so all stems meet a single straight beam.
        For i = 1 To 4
            tietop(i) = midplus
        Next
        ' An incoming tie from the previous bar is an arc that starts off the left edge at x -50
        ' and reaches the first note; bartieup selects the lower half-arc (0 to 180 degrees) or
        ' the upper one.
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                nowg.DrawArc(imagepen, -50, Top(1) + 45, xpos(1) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then
            If bartotied = True And chordactive(1) = False Then
                nowg.DrawArc(imagepen, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If
        ' Tie arcs span physshunt minus this width. For example, shunt 150 and length 90 give 150
        ' - 102 = 48 pixels.
        tiewidth = length + 12
        For i = 1 To 4
            If slasher = True Then : Top(i) = 77 : End If
            If resting(i) = False Then
                If slasher = True Then
                    drawglyph(nowg, "I", "gfn2", 19, xpos(i) + 5, Top(i) + 30)
                End If
                If slasher = False Then
                    If chordactive(i) = False Then
                        drawglyph(nowg, "O", "gfn2", 38, xpos(i), Top(i))
                    End If

                    If chordactive(i) = True Then
                        ' A chord slot is handed to a late-bound chorddraw object along with the
                        ' stem direction, x position, this slot's six VAB values and its VCL row
                        ' number.
                        ch = New chorddraw
                        ch.up = Up
                        ch.chordxpos1 = xpos(i)
                        ch.notetype = "O"
                        ch.vab(1) = Me.VAB(i, 1)                     ' first note always goes there even if in another key
                        ch.vab(2) = Me.VAB(i, 2)
                        ch.vab(3) = Me.VAB(i, 3)
                        ch.vab(4) = Me.VAB(i, 4)
                        ch.vab(5) = Me.VAB(i, 5)
                        ch.vab(6) = Me.VAB(i, 6)
                        ch.vclnumber = chordvcl(i)
                        If i = 1 And bartotied = True Then ch.CHbartotied = True

                        ' The tie across the bar from a last-slot chord uses the same width
                        ' formula as the single-note bar tie below. Clearing bartied here means
                        ' the later bar-tie checks in this call find nothing left to draw.
                        If i = 4 And bartied = True Then    ' another dodgy rewrite to fit the correct chord layout
                            ch.chordtie = True
                            ch.chtiedist = ((440 - xposition) * 2) - length - 5
                            bartied = False
                        End If
                        ' A chord tie inside the group spans one slot gap. From the last slot it
                        ' reaches the next group instead, using physshunt minus length.
                        If Ties(i) = "T" Then           ' old code originaly pre live chord revision
                            ch.chordtie = True
                            ch.chtiedist = xpos(2) - xpos(1)
                            If i = 4 Then ch.chtiedist = physshunt - length
                        End If
                        ch.drawChords(nowbox)
                    End If
                End If
                ' Up stems run at x offset 20 from the shared stem end down to the head. Down
                ' stems run at offset 8 from below the head to the stem end.
                If Up = True Then
                    nowg.DrawLine(linepen, xpos(i) + 20, tietop(i) + 5, xpos(i) + 20, Top(i) + 43)                ' up
                    If Ties(1) = "T" And chordactive(1) = False Then
                        nowg.DrawArc(imagepen, xpos(1) + 16, Top(1) + 45, physshunt - tiewidth, 20, 0, 180)
                    End If
                    If Ties(2) = "T" And chordactive(2) = False Then
                        nowg.DrawArc(imagepen, xpos(2) + 16, Top(2) + 45, physshunt - tiewidth, 20, 0, 180)
                    End If
                    If Ties(3) = "T" And chordactive(3) = False Then
                        nowg.DrawArc(imagepen, xpos(3) + 16, Top(3) + 45, physshunt - tiewidth, 20, 0, 180)
                    End If
                    If Ties(4) = "T" And chordactive(4) = False Then
                        nowg.DrawArc(imagepen, xpos(4) + 16, Top(4) + 45, physshunt - tiewidth, 20, 0, 180)
                    End If
                    ' Bar tie to the next bar: its width is twice the distance from xposition to x
                    ' 440, less length and 5. For example, xposition 300 and length 90 give 280 -
                    ' 90 - 5 = 185. bartieup records the arc direction, which the incoming-tie
                    ' step at the top of this method reads.
                    If bartied = True And chordactive(4) = False Then
                        nowg.DrawArc(imagepen, xpos(4) + 16, Top(4) + 45, ((440 - xposition) * 2) - length - 5, 20, 0, 180)
                        bartieup = True
                    End If
                Else
                    nowg.DrawLine(linepen, xpos(i) + 8, Top(i) + 48, xpos(i) + 8, tietop(i) + 90)           'down
                    If Ties(1) = "T" And chordactive(1) = False Then
                        nowg.DrawArc(imagepen, xpos(1) + 17, Top(1) + 27, physshunt - tiewidth, 20, 180, 180)
                    End If
                    If Ties(2) = "T" And chordactive(2) = False Then
                        nowg.DrawArc(imagepen, xpos(2) + 17, Top(2) + 27, physshunt - tiewidth, 20, 180, 180)
                    End If
                    If Ties(3) = "T" And chordactive(3) = False Then
                        nowg.DrawArc(imagepen, xpos(3) + 17, Top(3) + 27, physshunt - tiewidth, 20, 180, 180)
                    End If
                    If Ties(4) = "T" And chordactive(4) = False Then
                        nowg.DrawArc(imagepen, xpos(4) + 17, Top(4) + 27, physshunt - tiewidth, 20, 180, 180)
                    End If
                    ' Same bar tie for downward stems, 2 pixels narrower, recording the upper arc
                    ' in bartieup.
                    If bartied = True And chordactive(4) = False Then
                        nowg.DrawArc(imagepen, xpos(4) + 17, Top(4) + 27, ((440 - xposition) * 2) - length - 7, 20, 180, 180)
                        bartieup = False
                    End If
                End If
                ' ledgermore holds a y position, not a count; zero means no ledger, and slash
                ' notes never get one.
                If ledgermore(i) <> 0 And slasher = False Then
                    drawglyph(nowg, "=", "gfn2", 36.25, xpos(i) - 3, ledgermore(i))
                End If
                ' Each accidental code picks one glyph placed left of the head; any code other
                ' than n, #, b, ^ or x draws nothing.
                If accidental(i) = "n" Then
                    drawglyph(nowg, "&", "gfn2", 32, xpos(i) - 10, Top(i) + 25)
                End If
                If accidental(i) = "#" Then
                    drawglyph(nowg, "$", "gfn2", 32, xpos(i) - 10, Top(i) + 25)
                End If
                If accidental(i) = "b" Then
                    drawglyph(nowg, "%", "gfn2", 32, xpos(i) - 10, Top(i) + 25)
                End If
                If accidental(i) = "^" Then             'triple sharp
                    drawglyph(nowg, "^", "freak", 20, xpos(i) - 13, Top(i) + 25)
                End If
                If accidental(i) = "x" Then
                    drawglyph(nowg, "x", "gfn2", 25, xpos(i) - 10, Top(i) + 24)
                End If
                ' Names are written at a fixed y of 220, and only for playing slots that are not
                ' chords.
                If shownames = True And chordactive(i) = False And resting(i) = False Then
                    drawglyph(nowg, notenames(i), "freak", 10, xpos(i) + 5, 220)
                End If
            Else    ' if chord is resting, write only tails
                ' A resting slot draws only a glyph chosen by Tails at a fixed height; a Tails
                ' value other than 1 or 2 leaves the slot blank.
                If Tails = 1 Then : drawglyph(nowg, "S", "gfn2", 36, xpos(i), 101) : End If
                If Tails = 2 Then : drawglyph(nowg, "T", "gfn2", 36, xpos(i), 113) : End If
            End If
        Next

        ' top half of note done (above)
        ' bottom half of note starts below

        linepen.Dispose()
        ' A 6-pixel pen, used for the beams.
        linepen = New Pen(Color.Black, 6)

        ' contains code to write the bottom half of the note (bar, tails etc)
        ' write out the bar the notes sit on (only if notes within the same quarter

        xl = ""
        tel = 1
        tsusedrst = 4
        ' tel ends on the first playing note and tsusedrst on the last one. If all four rest, both
        ' stop at 4 on a rest, so no flag or second beam is drawn and the main beam has no length.
        Do While tel < 4 And resting(tel) = True
            tel = tel + 1
        Loop
        Do While tsusedrst > tel And resting(tsusedrst) = True
            tsusedrst = tsusedrst - 1
        Loop
        ' Length of each second-beam stub: half the slot gap plus one. With a gap of 30 it is 16,
        ' so stubs from neighbouring stems overlap by 2 pixels.
        stickyup = ((xpos(2) - xpos(1)) / 2) + 1
        ' Overwritten inside the loop when Tails is 1. If Tails is neither 1 nor 2, xl stays empty
        ' and lx and ln stay 0.
        If Tails = 1 Then : xl = ":" : End If
        For i = 1 To 4
            If Up = True Then
                If Tails = 1 Then : xl = "8" : lx = 12 : ln = -8 : End If
                If Tails = 2 Then : xl = ":" : lx = 8 : ln = -12 : End If
                ' A flag glyph appears only when exactly one slot plays; otherwise the beam joins
                ' the first and last playing stems. For example, rests at slots 1 and 4 give tel 2
                ' and tsusedrst 3, so the beam runs from slot 2 to slot 3 with no flag.
                If resting(tel) = False And tel = tsusedrst Then
                    drawglyph(nowg, xl, "gfn2", 38, xpos(tel) + lx, tietop(1) + ln)
                End If
                nowg.DrawLine(linepen, xpos(tel) + 20, tietop(1) + 5, xpos(tsusedrst) + 20, tietop(1) + 5)
            Else
                If Tails = 1 Then : xl = "," : lx = 0 : ln = 50 : End If
                If Tails = 2 Then : xl = "-" : lx = 0 : ln = 50 : End If
                If resting(tel) = False And tel = tsusedrst Then
                    drawglyph(nowg, xl, "gfn2", 38, xpos(tel) + lx, tietop(1) + ln)
                End If
                nowg.DrawLine(linepen, xpos(tel) + 8, tietop(1) + 90, xpos(tsusedrst) + 8, tietop(1) + 90)
            End If
            ' With Tails 2 a second beam is built from stubs: the first playing stem gets a stub
            ' to the right, the last a stub to the left, and each playing stem between gets both,
            ' so a middle rest leaves a gap.
            If Tails = 2 Then
                If resting(tel) = False Then ' added middle options
                    If Up = True Then
                        If i = tel And tel <> tsusedrst Then : nowg.DrawLine(linepen, xpos(tel) + 20, tietop(1) + 12, xpos(tel) + 20 + stickyup, tietop(1) + 12) : End If
                        If i = tsusedrst And tel <> tsusedrst Then : nowg.DrawLine(linepen, xpos(tsusedrst) + 20, tietop(1) + 12, xpos(tsusedrst) + 20 - stickyup, tietop(1) + 12) : End If
                        If i > tel And i < tsusedrst And resting(i) = False Then : nowg.DrawLine(linepen, xpos(i) + 20 - stickyup, tietop(1) + 12, xpos(i) + 20 + stickyup, tietop(1) + 12) : End If
                    Else
                        If i = tel And tel <> tsusedrst Then : nowg.DrawLine(linepen, xpos(tel) + 8, tietop(1) + 83, xpos(tel) + 8 + stickyup, tietop(1) + 83) : End If
                        If i = tsusedrst And tel <> tsusedrst Then : nowg.DrawLine(linepen, xpos(tsusedrst) + 8, tietop(1) + 83, xpos(tsusedrst) + 8 - stickyup, tietop(1) + 83) : End If
                        If i > tel And i < tsusedrst And resting(i) = False Then : nowg.DrawLine(linepen, xpos(i) + 8 - stickyup, tietop(1) + 83, xpos(i) + 8 + stickyup, tietop(1) + 83) : End If
                    End If
                End If
            End If
        Next
        ' Pens and the Graphics hold GDI resources, so they are released once all drawing is done.
        linepen.Dispose()
        imagepen.Dispose()
        nowg.Dispose()
    End Sub
End Class
