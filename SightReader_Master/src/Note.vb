''' <summary>
''' Note keeps one note's layout numbers, flags and a 7 by 7 table of chord note strings. The
''' subclasses add tie, dot, accidental and name text, and singlewholenote and singleminim add a
''' routine that paints the note onto a PictureBox. That routine either draws single glyphs through
''' drawglyph or hands row 1 of the table and the chord settings to a chorddraw object. The bartieup
''' flag is read to orient an incoming bar tie and is rewritten after an outgoing tie is drawn, so
''' notes must be drawn in sequence for ties to curve consistently. tripleMinims stores per-note
''' values in arrays indexed 0 to 3.
''' </summary>
Public Class Note
    ''' <summary>
    ''' I1 through I5 back pitch, ledger, height, length and xposition, in that order.
    ''' </summary>
    Private I1 As Integer
    Private I2 As Integer
    Private I3 As Integer
    Private I4 As Integer
    Private I5 As Integer
    Private I6 As Integer

    ''' <summary>
    ''' Backs the rest property.
    ''' </summary>
    Private i7 As Boolean
    Private i8 As Boolean


    ''' <summary>
    ''' Backs Up, which picks the tie side for whole notes and both the stem and tie side for
    ''' minims.
    ''' </summary>
    Private J1 As Boolean

    ''' <summary>
    ''' Backs shunt, the default tie distance.
    ''' </summary>
    Private j2 As Integer
    ''' <summary>
    ''' Backs bartied.
    ''' </summary>
    Private j3 As Boolean
    ''' <summary>
    ''' Backs both crossbartie and bartotied, so setting either one changes the other.
    ''' </summary>
    Private j4 As Boolean


    Private j5 As Integer

    'Chord array to hold chords details
    Private j6(6) As Boolean
    ''' <summary>
    ''' Like j6 above, declared with upper bound 6, so valid indexes are 0 to 6 because VB bounds
    ''' are inclusive; the draw methods only ever use index 1.
    ''' </summary>
    Private j7(6) As Integer

    ''' <summary>
    ''' Seven by seven table with indexes 0 to 6 in both dimensions; the draw methods copy only row
    ''' 1, columns 1 to 6, into chorddraw.vab.
    ''' </summary>
    Private vab1(6, 6) As String

    ''' <summary>
    ''' Default indexed property, so an instance can be indexed directly with two arguments; the
    ''' untyped parameters are Object and are converted to array indexes at run time, and anything
    ''' outside 0 to 6 throws IndexOutOfRangeException.
    ''' </summary>
    Default Public Property VAB(ByVal index, ByVal index1) As String
        Get
            Return vab1(index, index1)
        End Get
        Set(ByVal Value As String)
            vab1(index, index1) = Value
        End Set
    End Property

    ''' <summary>
    ''' The two-index forms of Ties and accidental, which the group classes overload with their
    ''' one-index forms, read the same chord note values.
    ''' </summary>
    Public Overloads ReadOnly Property Ties(ByVal index, ByVal index1) As String
        Get
            Return vab1(index, index1)
        End Get
    End Property

    ''' <summary>
    ''' Read-only view of the same vab1 cell that VAB returns, so values can only be written through
    ''' VAB.
    ''' </summary>
    Public Overloads ReadOnly Property accidental(ByVal index, ByVal index1) As String
        Get
            Return vab1(index, index1)
        End Get
    End Property

    ''' <summary>
    ''' The draw methods test only index 1; when it is True they skip the plain note glyph, the
    ''' outside tie arcs and the note name, and delegate to chorddraw.
    ''' </summary>
    Public Property chordactive(ByVal index) As Boolean
        Get
            Return j6(index)
        End Get
        Set(ByVal Value As Boolean)
            j6(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Passed to chorddraw as vclnumber, read at index 1 only.
    ''' </summary>
    Public Property chordvcl(ByVal index) As Integer
        Get
            Return j7(index)
        End Get
        Set(ByVal Value As Integer)
            j7(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer view of the Boolean j4 shared with bartotied: any nonzero value stores True, and
    ''' reading it back gives -1 for True and 0 for False under VB conversion rules.
    ''' </summary>
    Public Property crossbartie() As Integer
        Get
            'It tells whether there is a tie in the crossbar or not.
            Return j4
        End Get
        Set(ByVal Value As Integer)
            j4 = Value

        End Set
    End Property

    ''' <summary>
    ''' When True and index 1 is not a chord, each draw method paints an arc starting at x = -50
    ''' with width xposition + 60, so it runs in from the left edge to just past the note; xposition
    ''' 170 gives an arc spanning -50 to 180.
    ''' </summary>
    Public Property bartotied() As Boolean
        Get
            'It tells whether there is a tie in the crossbar or not.
            Return j4
        End Get
        Set(ByVal Value As Boolean)
            j4 = Value

        End Set
    End Property

    ''' <summary>
    ''' When True the draw methods skip the head, ties, stem and ledger and paint the rest glyph at
    ''' a fixed y of 86 instead of using height.
    ''' </summary>
    Public Property rest() As Boolean
        Get
            Return i7
        End Get
        Set(ByVal Value As Boolean)
            i7 = Value

        End Set
    End Property

    ''' <summary>
    ''' When True the tie distance becomes (440 - xposition) * 2 instead of shunt; xposition 170
    ''' gives 540, so the outgoing arc is 525 wide.
    ''' </summary>
    Public Property bartied() As Boolean
        Get
            Return j3
        End Get
        Set(ByVal Value As Boolean)
            j3 = Value

        End Set
    End Property

    Public Property Up() As Boolean
        Get
            Return J1
        End Get
        Set(ByVal Value As Boolean)
            J1 = Value

        End Set
    End Property


    ''' <summary>
    ''' Arcs drawn for Ties = "T" are tiedist - 15 wide and start 20 pixels right of xposition, so a
    ''' shunt of 30 gives a 15-pixel arc.
    ''' </summary>
    Public Property shunt() As Integer
        Get
            'This is just to move the next similar note placed on SimileNote(1) or (2) a bit forward,
            'so that the note appears side by side. 20 to 30 seems ok. This is set from the Tie menu.
            Return j2
        End Get
        Set(ByVal Value As Integer)
            j2 = Value
        End Set
    End Property

    Public Property pitch() As Integer
        Get
            'Note pitch value
            Return I1
        End Get
        Set(ByVal Value As Integer)
            I1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero means no ledger glyph; any other value is used directly as the y coordinate of the
    ''' ledger glyph, not as an offset from height.
    ''' </summary>
    Public Property ledger() As Integer
        Get
            'Ledger line value
            Return I2
        End Get
        Set(ByVal Value As Integer)
            I2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Y origin for the note glyph, ties and accidentals; the draw methods overwrite it with 77
    ''' when slasher is set, and that change stays on the object.
    ''' </summary>
    Public Property height() As Integer
        Get
            'The height of the note
            Return I3
        End Get
        Set(ByVal Value As Integer)
            I3 = Value
        End Set
    End Property

    Public Property length() As Integer
        Get
            'Length of note
            Return I4
        End Get
        Set(ByVal Value As Integer)
            I4 = Value
        End Set
    End Property

    ''' <summary>
    ''' singlewholenote overwrites this with 170 at each draw, while singleminim uses whatever was
    ''' stored.
    ''' </summary>
    Public Property xposition() As Integer
        Get
            'the x position of the note
            Return I5
        End Get
        Set(ByVal Value As Integer)
            I5 = Value
        End Set
    End Property
End Class
'single whole note class
Public Class singlewholenote
    Inherits Note
    'holds info on all aspects of a single whole note

    'And now the differences from base class

    Private dotyes As Boolean
    Private dotline As Boolean
    ''' <summary>
    ''' Accidental code; the draw method recognises n, #, b, ^ and x and draws nothing for any other
    ''' value.
    ''' </summary>
    Private ac As String
    Private nn As String
    ''' <summary>
    ''' Set to "T" to request an outgoing tie arc.
    ''' </summary>
    Private ti As String

    Public Property Ties() As String
        'Tells whether note is tied or not
        Get
            Return ti
        End Get
        Set(ByVal Value As String)
            ti = Value
        End Set
    End Property
    Public Property dot() As Boolean
        'Tells if there is a dot after the note or not 
        Get
            Return dotyes
        End Get
        Set(ByVal Value As Boolean)
            dotyes = Value
        End Set
    End Property

    Public Property dotonline() As Boolean
        'Tells if there is a dot after the note on a line or not
        Get
            Return dotline
        End Get
        Set(ByVal Value As Boolean)
            dotline = Value
        End Set
    End Property

    Public Property accidental() As String
        'Give sharp/flat/natural or doesn't anything.
        Get
            Return ac
        End Get
        Set(ByVal Value As String)
            ac = Value
        End Set
    End Property

    Public Property notenames() As String
        'Give the name of the note
        Get
            Return nn
        End Get
        Set(ByVal Value As String)
            nn = Value
        End Set
    End Property

    ''' <summary>
    ''' Paints in order the incoming bar tie, the head or the chord via chorddraw, the outgoing tie,
    ''' the ledger, the rest, the accidental and the name, disposing each pen and the Graphics
    ''' before returning.
    ''' </summary>
    Sub drawsinglewholenote(ByVal nowbox As PictureBox)

        ' Fixed position, so a bartied whole note always gets tiedist = (440 - 170) * 2 = 540.
        xposition = 170
        Dim graph As Graphics


        ' Declared As Object, so chorddraw members are bound at run time and a misspelled member
        ' only fails when executed.
        Dim chordy As Object
        Dim tiedist, lexper As Integer
        ' Tie width starts as shunt and is replaced for ties across the bar line.
        tiedist = shunt
        If bartied = True Then 'in that case the tie between the bars should be less.
            tiedist = (440 - xposition) * 2
        End If
        lexper = height
        Dim bartiepen, tiepen As Pen

        ' Drawing goes straight to the control surface through CreateGraphics, not into the
        ' PictureBox image; the Graphics is disposed at the end.
        graph = nowbox.CreateGraphics
        ' Slash notation forces a fixed height and an upward tie side, and both assignments
        ' persist on the note.
        If slasher = True Then
            height = 77
            Up = True
        End If

        If rest = False Then
            bartiepen = New Pen(Color.Black, 2)
            ' The incoming tie follows bartieup as left by the previously drawn note: False draws
            ' the upper half of the ellipse (start 180, sweep 180) 28 below height, True the lower
            ' half 45 below; with height 100 the bounding box top is 128 or 145.
            If bartieup = False Then
                If bartotied = True And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, -50, height + 28, xposition + 60, 20, 180, 180)
                End If
            End If
            If bartieup = True Then
                If bartotied = True And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, -50, height + 45, xposition + 60, 20, 0, 180)
                End If
            End If

            tiepen = New Pen(Color.Black, 1)
            If slasher = True Then
                drawglyph(graph, "H", "gfn2", 19, xposition + 5, height + 30)
            End If

            If slasher = False And chordactive(1) = False Then
                drawglyph(graph, "W", "gfn2", 38, xposition, height)
            End If
            ' Chords are painted by chorddraw from row 1 of the table plus stem side, position and
            ' tie settings; the tie arcs below test chordactive(1) = False so ties are not drawn
            ' twice, and bartieup is then left unchanged.
            If chordactive(1) = True Then
                chordy = New chorddraw


                chordy.up = Up
                chordy.vab(1) = VAB(1, 1) : chordy.vab(2) = VAB(1, 2) : chordy.vab(3) = VAB(1, 3) : chordy.vab(4) = VAB(1, 4) : chordy.vab(5) = VAB(1, 5) : chordy.vab(6) = VAB(1, 6)
                chordy.chordxpos1 = xposition
                chordy.notetype = "W"
                chordy.vclnumber = chordvcl(1)
                chordy.CHbartotied = bartotied
                If Ties = "T" Then 'a single whole note with a tie
                    chordy.chordtie = True
                    chordy.chtiedist = tiedist
                End If


                chordy.drawChords(nowbox)

            End If


            ' The outgoing tie goes on the side opposite Up and records that side in bartieup, so
            ' the next note draws its incoming arc on the same side.
            If Up = False Then
                If Ties = "T" And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, xposition + 20, height + 45, tiedist - 15, 20, 0, 180)
                    bartieup = True
                End If
            Else
                If Ties = "T" And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, xposition + 20, height + 28, tiedist - 15, 20, 180, 180)
                    bartieup = False
                End If
            End If

            ' The ledger is skipped for slash notes even when ledger is nonzero.
            If ledger = 0 Or slasher = True Then

            Else
                drawglyph(graph, "=", "gfn2", 36.25, xposition - 3, ledger)
            End If
            bartiepen.Dispose()
            tiepen.Dispose()
        End If

        ' Rests use a fixed y of 86, independent of height.
        If rest = True Then
            drawglyph(graph, "U", "gfn2", 36, xposition, 86)
        End If

        ' Accidentals sit 10 pixels left of the note and 25 below height; the codes are distinct,
        ' so at most one of these checks draws a glyph.
        If accidental = "n" Then
            drawglyph(graph, "&", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "#" Then
            drawglyph(graph, "$", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "b" Then
            drawglyph(graph, "%", "gfn2", 32, xposition - 10, height + 25)
        End If

        ' This code uses the freak font at size 20 and sits 13 pixels left.
        If accidental = "^" Then
            drawglyph(graph, "^", "freak", 20, xposition - 13, height + 25)
        End If

        If accidental = "x" Then
            drawglyph(graph, "x", "gfn2", 25, xposition - 10, height + 24)
        End If

        ' Names go on a fixed line at y 220, only for plain single notes.
        If shownames = True And chordactive(1) = False And rest = False Then
            drawglyph(graph, notenames, "freak", 10, xposition + 5, 220)
        End If
        graph.Dispose()

    End Sub
End Class
'single minim class
Public Class singleminim
    Inherits Note
    'holds info on all aspects of a single minim
    Private dotyes As Boolean
    Private dotline As Boolean
    Private ac As String
    Private nn As String
    Private ti As String
    Public Property Ties() As String
        'Tells whether note is tied or not
        Get
            Return ti
        End Get
        Set(ByVal Value As String)
            ti = Value
        End Set
    End Property
    Public Property dot() As Boolean
        'Tells if there is a dot after the note or not 
        Get
            Return dotyes
        End Get
        Set(ByVal Value As Boolean)
            dotyes = Value
        End Set
    End Property

    Public Property dotonline() As Boolean
        'Tells if there is a dot after the note on a line or not
        Get
            Return dotline
        End Get
        Set(ByVal Value As Boolean)
            dotline = Value
        End Set
    End Property

    Public Property accidental() As String
        'Give sharp/flat/natural or doesn't anything.
        Get
            Return ac
        End Get
        Set(ByVal Value As String)
            ac = Value
        End Set
    End Property

    Public Property notenames() As String
        'Give the name of the note
        Get
            Return nn
        End Get
        Set(ByVal Value As String)
            nn = Value
        End Set
    End Property


    ''' <summary>
    ''' Same drawing order as the whole note, except that xposition is used as stored, slash
    ''' notation only fixes height, and a stem and dot are added.
    ''' </summary>
    Sub drawsingleminim(ByVal nowbox As PictureBox)
        Dim tiedist, lexper As Integer
        Dim graph As Graphics

        Dim chordy As Object

        tiedist = shunt
        ' For example xposition 200 gives 480, so the outgoing arc is 465 wide.
        If bartied = True Then 'in that case the tie between the bars should be less.
            tiedist = (440 - xposition) * 2
        End If

        lexper = height

        graph = nowbox.CreateGraphics


        If rest = False Then

            Dim bartiepen As Pen
            bartiepen = New Pen(Color.Black, 2)
            ' Unlike the whole note, slasher leaves Up unchanged, so the stem and tie sides still
            ' follow Up.
            If slasher = True Then
                height = 77
            End If
            If bartieup = False Then
                If bartotied = True And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, -50, height + 28, xposition + 60, 20, 180, 180)
                End If
            End If
            If bartieup = True Then
                If bartotied = True And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, -50, height + 45, xposition + 60, 20, 0, 180)

                End If
            End If

            Dim tiepen As Pen
            tiepen = New Pen(Color.Black, 1)

            If slasher = False Then
                If chordactive(1) = False Then
                    drawglyph(graph, "V", "gfn2", 38, xposition, height)
                End If
                ' chorddraw receives the inverse of Up, and a bar tie also marks the chord as
                ' tied, not just Ties = "T".
                If chordactive(1) = True Then
                    chordy = New chorddraw
                    If Up = True Then
                        chordy.up = False
                    End If
                    If Up = False Then
                        chordy.up = True
                    End If
                    chordy.dotyes1 = dotyes
                    chordy.chordxpos1 = xposition
                    chordy.vab(1) = VAB(1, 1) : chordy.vab(2) = VAB(1, 2) : chordy.vab(3) = VAB(1, 3) : chordy.vab(4) = VAB(1, 4) : chordy.vab(5) = VAB(1, 5) : chordy.vab(6) = VAB(1, 6)
                    chordy.notetype = "V"
                    chordy.vclnumber = chordvcl(1)
                    chordy.CHbartotied = bartotied
                    If bartied = True Then
                        chordy.chordtie = True
                        chordy.chtiedist = tiedist
                    End If
                    If Ties = "T" Then
                        chordy.chordtie = True
                        chordy.chtiedist = tiedist
                    End If
                    chordy.drawChords(nowbox)
                End If
            End If

            If slasher = True Then
                drawglyph(graph, "H", "gfn2", 19, xposition + 5, height + 30)
            End If

            ' dotonline True raises the dot by 5 pixels, to height - 2 instead of height + 3.
            If dotyes = True And dotline = False Then

                drawglyph(graph, ".", "gfn2", 64, xposition + 8, height + 3)
            End If
            If dotyes = True And dotline = True Then
                drawglyph(graph, ".", "gfn2", 64, xposition + 8, height - 2)
            End If
            ' Up False draws a 38-pixel stem at xposition + 20 starting at height + 5 and a lower
            ' tie; Up True draws a 42-pixel stem at xposition + 8 starting at height + 48 and an
            ' upper tie.
            If Up = False Then
                graph.DrawLine(tiepen, xposition + 20, height + 5, xposition + 20, height + 43)

                If Ties = "T" And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, xposition + 20, height + 45, tiedist - 15, 20, 0, 180)
                    bartieup = True
                End If
            Else
                graph.DrawLine(tiepen, xposition + 8, height + 48, xposition + 8, height + 90)
                If Ties = "T" And chordactive(1) = False Then
                    graph.DrawArc(bartiepen, xposition + 20, height + 28, tiedist - 15, 20, 180, 180)
                    bartieup = False
                End If
            End If

            If ledger = 0 Or slasher = True Then

            Else
                drawglyph(graph, "=", "gfn2", 36.25, xposition - 3, ledger)
            End If
            bartiepen.Dispose()
            tiepen.Dispose()
        End If

        If rest = True Then
            drawglyph(graph, "U", "gfn2", 36, xposition, 86)
            ' A dotted rest puts its dot at a fixed point 20 pixels right, at y 82.
            If dotyes = True Then
                drawglyph(graph, ".", "gfn2", 64, xposition + 20, 82)

            End If
        End If
        If accidental = "n" Then
            drawglyph(graph, "&", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "#" Then
            drawglyph(graph, "$", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "b" Then
            drawglyph(graph, "%", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "^" Then
            drawglyph(graph, "^", "freak", 20, xposition - 13, height + 25)
        End If

        If accidental = "x" Then
            drawglyph(graph, "x", "gfn2", 25, xposition - 10, height + 24)
        End If

        ' Same fixed name line as the whole note.
        If shownames = True And chordactive(1) = False And rest = False Then
            drawglyph(graph, notenames, "freak", 10, xposition + 5, 220)
        End If
        graph.Dispose()
    End Sub
End Class

'triple minims class
Public Class tripleMinims
    Inherits Note
    ''' <summary>
    ''' Backs resting; arrays declared with bound 3 accept indexes 0 to 3.
    ''' </summary>
    Private i1(3) As Boolean
    Private gr As Boolean
    Private ac(3) As String 'sharp, flat, natural or nothing
    Private nn(3) As String ' names of the notes A-G

    Private tl As Integer 'till where tail goes

    ''' <summary>
    ''' Backs ledgermore.
    ''' </summary>
    Private l(3) As Integer
    ''' <summary>
    ''' Backs Top.
    ''' </summary>
    Private topper(3) As Integer
    Private ti(3) As String 'whether note is tied

    ''' <summary>
    ''' One-argument default property, so ti entries can be read and written by indexing the object
    ''' with a single index.
    ''' </summary>
    Default Public Property Ties(ByVal index) As String
        'Tells whether note is tied or not 
        Get

            Return ti(index)
        End Get
        Set(ByVal Value As String)

            ti(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Per-note ledger values, kept apart from the inherited single ledger.
    ''' </summary>
    Public Property ledgermore(ByVal index) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal Value As Integer)
            l(index) = Value
        End Set
    End Property

    Public Property resting(ByVal index) As Boolean
        'Tells us that whether a minim is actually a rest,
        '(If it is then no ledger lines or accidentals should be drawn)
        Get
            Return i1(index)
        End Get
        Set(ByVal Value As Boolean)
            i1(index) = Value
        End Set
    End Property
    Public Property Tails() As Integer
        Get
            Return tl
        End Get
        Set(ByVal Value As Integer)
            tl = Value
        End Set
    End Property
    Public Property Top(ByVal index) As Integer
        'Minimum height
        Get
            Return topper(index)
        End Get
        Set(ByVal Value As Integer)
            topper(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Per-note accidental codes, kept apart from the inherited two-index accidental that reads the
    ''' chord table.
    ''' </summary>
    Public Property accidental(ByVal index) As String
        'Give sharp/flat/natural or doesn't anything.
        Get
            Return ac(index)
        End Get
        Set(ByVal Value As String)
            ac(index) = Value
        End Set
    End Property

    Public Property grouping() As Boolean
        'Tells whether note is grouped in pair or not
        Get
            Return gr
        End Get
        Set(ByVal Value As Boolean)
            gr = Value
        End Set
    End Property
    Public Property notenames(ByVal index) As String
        'Give the name of the note
        Get
            Return nn(index)
        End Get
        Set(ByVal Value As String)
            nn(index) = Value
        End Set
    End Property
End Class
