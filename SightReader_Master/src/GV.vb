Public Class GV

    Private Sub GV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        ' The e-book sits in the data folder; Exporter leaves it out of an export.
        WebBrowser1.Navigate(Fappdata & "\data\Guitar Virtuosity for the Everyday Man.pdf")
    End Sub
End Class
