''' <summary>
''' Draws one note or rest onto a PictureBox through CreateGraphics, combining its own dot,
''' dot-on-line, accidental, name and tie fields with the position and flags inherited from Note.
''' The properties only store values, and drawsinglecrotchet reads them on each call. When the first
''' chord slot is active, the head and the chord ties go to a late-bound chorddraw object instead.
''' The method writes the inherited bartieup, and also height when slasher is set, so later calls
''' see those values.
''' </summary>
Public Class singlecrotchet
    Inherits Note
    Private dotyes As Boolean
    Private dotline As Boolean
    Private ac As String
    Private nn As String
    Private ti As String
    Public Overloads Property Ties() As String
        Get
            Return ti
        End Get
        Set(ByVal value As String)
            ti = value
        End Set
    End Property
    Public Property notenames() As String
        Get
            Return nn
        End Get
        Set(ByVal value As String)
            nn = value

        End Set
    End Property
    Public Property dot() As Boolean
        Get
            Return dotyes
        End Get
        Set(ByVal value As Boolean)
            dotyes = value
        End Set
    End Property
    Public Property dotonline() As Boolean
        Get
            Return dotline
        End Get
        Set(ByVal value As Boolean)
            dotline = value
        End Set
    End Property
    Public Property accidental() As String
        Get
            Return ac
        End Get
        Set(ByVal value As String)
            ac = value
        End Set
    End Property
    Public Sub drawsinglecrotchet(ByVal nowbox As PictureBox)
        Dim trg2 As Graphics
        Dim ypos As Double = height
        Dim dot As Boolean = dotyes
        Dim tiedistance As Integer = shunt
        Dim pen1, pen2 As System.Drawing.Pen
        Dim toptobeamdistance As Integer
        ' A tie that crosses the bar uses twice the gap up to x 440. For example, xposition 300
        ' gives 280, so the tie arc drawn further down is 265 wide.
        If bartied = True Then tiedistance = (440 - Me.xposition) * 2
        trg2 = nowbox.CreateGraphics()
        pen2 = New System.Drawing.Pen(Color.Black, 2)

        If rest = False Then
            ' This sets the inherited height itself, so the 77 stays in place after this call.
            If slasher = True Then height = 77

            ' Incoming tie: the arc starts at x -50 and is xposition+60 wide, so it ends 10 px
            ' past xposition. bartieup picks the upper half at height+28 or the lower half at
            ' height+45.
            If bartieup = False Then
                If bartotied = True And chordactive(1) = False Then
                    trg2.DrawArc(pen2, -50, height + 28, xposition + 60, 20, 180, 180)
                End If
            End If
            If bartieup = True Then
                If bartotied = True And chordactive(1) = False Then
                    trg2.DrawArc(pen2, -50, height + 45, xposition + 60, 20, 0, 180)
                End If
            End If
            pen1 = New System.Drawing.Pen(Color.Black, 1)

            If slasher = False Then
                If chordactive(1) = False Then
                    drawglyph(trg2, "O", "gfn2", 38, xposition, height)
                End If
                If chordactive(1) = True Then
                    ' Declared as Object, so the members set below bind by name at run time. Its
                    ' up is set to the opposite of Up.
                    Dim chorden As Object = New chorddraw
                    If Up = True Then chorden.up = False
                    If Up = False Then chorden.up = True
                    ' These calls use the two-index Ties overload, not this class's String Ties
                    ' property.
                    chorden.vab(1) = Me.Ties(1, 1)
                    chorden.vab(2) = Me.Ties(1, 2)
                    chorden.vab(3) = Me.Ties(1, 3)
                    chorden.vab(4) = Me.Ties(1, 4)
                    chorden.vab(5) = Me.Ties(1, 5)
                    chorden.vab(6) = Me.Ties(1, 6)
                    chorden.dotyes1 = dotyes
                    chorden.chordxpos1 = xposition
                    chorden.notetype = "O"
                    chorden.vclnumber = Me.chordvcl(1)
                    chorden.CHbartotied = bartotied

                    ' Only the exact string "T" marks a tie.
                    If Ties = "T" Then
                        chorden.chordtie = True
                        chorden.chtiedist = tiedistance
                    End If
                    chorden.drawChords(nowbox)
                End If
            End If
            If slasher = True Then
                drawglyph(trg2, "I", "gfn2", 19, xposition + 5, height + 30)
            End If
            ' Dots on a line sit 5 px higher, at height-2 instead of height+3.
            If dotyes = True And dotline = False Then
                drawglyph(trg2, ".", "gfn2", 64, xposition + 8, height + 3)
            End If
            If dotyes = True And dotline = True Then
                drawglyph(trg2, ".", "gfn2", 64, xposition + 8, height - 2)
            End If
            ' Up decides the stem position and which side the tie curves toward. bartieup records
            ' that side, and the incoming-tie checks at the top read it on a later call.
            If Up = False Then
                trg2.DrawLine(pen1, xposition + 20, height + 5, xposition + 20, height + 43)
                If Ties = "T" And chordactive(1) = False Then
                    trg2.DrawArc(pen2, xposition + 20, height + 45, tiedistance - 15, 20, 0, 180)
                    bartieup = True
                End If
            Else
                trg2.DrawLine(pen1, xposition + 8, height + 48, xposition + 8, height + 90)
                If Ties = "T" And chordactive(1) = False Then
                    trg2.DrawArc(pen2, xposition + 20, height + 28, tiedistance - 15, 20, 180, 180)
                    bartieup = False
                End If
            End If
            ' ledger is an absolute y position, and 0 means no ledger glyph.
            If ledger <> 0 And slasher = False Then
                drawglyph(trg2, "=", "gfn2", 36.25, xposition - 3, ledger)
            End If
            pen1.Dispose()

        End If

        ' Rests ignore height and sit at a fixed y of 104, with their dot at 80.
        If rest = True Then
            drawglyph(trg2, "R", "gfn2", 36, xposition, 104)
            If dotyes = True Then
                drawglyph(trg2, ".", "gfn2", 64, xposition + 8, 80)
            End If
        End If
        ' Accidentals are drawn even when rest is set. Codes other than these five draw nothing.
        If accidental = "n" Then
            drawglyph(trg2, "&", "gfn2", 32, xposition - 10, height + 25)
        End If
        If accidental = "#" Then
            drawglyph(trg2, "$", "gfn2", 32, xposition - 10, height + 25)
        End If
        If accidental = "b" Then
            drawglyph(trg2, "%", "gfn2", 32, xposition - 10, height + 25)
        End If

        If accidental = "^" Then
            drawglyph(trg2, "^", "freak", 20, xposition - 13, height + 25)
        End If
        If accidental = "x" Then
            drawglyph(trg2, "x", "gfn2", 25, xposition - 10, height + 24)
        End If
        ' Names print at a fixed y of 220 and are never drawn for chords or rests.
        If shownames = True And chordactive(1) = False And rest = False Then drawglyph(trg2, notenames, "freak", 10, xposition + 5, 220)

        pen2.Dispose()
        trg2.Dispose()
    End Sub

End Class
