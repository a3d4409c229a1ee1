''' <summary>
''' A speed trainer: clicks like the metronome, starting at one tempo and adding some beats per
''' minute after every bar of four until the top tempo.
''' </summary>
Public Class Speedo
    Dim beat As Integer
    Dim bpm As Integer

    Private Sub Speedo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub

    Private Sub Startbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Startbttn.Click
        If Timer1.Enabled Then
            Timer1.Enabled = False
            Startbttn.Text = "Start"
        Else
            bpm = StartTempo.Value
            beat = 1
            Speedlabel.Text = bpm & " bpm"
            Timer1.Interval = 60000 / bpm
            Timer1.Enabled = True
            Startbttn.Text = "Stop"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The metronome's clicks: 60 on the downbeat, 61 on the others.
        If beat = 1 Then Midi.Note_On(9, 60, 127) Else Midi.Note_On(9, 61, 127)
        beat = beat + 1
        If beat > 4 Then
            beat = 1
            If bpm + StepTempo.Value <= TopTempo.Value Then bpm = bpm + StepTempo.Value
            Speedlabel.Text = bpm & " bpm"
            Timer1.Interval = 60000 / bpm
        End If
    End Sub

    Private Sub Speedo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
End Class
