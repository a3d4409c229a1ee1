''' <summary>
''' Builds a chord progression from the saved chords on the notes of a key, saves it for
''' ProgPlayer in data\progressions.txt and plays it through ProgPlayer at the chosen tempo.
''' </summary>
Public Class ProgCreator

    Private Sub ProgCreator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        SightReader_Module.populate_scalelist()
        Keylist.Items.Clear()
        For r = 1 To 20
            Keylist.Items.Add(keynames(r))
        Next
        listnames(Chordlist.Items, chords)
        Keylist.SelectedIndex = 0
        Chordlist.SelectedIndex = 0
    End Sub

    ''' <summary>Offers the seven notes of the chosen key as roots.</summary>
    Private Sub Keylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged
        Rootlist.Items.Clear()
        For c = 1 To 7
            Rootlist.Items.Add(keys(Keylist.SelectedIndex + 1, c))
        Next
        Rootlist.SelectedIndex = 0
    End Sub

    Private Sub Addbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addbttn.Click
        Proglist.Items.Add(Rootlist.Text & " " & Chordlist.Text)
    End Sub

    Private Sub Removebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Removebttn.Click
        If Proglist.SelectedIndex <> -1 Then Proglist.Items.RemoveAt(Proglist.SelectedIndex)
    End Sub

    Private Sub Playbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playbttn.Click
        ProgPlayer.playprog(Proglist.Items.Cast(Of String)(), TempoBox.Value)
    End Sub

    ''' <summary>Adds the progression to data\progressions.txt: name, tempo, chord count, chords.</summary>
    Private Sub Savebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebttn.Click
        If NameText.Text = "" Then
            MsgBox("Please choose a name for your progression")
            Exit Sub
        End If
        Dim row As New List(Of Object) From {NameText.Text, CStr(TempoBox.Value), CStr(Proglist.Items.Count)}
        row.AddRange(Proglist.Items.Cast(Of Object)())
        Dim f As Integer = FreeFile()
        FileOpen(f, Fappdata & "\data\progressions.txt", OpenMode.Append)
        WriteLine(f, row.ToArray())
        FileClose(f)
    End Sub
End Class
