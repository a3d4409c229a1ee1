Public Class updatewindow

    ''' <summary>
    ''' Internetupdate reads the newer version into vertionater(1) and the rest of the page into
    ''' vertionater(2).
    ''' </summary>
    Private Sub updatewindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        Label1.Text = "Version " & vertionater(1) & " is available"
        TextBox1.Text = vertionater(2)
    End Sub
End Class
