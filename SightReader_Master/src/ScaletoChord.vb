''' <summary>
''' Lists the scales that hold a chord: QuickChords and the quick neck put the key and chord into
''' Label2 and the scales into ListBox1.
''' </summary>
Public Class ScaletoChord

    Private Sub ScaletoChord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub
End Class
