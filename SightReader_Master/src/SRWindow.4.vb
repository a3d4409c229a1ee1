' Clicking Button10 stops playback: it turns Bartime on, silences channels 1 and 2, stops the
' Tempo and Notetimer timers, then releases the note held in playing(0).
Imports System.Threading
Imports System.Xml.Serialization
Imports System.Windows.Forms

Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        Bartime.Enabled = True
        ' MIDI note numbers run from 0 to 127, so this loop sends note-off for every pitch on both
        ' channels.
        For i As Integer = 0 To 127
            Midi.Note_Off(1, CByte(i))
            Midi.Note_Off(2, CByte(i))
        Next
        Tempo.Enabled = False
        Notetimer.Enabled = False
        If playing(0) > 0 Then
            Midi.Note_Off(1, CByte(playing(0)))
        End If
    End Sub

End Class
