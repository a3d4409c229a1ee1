''' <summary>
''' Info window whose load handler sets its icon from the shared GFW resource.
''' </summary>
Public Class Info

    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub
End Class
