Imports System.Reflection

Public Class SROptionsTests
    Private ReadOnly F As SightReader_Master.My.MyProject.MyForms = SightReader_Master.My.MyProject.Forms

    ' SRWindow opens its options; with one string, a scale and one grouping chosen there, the next
    ' bar SRWindow writes holds only that grouping and notes of that scale on that string.
    <Fact>
    Public Sub OptionsChosenInTheDialogSetTheNextBarOfSRWindow()
        Midi.MidiOpen(0)
        F.SRWindow.Show()
        Dim o = F.SROptions
        Assert.True(o.Visible)
        Assert.Equal("Major", o.ScaleListBox.Text)
        For Each cb As CheckBox In {o.AstringCB, o.DstringCB, o.GstringCB, o.BstringCB, o.HEstringCB}
            cb.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cb, {EventArgs.Empty})
        Next
        o.ScaleListBox.Text = "Minor Pentatonic"
        o.CheckBox5.Checked = False
        o.CheckBox1.Checked = True
        o.ToolStripLabel1.PerformClick()
        Assert.False(o.Visible)
        Assert.Equal("C Minor Pentatonic", F.SRWindow.Scalelabel.Text)
        Assert.Equal("F0 G0 Bb0", String.Join(" ", SightReader_Module.availsel.Take(SightReader_Module.avsel + 1)))
        GetType(SRWindow).GetMethod("write_bararray", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.SRWindow, Nothing)
        Dim bar(,,) As String = GetType(SRWindow).GetField("bar", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F.SRWindow)
        Assert.Equal("1", bar(0, 0, 0))
        Assert.Contains(bar(0, 3, 0), {"G0", "Bb0"})
        Assert.Equal("", bar(1, 0, 0))
    End Sub
End Class
