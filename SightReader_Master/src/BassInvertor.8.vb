Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    Private Sub populate_scalelist()
        SightReader_Module.populate_scalelist(ScaleListBox, Chordslistbox)
    End Sub

    Private Sub populate_savedlist()
        ' The file name must match the one makescale and deletescale build, so each instrum value
        ' keeps its own saved patterns.
        Invertor_Module.populate_savedlist(saved_scale, Saved_listbox, "saved_" & instrum & "bassinvertor.swc")
    End Sub
End Class
