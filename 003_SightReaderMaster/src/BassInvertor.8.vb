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
        readpatterns(saved_scale, Saved_listbox, "saved_" & instrum & "bassinvertor.swc")
    End Sub
End Class
