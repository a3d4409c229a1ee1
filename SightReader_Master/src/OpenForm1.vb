Public Class OpenForm1
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Hide()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TimerClass.timeBeginPeriod(1)
        Me.Icon = My.Resources.Resources.GFW
        ' Version.Text is used as a format string, taking the major and minor version as arguments
        ' 0 and 1.
        Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.TopMost = True
        WhichOne.Show()
        Copyright.Text = My.Application.Info.Copyright
        Timer1.Interval = 3000
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Function IsAdmin() As Boolean
        Return My.User.IsInRole(Microsoft.VisualBasic.ApplicationServices.BuiltInRole.Administrator)
    End Function

End Class
