''' <summary>
''' Plays a chord progression saved by ProgCreator in data\progressions.txt, one chord a bar of four
''' beats at the chosen tempo. A saved row is: name, tempo, chord count, then each chord as its
''' root and its name in the saved chords ("C Major").
''' </summary>
Public Class ProgPlayer
    Dim progs As New List(Of String())
    Dim progchords As New List(Of String)
    Dim chordno As Integer
    Dim playing As New List(Of Integer)

    Private Sub ProgPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        SightReader_Module.populate_scalelist()
        Proglistbox.Items.Clear()
        progs.Clear()
        If Not IO.File.Exists(Fappdata & "\data\progressions.txt") Then Exit Sub
        Dim f As Integer = FreeFile()
        FileOpen(f, Fappdata & "\data\progressions.txt", OpenMode.Input)
        Do Until EOF(f)
            Dim row(2) As String
            Input(f, row(0))
            Input(f, row(1))
            Input(f, row(2))
            ReDim Preserve row(Val(row(2)) + 2)
            For c = 3 To row.Length - 1
                Input(f, row(c))
            Next
            progs.Add(row)
            Proglistbox.Items.Add(row(0))
        Loop
        FileClose(f)
    End Sub

    Private Sub Proglistbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Proglistbox.SelectedIndexChanged
        If Proglistbox.SelectedIndex = -1 Then Exit Sub
        TempoBox.Value = Val(progs(Proglistbox.SelectedIndex)(1))
        Chordslabel.Text = Join(progs(Proglistbox.SelectedIndex).Skip(3).ToArray(), " - ")
    End Sub

    Private Sub Playbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playbttn.Click
        If Proglistbox.SelectedIndex = -1 Then Exit Sub
        playprog(progs(Proglistbox.SelectedIndex).Skip(3), TempoBox.Value)
    End Sub

    ''' <summary>Plays the chords, written "root name", one a bar at the tempo.</summary>
    Public Sub playprog(ByVal chordlist As IEnumerable(Of String), ByVal tempo As Integer)
        progchords = chordlist.ToList()
        chordno = 0
        Timer1.Interval = 240000 / tempo
        playchord()
    End Sub

    ''' <summary>Stops the chord that sounds and starts the next one, if any.</summary>
    Private Sub playchord()
        Timer1.Enabled = False
        For Each t In playing
            Midi.Note_Off(1, t)
        Next
        playing.Clear()
        If chordno >= progchords.Count Then Exit Sub
        playing = chordnotes(progchords(chordno))
        For Each t In playing
            Midi.Note_On(1, t, 127)
        Next
        chordno = chordno + 1
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        playchord()
    End Sub

    ''' <summary>
    ''' MIDI tones of a chord written "root name": its degrees spelled from the root, the root on
    ''' the C below middle C and each note above the one before, less gatpitch.
    ''' </summary>
    Public Function chordnotes(ByVal chord As String) As List(Of Integer)
        Dim root As String = Split(chord)(0)
        Dim notes As New List(Of Integer)
        Dim t As Integer
        For r = 1 To 200
            If chords(r, 0) = Mid(chord, Len(root) + 2) Then
                For c = 2 To Val(chords(r, 1)) + 1
                    For i = 1 To 12
                        If SameNote(ChromaticLine(i), simplifynote(Chord_degree(root, chords(r, c), "N"))) = "Y" Then t = 47 + i
                    Next
                    Do While notes.Count > 0 AndAlso t - gatpitch <= notes(notes.Count - 1)
                        t = t + 12
                    Loop
                    notes.Add(t - gatpitch)
                Next
                Exit For
            End If
        Next
        Return notes
    End Function

    Private Sub ProgPlayer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        chordno = progchords.Count
        playchord()
    End Sub
End Class
