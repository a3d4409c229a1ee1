Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the saved tests from TheoryCS.swc (name, "True" for scales or "False" for chords, item
    ''' count, items, then 21 root flags) into savedarray and rootselection and lists their names.
    ''' </summary>
    Private Sub populate_savedbox()
        Dim f As Integer = FreeFile()
        Dim r As Integer = 0
        Array.Clear(savedarray, 0, savedarray.Length)
        Array.Clear(rootselection, 0, rootselection.Length)
        SavedBox.Items.Clear()
        FileOpen(f, Fappdata & "\data\TheoryCS.swc", OpenMode.Input)
        Do Until EOF(f) Or r > 100
            For c = 0 To 2
                Input(f, savedarray(r, c))
            Next
            For c = 3 To Val(savedarray(r, 2)) + 2
                Input(f, savedarray(r, c))
            Next
            For c = 0 To 20
                Input(f, rootselection(r, c))
            Next
            SavedBox.Items.Add(savedarray(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub
End Class
