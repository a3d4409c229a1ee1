''' <summary>
''' Shows the degrees and note names of the chord named in QuickChords as labelled columns over a
''' small drawn grid. On load it finds the chord's row in the shared chords table and fills the
''' degree and note labels from that row. It also stores the chord's degree count in number. The
''' Paint handler reads number to size the grid, drawing one vertical line per degree and three
''' horizontal lines of matching length. load_control_arrays must run before any label is touched,
''' because both label arrays start empty.
''' </summary>
Public Class ChordNotes

    Dim degrees(12) As Label
    Dim notes(15) As Label

    Dim number As Integer
    Dim note_array(15, 80) As String
    Dim temp_chord(12) As String
    Dim temp_scale(12) As String
    Dim linelength As Integer


    Private Sub ChordstoScale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim g As Graphics = Me.CreateGraphics()
        g.Dispose()
        load_control_arrays()
        Dim index As Integer
        Dim degree As Integer
        'See if current chord is in chord library
        Dim key As String
        ' An empty qkey means the key is taken from the QuickChords key list; otherwise qkey wins.
        If qkey = "" Then
            key = QuickChords.Keylist.Text
        Else
            key = qkey
        End If

        index = 0
        ' The search has no upper bound, so the chord name must be present in column 0 of chords.
        While chords(index, 0) <> QuickChords.ChordNametextbox.Text
            index += 1
        End While

        'blank out fields and then shift noteside over to center it
        For degree = 1 To 8
            degrees(degree).Text = ""
            notes(degree).Text = ""
            notes(degree).Left = notes(degree).Left + 1
        Next

        Label2.Text = key & " " & QuickChords.ChordNametextbox.Text & " chord"
        number = Val(chords(index, 1))
        AutoScroll = True
        ' Column 1 holds the degree count and the degree names start at column 2, hence degree +
        ' 1.
        For degree = 1 To CInt(chords(index, 1))
            temp_scale(degree) = Chord_degree(key, chords(index, degree + 1), "Y")
            degrees(degree).Text = chords(index, degree + 1)
            notes(degree).Text = temp_scale(degree)
        Next 'degree
        Refresh()
    End Sub

    Private Sub load_control_arrays()
        degrees(1) = Dg1
        degrees(2) = Dg2
        degrees(3) = Dg3
        degrees(4) = Dg4
        degrees(5) = Dg5
        degrees(6) = Dg6
        degrees(7) = Dg7
        degrees(8) = dg8

        notes(1) = nt1
        notes(2) = nt2
        notes(3) = nt3
        notes(4) = nt4
        notes(5) = nt5
        notes(6) = nt6
        notes(7) = nt7
        notes(8) = nt8

    End Sub


    Private Sub ScaleNotes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim defaultPen As New Pen(Color.Black, 1)
        Dim cnote As String
        Dim note As String

        Dim degree As Integer
        Dim fret As Integer

        cnote = ""
        note = ""
        degree = 1


        'draw frets
        For fret = 54 To number * 54 + 30 Step 54
            e.Graphics.DrawLine(defaultPen, fret, 40, fret, 120)
        Next fret

        'draw gtr strings
        e.Graphics.DrawLine(defaultPen, 0, 40, number * 54, 40)
        e.Graphics.DrawLine(defaultPen, 0, 120, number * 54, 120)
        e.Graphics.DrawLine(defaultPen, 0, 75, number * 54, 75)

        'dispose of pen
        defaultPen.Dispose()
    End Sub
End Class
