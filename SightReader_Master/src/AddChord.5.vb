Partial Public Class AddChord
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the key, scale and chord tables from the data files and lists the chords, so list
    ''' position n is chords row n + 1.
    ''' </summary>
    Private Sub populate_chordlist()
        SightReader_Module.populate_scalelist()
        listnames(Chordslistbox.Items, chords)
    End Sub

    ''' <summary>
    ''' Saves the chord named in NameText under the chosen chord: the root, then each ticked
    ''' degree, then the description.
    ''' </summary>
    Private Sub makechord()
        Dim boxes() As RadioButton = {twobox, FlatThree, Three, Four, Flat5, Five, Sharp5, Flat6, Six, Flat7, Seven, Flat9, nine, Sharp9, eleven, Sharp11, Thirteen}
        Dim row As New List(Of Object) From {NameText.Text, "", "1"}
        For i = 0 To 16
            If boxes(i).Checked Then row.Add(Split("2 b3 3 4 b5 5 #5 b6 6 b7 7 b9 9 #9 11 #11 13")(i))
        Next
        row(1) = CStr(row.Count - 2)
        row.Add(DescriptionText.Text)
        savechords(0, Chordslistbox.SelectedIndex + 1, row.ToArray())
    End Sub

    ''' <summary>Removes the chosen chord from the saved chords.</summary>
    Private Sub deletechord()
        savechords(Chordslistbox.SelectedIndex + 1, 0, Nothing)
    End Sub

    ''' <summary>
    ''' Rewrites data\chord.txt from the chords table without row skip and with newrow after row
    ''' after, then lists the chords again.
    ''' </summary>
    Private Sub savechords(ByVal skip As Integer, ByVal after As Integer, ByVal newrow() As Object)
        Dim f As Integer = FreeFile()
        FileOpen(f, Fappdata & "\data\chord.txt", OpenMode.Output)
        writetable(f, chords, 1, skip, after, newrow)
        FileClose(f)
        populate_chordlist()
    End Sub
End Class
