' Puts the selected key followed by the selected chord into the form title whenever the key
' changes, but only when the chord list shows some text.
Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form

    Private Sub Keylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged

        If Chordslistbox.Text <> "" Then Me.Text = Keylist.Text & Chordslistbox.Text


    End Sub
End Class
