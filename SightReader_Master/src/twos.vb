' Draws a pair of joined notes onto a PictureBox with GDI+, as a subclass of Note. Per-note state
' lives in parallel arrays, where only slots 1 and 2 are read; callers fill them through the
' indexed properties before calling drawtwos. drawtwos first picks one shared stem end from both
' notes, draws any tie coming in from the previous bar, then makes one pass per note for the head
' or chord, stem, ties, ledger, accidental and name. It finishes with one or two thick beams
' joining the stems.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows
Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing.Printing
Imports System.Media
Imports System.Console


Public Class twos
    Inherits Note
    ''' <summary>
    ''' Each array is sized 0 to 2, but drawtwos reads only indexes 1 and 2, so the properties below
    ''' are called with 1 or 2.
    ''' </summary>
    Private i1(2) As Boolean
    Private ac(2) As String
    Private nn(2) As String
    Private tl As Integer
    Private l(2) As Integer
    Private topper(2) As Integer
    Private ti(2) As String
    ''' <summary>
    ''' This is the default property, so obj(i) reads or sets Ties. A value of "T" at index i draws
    ''' a tie arc leaving note i.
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
    ''' A nonzero value is used directly as the y coordinate of the ledger glyph; 0 means no ledger
    ''' is drawn.
    ''' </summary>
    Public Property ledgermore(ByVal index As Object) As Integer
        Get
            Return l(index)
        End Get
        Set(ByVal value As Integer)
            l(index) = value
        End Set
    End Property
    Public Property resting(ByVal index) As Boolean
        Get
            Return i1(index)
        End Get
        Set(ByVal value As Boolean)
            i1(index) = value
        End Set
    End Property

    ''' <summary>
    ''' When this is 2, a second beam is drawn and the width of the tie into the next bar shrinks
    ''' from 150 to 50; any other value gives one beam.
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
    ''' This is the y of the note head glyph; stem ends, tie arcs and accidentals are all placed as
    ''' offsets from it.
    ''' </summary>
    Public Property Top(ByVal index) As Integer
        Get
            Return topper(index)
        End Get
        Set(ByVal value As Integer)
            topper(index) = value
        End Set
    End Property

    Public Property accidental(ByVal index) As String
        Get
            Return ac(index)
        End Get
        Set(ByVal value As String)
            ac(index) = value
        End Set
    End Property

    Public Property notenames(ByVal index) As String
        Get
            Return nn(index)
        End Get
        Set(ByVal value As String)
            nn(index) = value
        End Set
    End Property

    Public Sub drawtwos(ByVal nowbox As PictureBox)
        Dim shunttemp As Integer = shunt
        If bartied = True Then
            shunttemp = (440 - xposition) * 2
        End If
        Dim tails123(2) As Integer
        Dim mss As Graphics = nowbox.CreateGraphics()

        Dim mss1 As New Pen(Color.Black, 1)
        Dim msp As New Pen(Color.Black, 2)
        Dim combotails(2) As Integer
        ' These are the x positions of the two notes. For example, xposition 100 and length 40
        ' give 100 and 140.
        combotails(1) = xposition
        combotails(2) = xposition + length

        ' Slash notation always draws its stems downward.
        If slasher = True Then
            Up = False
        End If

        ' For up stems, highest is the smallest y, taken from both Tops and any chord extreme in
        ' VCL column 34. For down stems, it is the largest y, using column 35. Both stems then end
        ' at the same y, which keeps the beam level. For example, Tops of 60 and 80 with stems up
        ' give 60, so both stems start at y 65.
        Dim highest As Integer
        If Up = True Then 'does the CH stick up or down?
            highest = 1000
            For p = 1 To 2
                If Top(p) < highest Then
                    highest = Top(p)
                End If
                If chordactive(p) = True Then
                    If Val(VCL(chordvcl(p), 34)) < highest Then
                        highest = Val(VCL(chordvcl(p), 34))
                    End If
                End If
            Next p
        Else
            highest = 0
            For p = 1 To 2
                ' In slash mode, both stored Top values are overwritten with 77 before the
                ' comparison.
                If slasher = True Then
                    Top(p) = 77
                End If
                If Top(p) > highest Then
                    highest = Top(p)
                End If
                If chordactive(p) = True Then
                    If Val(VCL(chordvcl(p), 35)) > highest Then
                        highest = Val(VCL(chordvcl(p), 35))
                    End If
                End If
                
            Next p
        End If
        For i = 1 To 2
            tails123(i) = highest
        Next i


        Dim tietop As Integer = 150

        If Tails = 1 Then
            tietop = 150
        End If

        If Tails = 2 Then
            tietop = 50
        End If

        ' A tie from the previous bar starts at x -50 and ends at the first note, but only when
        ' the first note is not a chord. bartieup selects whether the arc curves under the heads
        ' (sweep from 0) or over them (sweep from 180).
        If bartieup = True Then
            If bartotied = True And chordactive(1) = False Then
                mss.DrawArc(msp, -50, Top(1) + 45, combotails(1) + 60, 20, 0, 180)
            End If
        End If
        If bartieup = False Then

            If bartotied = True And chordactive(1) = False Then
                mss.DrawArc(msp, -50, Top(1) + 27, xposition + 60, 20, 180, 180)
            End If
        End If


        Dim ss As Integer
        ss = length - 9
        For i = 1 To 2

            If slasher = True Then
                DrawGlyph(mss, "I", "gfn2", 19, combotails(i) + 5, Top(i) + 30)
            End If
            If slasher = False Then
                If chordactive(i) = False Then
                    DrawGlyph(mss, "O", "gfn2", 38, combotails(i), Top(i))
                End If

                If chordactive(i) = True Then
                    ' The chord drawer is late-bound through Object, so its members are resolved
                    ' at run time. It receives note i's x, stem direction and six VAB values.
                    Dim chordytemp As Object = New chorddraw
                    chordytemp.up = Up
                    chordytemp.chordxpos1 = combotails(i)
                    chordytemp.notetype = "O"
                    chordytemp.vab(1) = Me.VAB(i, 1)
                    chordytemp.vab(2) = Me.VAB(i, 2)
                    chordytemp.vab(3) = Me.VAB(i, 3)
                    chordytemp.vab(4) = Me.VAB(i, 4)
                    chordytemp.vab(5) = Me.VAB(i, 5)
                    chordytemp.vab(6) = Me.VAB(i, 6)
                    chordytemp.vclnumber = chordvcl(i)
                    If i = 1 And bartotied = True Then
                        chordytemp.CHbartotied = True
                    End If

                    ' The second chord takes over the outgoing bar tie with width tietop. bartied
                    ' is then cleared, so the flag is used up by this draw.
                    If i = 2 And bartied = True Then
                        chordytemp.chordtie = True
                        chordytemp.chtiedist = tietop
                        bartied = False
                    End If

                    If Ties(i) = "T" Then
                        chordytemp.chordtie = True
                        ' The tie width runs to the next element. For example, shunt 120 and
                        ' length 40 give 72.
                        chordytemp.chtiedist = shunt - length - 8
                    End If
                    chordytemp.drawChords(nowbox)
                End If
            End If

            If slasher = False Then
                DrawGlyph(mss, "O", "gfn2", 38, combotails(i), Top(i))
            End If
            ' With stems up, the stem sits at x+20 and reaches from the beam down to Top+43, and
            ' ties hang under the head at Top+45. With stems down, the stem sits at x+8, and ties
            ' arch over the head at Top+27.
            If Up = True Then

                mss.DrawLine(mss1, combotails(i) + 20, tails123(i) + 5, combotails(i) + 20, Top(i) + 43)

                If Ties(1) = "T" And chordactive(1) = False Then
                    ' The width combotails(2) - combotails(1) equals length, so the arc spans from
                    ' the first head to the second.
                    mss.DrawArc(msp, combotails(1) + 16, Top(1) + 45, combotails(2) - combotails(1), 20, 0, 180)
                End If

                If Ties(2) = "T" And chordactive(2) = False Then
                    mss.DrawArc(msp, combotails(2) + 16, Top(2) + 45, shunt - length - 8, 20, 0, 180)
                End If

                ' bartieup records which side this tie was drawn on, so the matching incoming arc
                ' in the next bar can use the same side.
                If bartied = True And chordactive(2) = False Then
                    mss.DrawArc(msp, combotails(2) + 16, Top(2) + 45, tietop, 20, 0, 180)
                    bartieup = True
                End If
            Else
                mss.DrawLine(mss1, combotails(i) + 8, Top(i) + 48, combotails(i) + 8, tails123(i) + 90)

                If Ties(1) = "T" And chordactive(1) = False Then
                    mss.DrawArc(msp, combotails(1) + 17, Top(1) + 27, combotails(2) - combotails(1), 20, 180, 180)
                End If

                If Ties(2) = "T" And chordactive(2) = False Then
                    mss.DrawArc(msp, combotails(2) + 17, Top(2) + 27, shunt - length - 10, 20, 180, 180)
                End If

                If bartied = True And chordactive(2) = False Then
                    mss.DrawArc(msp, combotails(2) + 17, Top(2) + 27, tietop, 20, 180, 180)
                    bartieup = False
                End If
            End If

            ' Slash mode suppresses ledgers.
            If ledgermore(i) <> 0 And slasher = False Then
                DrawGlyph(mss, "=", "gfn2", 36.25, combotails(i) - 3, ledgermore(i))
            End If

            ' Each accidental code maps to a glyph character in the gfn2 font, except "^", which
            ' uses the freak font. All of them are placed left of the head.
            If accidental(i) = "n" Then
                DrawGlyph(mss, "&", "gfn2", 32, combotails(i) - 10, Top(i) + 25)
            End If

            If accidental(i) = "#" Then
                DrawGlyph(mss, "$", "gfn2", 32, combotails(i) - 10, Top(i) + 25)
            End If

            If accidental(i) = "b" Then
                DrawGlyph(mss, "%", "gfn2", 32, combotails(i) - 10, Top(i) + 25)
            End If

            If accidental(i) = "^" Then
                DrawGlyph(mss, "^", "freak", 20, combotails(i) - 13, Top(i) + 25)
            End If


            If accidental(i) = "x" Then
                DrawGlyph(mss, "x", "gfn2", 25, combotails(i) - 10, Top(i) + 24)
            End If

            ' Names are printed at a fixed y of 220, under the staff, and only for single notes
            ' that are not rests.
            If shownames = True And chordactive(i) = False And resting(i) = False Then
                DrawGlyph(mss, notenames(i), "freak", 10, combotails(i) + 5, 220)
            End If

        Next i

      
        mss1.Dispose()
        ' The thin stem pen is swapped for a 6-pixel beam pen. The beam joins the stem tips at
        ' highest+5 (up) or highest+90 (down).
        mss1 = New Pen(Color.Black, 6)
        If Up = True Then
            mss.DrawLine(mss1, combotails(1) + 20, tails123(1) + 5, combotails(2) + 20, tails123(2) + 5)
        End If
        If Up = False Then
            mss.DrawLine(mss1, combotails(1) + 8, tails123(1) + 90, combotails(2) + 8, tails123(2) + 90)
        End If
        ' The second beam sits 7 pixels nearer the heads: at +12 when stems are up, or +83 when
        ' they are down.
        If Tails = 2 Then

            If Up = True Then
                mss.DrawLine(mss1, combotails(1) + 20, tails123(1) + 12, combotails(2) + 20, tails123(2) + 12)
            End If
            If Up = False Then
                mss.DrawLine(mss1, combotails(1) + 8, tails123(1) + 83, combotails(2) + 8, tails123(2) + 83)
            End If
        End If

        mss1.Dispose()
        msp.Dispose()
        mss.Dispose()
    End Sub

    ''' <summary>
    ''' A new font is created for each glyph and disposed right after the string is drawn.
    ''' </summary>
    Private Sub DrawGlyph(ByVal g As Graphics, ByVal s As String, ByVal family As String, ByVal size As Single, ByVal x As Single, ByVal y As Single)
        Using f As New Font(family, size)
            g.DrawString(s, f, Brushes.Black, x, y)
        End Using
    End Sub


End Class
