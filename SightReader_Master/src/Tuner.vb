''' <summary>
''' Plays the open strings of the guitar or the bass, in the tuning that the main page sets
''' (gatpitch: normal, or down a half step), to tune by ear. A click on a string plays it for two
''' seconds.
''' </summary>
Public Class Tuner
    ' MIDI tones of the open strings in normal tuning, lowest string first
    Dim guitarstrings() As Integer = {40, 45, 50, 55, 59, 64}
    Dim bassstrings() As Integer = {28, 33, 38, 43}
    Dim playing As Integer

    Private Sub Tuner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        Instrumentlist.SelectedIndex = 0
    End Sub

    Private Function openstrings() As Integer()
        If Instrumentlist.Text = "Bass" Then Return bassstrings
        Return guitarstrings
    End Function

    ''' <summary>Lists the names of the open strings as tuned.</summary>
    Private Sub Instrumentlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Instrumentlist.SelectedIndexChanged
        Stringlist.Items.Clear()
        For Each t In openstrings()
            Stringlist.Items.Add(Split("C C# D Eb E F F# G Ab A Bb B")((t - gatpitch) Mod 12))
        Next
    End Sub

    Private Sub Stringlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stringlist.Click
        If Stringlist.SelectedIndex = -1 Then Exit Sub
        If Timer1.Enabled Then Midi.Note_Off(1, playing)
        playing = openstrings()(Stringlist.SelectedIndex) - gatpitch
        Midi.Note_On(1, playing, 127)
        Timer1.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Midi.Note_Off(1, playing)
    End Sub
End Class
