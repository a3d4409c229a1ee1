Partial Public Class ETScalesandChords

    ''' <summary>
    ''' Reads the saved tests from ChordsandScales.swc (name, "True" for scales or "False" for
    ''' chords, item count, items) into savedarray and lists their names.
    ''' </summary>
    Private Sub populate_savedbox()
        Dim f As Integer = FreeFile()
        Dim r As Integer = 0
        Array.Clear(savedarray, 0, savedarray.Length)
        SavedBox.Items.Clear()
        FileOpen(f, Fappdata & "\data\ChordsandScales.swc", OpenMode.Input)
        Do Until EOF(f) Or r > 100
            For c = 0 To 2
                Input(f, savedarray(r, c))
            Next
            For c = 3 To Val(savedarray(r, 2)) + 2
                Input(f, savedarray(r, c))
            Next
            SavedBox.Items.Add(savedarray(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub
End Class
