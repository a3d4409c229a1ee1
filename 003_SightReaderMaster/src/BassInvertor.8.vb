Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    Private Sub populate_scalelist()
        SightReader_Module.populate_scalelist(ScaleListBox, Chordslistbox)
    End Sub

    ''' <summary>
    ''' Reads the saved patterns of the current bass (saved_4, _5 or _6bassinvertor.swc, 277 fields
    ''' a pattern as makescale writes them) into saved_scale and lists their names.
    ''' </summary>
    Private Sub populate_savedlist()
        Dim f As Integer = FreeFile()
        Dim r As Integer = 0
        Array.Clear(saved_scale, 0, saved_scale.Length)
        Saved_listbox.Items.Clear()
        FileOpen(f, Fappdata & "\data\saved_" & instrum & "bassinvertor.swc", OpenMode.Input)
        Do Until EOF(f) Or r > 200
            For c = 0 To 276
                Input(f, saved_scale(r, c))
            Next
            Saved_listbox.Items.Add(saved_scale(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub
End Class
