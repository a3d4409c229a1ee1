''' <summary>
''' Records the user's pick among the choice buttons as a single token in popup.swc under
''' Fappdata\data, and reads that token back to decide how the form behaves. Buttons 3, 2 and 4
''' overwrite the file with "1", "2" or "3". Button1 changes a stored "3" into "5". On load the form
''' reads the token, locks many controls on Mainpage, SROptions and SRWindow, and shows Mainpage and
''' closes itself at once when the token is "10", "5" or "4". Every handler uses file number 1 and
''' closes it before that number is opened again.
''' </summary>
Public Class WhichOne
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Write stores the token with quotes and Input strips them again, so the "1" written here
        ' reads back as 1 and can be compared with plain string literals.
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output)
        Write(1, "1")
        FileClose(1)
        Mainpage.Show()
    End Sub

    Private Sub Button3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseHover
        Label2.Text = "If you register Guitar Freak Workstation you get all the Amazing Features plus SightReader Master Extreme!  Guitar Freak Workstation fully activated is $95 USD"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output)
        Write(1, "2")
        FileClose(1)
        Mainpage.Show()
    End Sub

    Private Sub Button2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseHover
        Label2.Text = "If you would like only SightReader Master, you can always upgrade to Guitar Freak Workstation (Fully activated)at any time for an additional $35!  SightReader Master Extreme is only $60 USD"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' regkey is cleared first; the file is then read so that only a stored "3" is advanced,
        ' and any other token is left unchanged.
        regkey = 0
        Dim txt As String = ""
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Input)
        Input(1, txt)
        FileClose(1)
        If txt = "3" Then
            FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output)
            ' Once "5" is stored, the next load closes this form straight away, because "5" is one
            ' of the tokens checked at the end of the load handler.
            Write(1, "5")
            FileClose(1)
        End If
        Mainpage.Show()
        Me.Close()
    End Sub


    Private Sub WhichOne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Icon = My.Resources.GFW
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        Dim txt As String = ""
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Input)
        Input(1, txt)
        FileClose(1)
        ' A "3", written by Button4, leaves Button4 as the only usable choice button.
        If txt = "3" Then
            Button3.Enabled = False
            Button2.Enabled = False
            Button4.Enabled = True
        End If
        LAX = False
        ' These controls are locked on every load, before the early-close check below, so they are
        ' disabled even when the form never appears.
        Mainpage.Button16.Enabled = False
        Mainpage.Button1.Enabled = False
        Mainpage.Button3.Enabled = False
        Mainpage.Button4.Enabled = False
        Mainpage.Button5.Enabled = False
        Mainpage.Button6.Enabled = False
        Mainpage.Button7.Enabled = False
        Mainpage.Button8.Enabled = False
        Mainpage.Button9.Enabled = False
        Mainpage.Button10.Enabled = False
        Mainpage.Button11.Enabled = False
        Mainpage.Button13.Enabled = False
        Mainpage.Button14.Enabled = False
        Mainpage.Button21.Enabled = False
        Mainpage.Button22.Enabled = False
        Mainpage.Button23.Enabled = False
        Mainpage.Button25.Enabled = False

        SROptions.HEstringCB.Checked = False
        SROptions.HEstringCB.Enabled = False
        SROptions.BstringCB.Checked = False
        SROptions.BstringCB.Enabled = False
        SROptions.GstringCB.Checked = False
        SROptions.GstringCB.Enabled = False
        SROptions.DstringCB.Checked = False
        SROptions.DstringCB.Enabled = False
        SROptions.AstringCB.Checked = False
        SROptions.AstringCB.Enabled = False
        SROptions.Allstringsbttn.Enabled = False
        SROptions.ScaleListBox.Enabled = False
        SROptions.ChordChartCB.Enabled = False
        SRWindow.TempoTrackBar.Enabled = False
        ' For these tokens the form closes itself during load and hands over to Mainpage.
        If txt = "10" Or txt = "5" Or txt = "4" Then
            Mainpage.Show()
            Me.Close()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FileOpen(1, Fappdata & "\data\popup.swc", OpenMode.Output)
        ' Storing "3" makes the next load disable Button2 and Button3 and enable Button4.
        Write(1, "3")
        FileClose(1)
        Mainpage.Show()
        Close()
    End Sub

    Private Sub Button4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseHover
        Label2.Text = "It's Only $35 more and you get all the Features!"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.microsoft.com/downloads/details.aspx?FamilyId=333325FD-AE52-4E35-B531-508D977D32A6&displaylang=en")
    End Sub

End Class
