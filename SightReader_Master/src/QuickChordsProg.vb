Public Class QuickChordsProg
    Dim progstep As Integer

    Private Sub QuickChordsProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub

    ''' <summary>
    ''' Adds the key and chord that QuickChords shows now, as "key chord".
    ''' </summary>
    Private Sub AddBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBttn.Click
        ListBox1.Items.Add(QuickChords.Keylist.Text & " " & QuickChords.Chordslistbox.Text)
    End Sub

    Private Sub ClearBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearBttn.Click
        Timer1.Enabled = False
        ListBox1.Items.Clear()
    End Sub

    Private Sub PlayBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBttn.Click
        progstep = 0
        Timer1.Enabled = Not Timer1.Enabled
        If Timer1.Enabled Then Timer1_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' One chord a bar of four beats at QuickChords' tempo, shown and played by QuickChords itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If progstep >= ListBox1.Items.Count Then
            Timer1.Enabled = False
            Exit Sub
        End If
        Dim prog() As String = Split(ListBox1.Items(progstep), " ", 2)
        ListBox1.SelectedIndex = progstep
        QuickChords.progchord(prog(0), prog(1))
        QuickChords.Play_button.PerformClick()
        Timer1.Interval = 4 * 60000 / QuickChords.TempoTrackBar.Value
        progstep = progstep + 1
    End Sub
End Class
