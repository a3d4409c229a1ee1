''' <summary>
''' Fills an about dialog from the application's assembly info and resources on load, paints its own
''' white-to-blue background gradient, and closes on OK.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        ' The OnPaint override below does all the drawing in one double-buffered pass, and
        ' ResizeRedraw repaints the whole form on resize so the gradient stretches to the new
        ' width.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
        Me.LabelVersion.Text = System.String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
        Me.LogoPictureBox.BackgroundImage = My.Resources.splash_Page1
    End Sub


    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As Graphics = e.Graphics
        ' The brush runs from x=0 to the form's Width, so it is white at the left edge and blue at
        ' the right. It is disposed after the fill to release its resources.
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Width, 0), Color.White, Color.Blue)
        g.FillRectangle(b, ClientRectangle)
        b.Dispose()

    End Sub
End Class
