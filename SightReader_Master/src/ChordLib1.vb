Public Class ChordLib1

    Private Sub ChordLib1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        populate_grouplist()
    End Sub

    ''' <summary>
    ''' Each saved chord group is a file name.swc in data\ChordGroups.
    ''' </summary>
    Private Sub populate_grouplist()
        ListBox1.Items.Clear()
        For Each f As String In My.Computer.FileSystem.GetFiles(Fappdata & "\data\ChordGroups", FileIO.SearchOption.SearchTopLevelOnly, "*.swc")
            ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(f))
        Next
    End Sub

    ''' <summary>
    ''' A group holds one chord shape after another, 15 fields each, in the order of a PVCL row:
    ''' the name, the root string and its offset, then a degree (or "X") and an offset for each
    ''' string from low E to high E. SROptions builds its chords from PVCL up to peevclist.
    ''' </summary>
    Private Sub LoadBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBttn.Click
        Dim c As Integer
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("You have to select a chord group from the list to load it")
            Exit Sub
        End If
        ListBox2.Items.Clear()
        peevclist = -1
        FileOpen(1, Fappdata & "\data\ChordGroups\" & ListBox1.Text & ".swc", OpenMode.Input)
        Do Until EOF(1)
            peevclist = peevclist + 1
            For c = 0 To 14
                Input(1, PVCL(peevclist, c))
            Next
            ListBox2.Items.Add(PVCL(peevclist, 0))
        Loop
        FileClose(1)
        SROptions.ChordLibLabel.Text = ListBox1.Text
    End Sub
End Class
