''' <summary>
''' Holds per-slot data for a group of five notes, indexed 1 to 5: names, accidentals, ledger
''' positions, notehead heights, ties and rest flags. drawCombination8 draws the group onto a
''' PictureBox. It places the slots at quarters of the inherited length and picks one stem end
''' shared by all slots. It then draws each slot's notehead or chord, stem, ties, ledger line,
''' accidental and name, or a rest. It finishes with a bracketed "3" over slots 3 to 5 and two
''' beams, and it reads and changes bartieup and bartied, which carry tie state from one drawing to
''' the next.
''' </summary>
Public Class Combination8

    Inherits Note

    ''' <summary>
    ''' These arrays are sized 0 to 5, but drawing reads only slots 1 to 5. True in a slot draws a
    ''' rest glyph instead of the note.
    ''' </summary>
    Private rester(5) As Boolean
    Private _grouping As Boolean

    ''' <summary>
    ''' Name text for each slot, printed when shownames is set and the slot is neither a chord nor a
    ''' rest.
    ''' </summary>
    Dim nn(5) As String
    ''' <summary>
    ''' Accidental code for each slot: "n", "#", "b", "^" or "x" selects a glyph, and any other
    ''' value draws nothing.
    ''' </summary>
    Dim ac(5) As String
    ''' <summary>
    ''' Selector for rests and carried ties: 1 or 2 picks the rest glyph and the width of the arc
    ''' carried out of slot 5 (150 or 5).
    ''' </summary>
    Dim tl As Integer
    ''' <summary>
    ''' Y position of the ledger-line glyph for each slot, where 0 means no ledger line.
    ''' </summary>
    Dim l(5) As Integer
    ''' <summary>
    ''' Notehead y for each slot, which is also the base for the stem, tie and accidental offsets.
    ''' </summary>
    Dim topper(5) As Integer
    ''' <summary>
    ''' Tie marker for each slot: "T" ties the note to the next slot, or from slot 5 across the gap
    ''' after the group.
    ''' </summary>
    Dim ti(5) As String

    ''' <summary>
    ''' The index is untyped and goes straight into the array, so any value outside 0 to 5 raises an
    ''' index error.
    ''' </summary>
    Default Overloads Property Ties(ByVal index) As String
        Get
            Return ti(index)
        End Get
        Set(ByVal value As String)
            ti(index) = value
        End Set
    End Property
    Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property

    Property resting(ByVal index) As Boolean
        Get
            Return rester(index)
        End Get
        Set(ByVal value As Boolean)
            rester(index) = value
        End Set
    End Property
    Property Tails() As Integer
        Get
            Return tl
        End Get
        Set(value As Integer)
            tl = value
        End Set
    End Property
    ''' <summary>
    ''' drawCombination8 also writes this property, setting every slot to 77 when slasher is on.
    ''' </summary>
    Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

    Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property
    Property grouping() As Boolean
        Get
            Return _grouping
        End Get
        Set(ByVal Value As Boolean)
            _grouping = Value
        End Set
    End Property
    Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Draws through CreateGraphics, so the picture lasts only until the control repaints. The
    ''' Graphics object and the pens made here are disposed at the end.
    ''' </summary>
    Sub drawCombination8(ByVal nowbox As PictureBox)
        'The main note drawing routine.

        Dim portrait As Integer = Me.shunt
        Dim topsofar As Integer

        Dim me8tops(5) As Integer

        Dim now As Graphics = nowbox.CreateGraphics()
        Dim myPen As Pen

        Dim lledge As Integer

        myPen = New Pen(Color.Black, 1)
        Dim myPen4 As New Pen(Color.Black, 2)

        Dim spacing As Integer
        Dim tied As Integer

        Dim vvp(5) As Integer

        ' Slot x positions at quarters of length. For example, xposition 100 and length 200 give
        ' 100, 150, 200, 250 and 300. The division is floating-point and is rounded when assigned
        ' to Integer.
        vvp(1) = Me.xposition
        vvp(2) = Me.xposition + Me.length / 4
        vvp(3) = Me.xposition + Me.length / 4 * 2
        vvp(4) = Me.xposition + Me.length / 4 * 3
        vvp(5) = Me.xposition + Me.length

        'find center of noteheads for stem draw
        ' find loose stems
        Dim flag As Boolean = slasher
        ' Slash notation forces stems down.
        If flag Then
            Up = False
        End If
        ' Up stems end at the smallest y, the highest on screen, among the noteheads and the chord
        ' tops parsed from VCL column 34; a start of 1000 means larger values are never chosen.
        ' Down stems take the largest y, using chord column 35.
        If Up Then
            topsofar = 1000
            For stemnote = 1 To 5
                If Me.Top(stemnote) < topsofar Then topsofar = Me.Top(stemnote)
                If Me.chordactive(stemnote) Then
                    If Val(VCL(Me.chordvcl(stemnote), 34)) < topsofar Then topsofar = Val(VCL(Me.chordvcl(stemnote), 34))
                End If
            Next
        Else
            topsofar = 0
            For stemnote = 1 To 5
                ' In slash mode each stored Top is overwritten with 77 before it is compared, so
                ' the change outlasts this call.
                If slasher Then Me.Top(stemnote) = 77
                If Me.Top(stemnote) > topsofar Then topsofar = Me.Top(stemnote)
                If Me.chordactive(stemnote) Then
                    If Val(VCL(Me.chordvcl(stemnote), 35)) > topsofar Then topsofar = Val(VCL(Me.chordvcl(stemnote), 35))
                End If
            Next
        End If
        ' Every slot gets the same stem end, so the beams and the bracket drawn later are level.
        For stemnote = 1 To 5
            me8tops(stemnote) = topsofar
        Next

        ' Width of the tie arc between neighbouring slots, length/4 - 3. For example, length 200
        ' gives 47.
        spacing = vvp(2) - vvp(1) - 3
        tied = 150
        ' Values of Tails other than 1 or 2 leave the carried-tie width at 150.
        If Tails = 1 Then
            tied = 150
            portrait = 20
        End If
        If Tails = 2 Then
            tied = 5
            portrait = 40

        End If
        lledge = Me.length + 13
        'Draw tie from last bar
        If bartieup = True Then
            ' The incoming tie from the previous bar is drawn here only for a plain first note; a
            ' chord instead receives CHbartotied. bartieup, set by the previous group's last tie,
            ' decides whether the arc curves below (start 0) or above (start 180).
            If bartotied = True And Me.chordactive(1) = False Then
                now.DrawArc(myPen4, -50, Me.Top(1) + 45, vvp(1) + 60, 20, 0, 180)
            End If
        End If

        If bartieup = False Then
            If bartotied = True And Me.chordactive(1) = False Then
                now.DrawArc(myPen4, -50, Me.Top(1) + 27, Me.xposition + 60, 20, 180, 180)
            End If
        End If

        'Draw Noteheads
        For noter = 1 To 5
            If Me.resting(noter) = False Then
                Dim flagger As Boolean = slasher
                If flagger Then
                    drawglyph(now, "I", "gfn2", 19, vvp(noter) + 5, Me.Top(noter) + 30)
                End If
                If Me.chordactive(noter) = False And slasher = False Then
                    drawglyph(now, "O", "gfn2", 38, vvp(noter), Me.Top(noter))
                End If
                If Me.chordactive(noter) = True Then
                    ' A chord slot is handed to a late-bound chorddraw object, which draws its own
                    ' heads and ties from the six values ties(noter, 1..6) and the VCL row.
                    Dim chd As Object = New chorddraw
                    chd.up = Up
                    chd.chordxpos1 = vvp(noter)
                    chd.notetype = "O"
                    chd.vab(1) = Me.ties(noter, 1)
                    chd.vab(2) = Me.ties(noter, 2)
                    chd.vab(3) = Me.ties(noter, 3)
                    chd.vab(4) = Me.ties(noter, 4)
                    chd.vab(5) = Me.ties(noter, 5)
                    chd.vab(6) = Me.ties(noter, 6)
                    chd.vclnumber = Me.chordvcl(noter)
                    If noter = 1 And bartotied = True Then chd.CHbartotied = True
                    ' A tie carried out of the bar from a chord in slot 5 uses the width chosen by
                    ' Tails, and clearing bartied keeps it from being drawn again.
                    If noter = 5 And bartied = True Then
                        chd.chordtie = True
                        chd.chtiedist = tied
                        bartied = False
                    End If
                    If Me.ties(noter) = "T" Then
                        chd.chordtie = True
                        chd.chtiedist = spacing
                        ' The tie from slot 5 spans shunt - length - 4. For example, shunt 260 and
                        ' length 200 give 56.
                        If noter = 5 Then chd.chtiedist = shunt - length - 4
                    End If
                    chd.drawChords(nowbox)
                End If
                If Up = True Then
                    ' The up stem sits on the right of the head and runs from 5 below the shared
                    ' end to 43 below the notehead top.
                    now.DrawLine(myPen, vvp(noter) + 20, me8tops(noter) + 5, vvp(noter) + 20, Me.Top(noter) + 43)
                    If Me.ties(1) = "T" And Not Me.chordactive(1) Then now.DrawArc(myPen4, vvp(1) + 16, Me.Top(1) + 45, spacing, 20, 0, 180)
                    If Me.ties(2) = "T" And Not Me.chordactive(2) Then now.DrawArc(myPen4, vvp(2) + 16, Me.Top(2) + 45, spacing, 20, 0, 180)
                    If Me.ties(3) = "T" And Not Me.chordactive(3) Then now.DrawArc(myPen4, vvp(3) + 16, Me.Top(3) + 45, spacing, 20, 0, 180)
                    If Me.ties(4) = "T" And Not Me.chordactive(4) Then now.DrawArc(myPen4, vvp(4) + 16, Me.Top(4) + 45, spacing, 20, 0, 180)
                    ' The last tie stores its side in bartieup so that the next group's incoming
                    ' tie matches it.
                    If Me.ties(5) = "T" And Not Me.chordactive(5) Then
                        now.DrawArc(myPen4, vvp(5) + 16, Me.Top(5) + 45, shunt - length - 4, 20, 0, 180)
                        bartieup = True
                    End If
                    If bartied = True And Me.chordactive(5) = False Then now.DrawArc(myPen4, vvp(5) + 16, Me.Top(5) + 45, tied, 20, 0, 180)
                Else
                    ' The down stem sits on the left and runs from under the head to the shared
                    ' end + 90, where the beams are drawn.
                    now.DrawLine(myPen, vvp(noter) + 8, Me.Top(noter) + 48, vvp(noter) + 8, me8tops(noter) + 90)
                    If Me.ties(1) = "T" And Not Me.chordactive(1) Then now.DrawArc(myPen4, vvp(1) + 17, Me.Top(1) + 27, spacing, 20, 180, 180)
                    If Me.ties(2) = "T" And Not Me.chordactive(2) Then now.DrawArc(myPen4, vvp(2) + 17, Me.Top(2) + 27, spacing, 20, 180, 180)
                    If Me.ties(3) = "T" And Not Me.chordactive(3) Then now.DrawArc(myPen4, vvp(3) + 17, Me.Top(3) + 27, spacing, 20, 180, 180)
                    If Me.ties(4) = "T" And Not Me.chordactive(4) Then now.DrawArc(myPen4, vvp(4) + 17, Me.Top(4) + 27, spacing, 20, 180, 180)
                    If Me.ties(5) = "T" And Not Me.chordactive(5) Then
                        now.DrawArc(myPen4, vvp(5) + 17, Me.Top(5) + 27, shunt - length - 4, 20, 180, 180)
                        bartieup = False
                    End If
                    If bartied = True And Me.chordactive(5) = False Then now.DrawArc(myPen4, vvp(5) + 17, Me.Top(5) + 27, tied, 20, 180, 180)
                End If
                    ' The ledger glyph takes its y from ledgermore, not Top, and slash mode skips
                    ' it.
                    If Me.ledgermore(noter) <> 0 And Not slasher Then drawglyph(now, "=", "gfn2", 36.25, vvp(noter) - 3, Me.ledgermore(noter))
                    If Me.accidental(noter) = "n" Then drawglyph(now, "&", "gfn2", 32, vvp(noter) - 10, Me.Top(noter) + 25)
                    If Me.accidental(noter) = "#" Then drawglyph(now, "$", "gfn2", 32, vvp(noter) - 10, Me.Top(noter) + 25)
                    If Me.accidental(noter) = "b" Then drawglyph(now, "%", "gfn2", 32, vvp(noter) - 10, Me.Top(noter) + 25)
                    If Me.accidental(noter) = "^" Then drawglyph(now, "^", "freak", 20, vvp(noter) - 13, Me.Top(noter) + 25)
                    If Me.accidental(noter) = "x" Then drawglyph(now, "x", "gfn2", 25, vvp(noter) - 10, Me.Top(noter) + 24)
                    ' Names print at the fixed y of 220, whatever the pitch.
                    If shownames = True And Me.chordactive(noter) = False And Me.resting(noter) = False Then drawglyph(now, Me.notenames(noter), "freak", 10, vvp(noter) + 5, 220)
            Else
                'resting note draw
                If Tails = 1 Then drawglyph(now, "S", "gfn2", 36, vvp(noter), 101)
                ' Rest glyphs sit at fixed heights set by Tails, and any other Tails value leaves
                ' a rest slot blank.
                If Tails = 2 Then drawglyph(now, "T", "gfn2", 36, vvp(noter), 113)
            End If
        Next

        myPen.Dispose()
        myPen = New Pen(Color.Black, 1)
        If Up Then
            ' Bracket over slots 3 to 5, 10 px beyond the stem ends. It is split around slot 4,
            ' where the "3" sits, and has 4 px hooks at both ends.
            now.DrawLine(myPen, vvp(3) + 20, me8tops(1) - 5, vvp(4) + 13, me8tops(3) - 5)
            now.DrawLine(myPen, vvp(4) + 27, me8tops(1) - 5, vvp(5) + 20, me8tops(3) - 5)
            now.DrawLine(myPen, vvp(3) + 20, me8tops(1) - 5, vvp(3) + 20, me8tops(3) - 1)
            now.DrawLine(myPen, vvp(5) + 20, me8tops(1) - 5, vvp(5) + 20, me8tops(3) - 1)
            drawglyph(now, "3", "arial", 8, vvp(4) + 15, me8tops(4) - 13)
        Else
            now.DrawLine(myPen, vvp(3) + 8, me8tops(1) + 100, vvp(4) + 3, me8tops(3) + 100)
            now.DrawLine(myPen, vvp(4) + 13, me8tops(1) + 100, vvp(5) + 8, me8tops(3) + 100)
            now.DrawLine(myPen, vvp(3) + 8, me8tops(1) + 100, vvp(3) + 8, me8tops(3) + 96)
            now.DrawLine(myPen, vvp(5) + 8, me8tops(1) + 100, vvp(5) + 8, me8tops(3) + 96)
            drawglyph(now, "3", "arial", 8, vvp(4) + 5, me8tops(4) + 94)
        End If

        myPen.Dispose()
        myPen = New Pen(Color.Black, 6)

        ' The main beam joins all five stem ends. The second beam, 7 px nearer the heads, spans
        ' only slots 3 to 5.
        If Up Then now.DrawLine(myPen, vvp(1) + 20, me8tops(1) + 5, vvp(5) + 20, me8tops(5) + 5)
        If Not Up Then now.DrawLine(myPen, vvp(1) + 8, me8tops(1) + 90, vvp(5) + 8, me8tops(5) + 90)
        If Up Then now.DrawLine(myPen, vvp(3) + 20, me8tops(1) + 12, vvp(5) + 20, me8tops(5) + 12)
        If Not Up Then now.DrawLine(myPen, vvp(3) + 8, me8tops(1) + 83, vvp(5) + 8, me8tops(5) + 83)

        myPen.Dispose()
        myPen4.Dispose()
        now.Dispose()

    End Sub

End Class
