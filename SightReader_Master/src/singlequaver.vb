''' <summary>
''' Stores the dot, accidental, note-name and tie-marker settings for one note and draws it straight
''' onto a PictureBox through GDI+. drawsinglequaver reads position and chord state inherited from
''' Note and draws either a rest glyph or a head with stem, flag glyph, dot, ledger and tie arcs.
''' For a chord it hands the heads to a new chorddraw instance. It reads bartieup and bartotied and
''' writes bartieup and bartied, so the orientation of a bar-start tie depends on whatever call last
''' set bartieup. When slasher is on, the method overwrites Me.height and Me.Up.
''' </summary>
Public Class singlequaver
    Inherits Note
#Region "Dot or not"
    ''' <summary>
    ''' The drawing code only tests for "T", which asks for a tie arc whose width comes from shunt;
    ''' any other value draws no such tie.
    ''' </summary>
    Property Ties As String
    Property dot() As Boolean
        Set(ByVal value As Boolean)
            dotyes = value
        End Set
        Get
            Return dotyes
        End Get
    End Property
    ''' <summary>
    ''' Picks between two dot offsets: height - 2 when True and height + 3 when False, which places
    ''' the dot 5 pixels higher when True.
    ''' </summary>
    Property dotonline() As Boolean
        Set(ByVal value As Boolean)
            dotline = value
        End Set
        Get
            Return dotline
        End Get
    End Property
    Private dotyes As Boolean
    Private dotline As Boolean
#End Region
#Region "Flats, Sharps or Natural"
    ''' <summary>
    ''' The drawing code recognises "n", "#", "b", "^" and "x"; any other value, including Nothing,
    ''' draws no accidental.
    ''' </summary>
    Property accidental() As String
        Set(ByVal value As String)
            ac = value
        End Set
        Get
            Return ac
        End Get
    End Property
    Private ac As String
#End Region
#Region "Note name"
    ''' <summary>
    ''' Text drawn at y 220 when shownames is on, for a single note that is neither a rest nor a
    ''' chord.
    ''' </summary>
    Property notenames As String
        Get
            Return nn
        End Get
        Set(ByVal value As String)
            nn = value
        End Set
    End Property
    Private nn As String
#End Region

