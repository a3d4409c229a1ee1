''' <summary>
''' Perfect pitch training: plays a random note, takes the user's answer and says with the voice
''' sounds whether it was right; Hear says and plays the note chosen in the list. The notes sound
''' at their true pitch, whatever the tuning.
''' </summary>
Public Class PerfectPitch
    ' The played note, 0 (C) to 11 (B) on ChromaticLine less one; -1 before the first
    Dim note As Integer = -1
    Dim playing As Integer

    Private Sub PerfectPitch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        SightReader_Module.populate_scalelist()
        Answerlist.Items.Clear()
        For i = 1 To 12
            Answerlist.Items.Add(ChromaticLine(i))
        Next
        Answerlist.SelectedIndex = 0
    End Sub

    Private Sub playnote(ByVal n As Integer)
        If Timer1.Enabled Then Midi.Note_Off(1, playing)
        playing = 60 + n
        Midi.Note_On(1, playing, 127)
        Timer1.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Declare Function PlaySound Lib "winmm.dll" (ByVal sound() As Byte, ByVal hmod As IntPtr, ByVal flags As Integer) As Integer

    ''' <summary>
    ''' Plays the voice sounds one after the other, each from memory to its end (SND_MEMORY,
    ''' SND_SYNC); a note name plays its own sound.
    ''' </summary>
    Private Sub say(ByVal ParamArray sounds() As Object)
        For Each s In sounds
            If TypeOf s Is String Then s = My.Resources.ResourceManager.GetStream(Replace(s, "#", "S"))
            Dim data(s.Length - 1) As Byte
            s.Read(data, 0, data.Length)
            PlaySound(data, IntPtr.Zero, &H4)
        Next
    End Sub

    Private Sub Playbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playbttn.Click
        Randomize()
        note = Int(Rnd() * 12)
        Resultlabel.Text = "Which note is this?"
        playnote(note)
    End Sub

    Private Sub Answerbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Answerbttn.Click
        If note = -1 Then Exit Sub
        If Answerlist.SelectedIndex = note Then
            Resultlabel.Text = "Correct, this note is " & ChromaticLine(note + 1)
            Resultlabel.Refresh()
            say(My.Resources.CorrectThisNoteis, ChromaticLine(note + 1))
        Else
            Resultlabel.Text = "No, this is not " & Answerlist.Text & ". This note is " & ChromaticLine(note + 1)
            Resultlabel.Refresh()
            say(My.Resources.Nothisisnot, Answerlist.Text, My.Resources.Thisnoteis, ChromaticLine(note + 1))
        End If
        playnote(note)
    End Sub

    Private Sub Hearbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hearbttn.Click
        say(My.Resources.Thisiswhat, Answerlist.Text, My.Resources.Soundslike)
        playnote(Answerlist.SelectedIndex)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Midi.Note_Off(1, playing)
    End Sub
End Class
