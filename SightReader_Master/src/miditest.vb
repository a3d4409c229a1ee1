''' <summary>
''' Handles its base class's Load event with an empty handler, so nothing runs on load.
''' </summary>
Public Class miditest

    Private Sub miditest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