#Region "drawing procedure"
    ''' <summary>
    ''' Draws through a Graphics made by CreateGraphics, so the output appears at once but is not
    ''' kept by the control; g is disposed at the end.
    ''' </summary>
    Public Sub drawsinglequaver(nowbox As PictureBox)
        Dim barhalignment = Me.height
        Dim g As Graphics
        Dim pn As Pen
        Dim barheight As Integer
        ' Copied before any height or slasher change; it becomes the chord tie distance when Ties
        ' is "T".
        Dim bartie As Integer = Me.shunt
        g = nowbox.CreateGraphics
        If Me.rest = False Then
            ' barheight anchors the flag glyph. With Up False it keeps the smaller value, so a
            ' chord item 34 of "100" against a height of 120 gives 100.
            If Me.Up = False Then
                barheight = Me.height
                If Me.chordactive(1) = True Then
                    If Val(VCL(Me.chordvcl(1), 34)) < barheight Then
                        barheight = Val(VCL(Me.chordvcl(1), 34))
                    End If
                End If
            Else
                ' With Up True it keeps the larger value instead, so the flag reaches the
                ' outermost chord note on that side.
                barheight = Me.height
                If Me.chordactive(1) = True Then
                    If Val(VCL(Me.chordvcl(1), 35)) > barheight Then
                        barheight = Val(VCL(Me.chordvcl(1), 35))
                    End If
                End If
            End If
            Dim circlePen As Pen
            pn = New Pen(Color.Black, 1)
            circlePen = New Pen(Color.Black, 2)
            If slasher = True Then
                Me.height = 77
            End If
            ' Bar-start tie: an ellipse from x -50 with width xposition + 60 ends at xposition +
            ' 10. For xposition 100 it spans -50 to 110.
            If bartieup = False Then
                If bartotied = True And chordactive(1) = False Then
                    g.DrawArc(circlePen, -50, Me.height + 28, Me.xposition + 60, 20, 180, 180)  'draw the tie from the beginning of bar to first not/chord
                End If
            End If
            If bartieup = True Then
                If bartotied = True And chordactive(1) = False Then
                    g.DrawArc(circlePen, -50, Me.height + 45, Me.xposition + 60, 20, 0, 180)  'draw the tie from the beginning of bar to first not/chord
                End If
            End If
            ' A bar-end tie replaces the shunt-based tie, so Ties is blanked before either is
            ' drawn.
            If bartied = True Then Ties = ""
            ' The slash glyph forces Up True and a height of 77, and resets barheight to 77, which
            ' discards the chord-based value above.
            If slasher = True Then
                drawglyph(g, "I", "gfn2", 19, Me.xposition + 5, Me.height + 30)
                Me.Up = True
                Me.height = 77
                barheight = 77
            End If
            ' The plain head is drawn only for a non-chord note; chorddraw draws the chord heads
            ' itself.
            If slasher = False And Me.chordactive(1) = False Then
                drawglyph(g, "O", "gfn2", 38, Me.xposition, Me.height)
            End If

            If Me.chordactive(1) = True And slasher = False Then
                Dim CN = New chorddraw
                ' chorddraw receives the opposite of Me.Up.
                If Me.Up = True Then CN.up = False
                If Me.up = False Then CN.up = True
                CN.chordxpos1 = Me.xposition 'hand over the x position to chord
                CN.notetype = "O"
                CN.dotyes1 = Me.dot
                CN.vab(1) = Me(1, 1)
                CN.vab(2) = Me(1, 2)
                CN.vab(3) = Me(1, 3)
                CN.vab(4) = Me(1, 4)
                CN.vab(5) = Me(1, 5)
                CN.vab(6) = Me(1, 6)
                CN.vclnumber = Me.chordvcl(1)
                CN.CHbartotied = bartotied
                ' bartied is cleared here, so later notes do not repeat a bar tie that chorddraw
                ' is now drawing.
                If bartied = True Then
                    CN.chordtie = True
                    CN.chtiedist = 150
                    bartied = False
                End If
                If Ties = "T" Then
                    CN.chordtie = True
                    CN.chtiedist = bartie
                End If
                CN.drawChords(nowbox)

            End If

            If Me.dot = True And Me.dotonline = False Then
                drawglyph(g, ".", "gfn2", 64, Me.xposition + 8, Me.height + 3) 'draw the dot
            End If
            If Me.dot = True And Me.dotonline = True Then
                drawglyph(g, ".", "gfn2", 64, Me.xposition + 8, Me.height - 2) 'draw the dot
            End If
            If Me.Up = False Then
                g.DrawLine(pn, Me.xposition + 20, Me.height + 5, Me.xposition + 20, Me.height + 43) 'draw stem
                drawglyph(g, "8", "gfn2", 38, Me.xposition + 12, barheight - 8) 'draw stalk
                ' The tie width is shunt - 12, so a shunt of 60 gives a 48-pixel arc starting at
                ' the stem.
                If Ties = "T" And Me.chordactive(1) = False Then
                    g.DrawArc(circlePen, Me.xposition + 20, Me.height + 45, Me.shunt - 12, 20, 0, 180)
                End If
                ' Sets bartieup True so the next bar-start tie uses the same offset (height + 45)
                ' and sweep (0 to 180) as this arc.
                If bartied = True And chordactive(1) = False Then
                    g.DrawArc(circlePen, Me.xposition + 20, Me.height + 45, 150, 20, 0, 180)
                    bartieup = True
                End If
            Else
                g.DrawLine(pn, Me.xposition + 8, Me.height + 48, Me.xposition + 8, Me.height + 90) 'draw stem
                drawglyph(g, ",", "gfn2", 38, Me.xposition, barheight + 50) 'draw stalk
                If Ties = "T" And Me.chordactive(1) = False Then
                    g.DrawArc(circlePen, Me.xposition + 20, Me.height + 28, Me.shunt - 12, 20, 180, 180)
                End If
                If bartied = True And chordactive(1) = False Then
                    g.DrawArc(circlePen, Me.xposition + 20, Me.height + 28, 150, 20, 180, 180)
                    bartieup = False
                End If
            End If
            ' A ledger of 0 means no ledger glyph; otherwise it is the glyph's y position.
            If Me.ledger <> 0 And slasher = False Then
                drawglyph(g, "=", "gfn2", 36.25, Me.xposition - 3, Me.ledger)
            End If
            ' Both pens are created only in the non-rest branch, so they are disposed here.
            pn.Dispose()
            circlePen.Dispose()
        End If
        ' A rest uses fixed y values (101 for the glyph, 80 for its dot) instead of height.
        If Me.rest = True Then
            drawglyph(g, "S", "gfn2", 36, Me.xposition, 101)
            If dot = True Then drawglyph(g, ".", "gfn2", 64, Me.xposition + 8, 80) 'draw the dot
        End If
        ' Accidentals are drawn for rests too, at height + 25 to the left of xposition.
        If Me.accidental = "n" Then
            drawglyph(g, "&", "gfn2", 32, Me.xposition - 10, Me.height + 25) 'draw natural 
        End If
        If Me.accidental = "#" Then
            drawglyph(g, "$", "gfn2", 32, Me.xposition - 10, Me.height + 25) 'draw sharp
        End If
        If Me.accidental = "b" Then
            drawglyph(g, "%", "gfn2", 32, Me.xposition - 10, Me.height + 25) 'draw flat
        End If
        If Me.accidental = "^" Then
            drawglyph(g, "^", "freak", 20, Me.xposition - 13, Me.height + 25) 'draw uparrow
        End If
        If Me.accidental = "x" Then
            drawglyph(g, "x", "gfn2", 25, Me.xposition - 10, Me.height + 24) 'draw double sharp
        End If
        If shownames = True And chordactive(1) = False And Me.rest = False Then
            drawglyph(g, Me.notenames, "freak", 10, Me.xposition + 5, 220)
        End If
        g.Dispose()

    End Sub
#End Region
End Class
