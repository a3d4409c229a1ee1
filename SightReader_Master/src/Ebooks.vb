Public Class Ebooks

    Private Sub Ebooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        ' Each text box shows where its e-book lies, beside the help files under data.
        TextBox1.Text = Fappdata & "\data\Helpfiles\" & LinkLabel1.Text & ".pdf"
        TextBox2.Text = Fappdata & "\data\Helpfiles\" & LinkLabel2.Text & ".pdf"
        TextBox3.Text = Fappdata & "\data\Helpfiles\" & LinkLabel3.Text & ".pdf"
        TextBox4.Text = Fappdata & "\data\Helpfiles\" & LinkLabel4.Text & ".pdf"
    End Sub

    ''' <summary>
    ''' The links stay disabled until gateopen enables them for a licensed copy.
    ''' </summary>
    Private Sub LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkLabel2.LinkClicked, LinkLabel3.LinkClicked, LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\" & DirectCast(sender, LinkLabel).Text & ".pdf")
    End Sub
End Class
