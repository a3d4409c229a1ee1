Public Class Importer

    Private Sub Importer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
    End Sub

    Private Sub Gettargetbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gettargetbtn.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            importfolder(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' An export folder holds Transcriptionmarkers, ChordGroups, Resources1 and the data files, laid
    ''' out as in data, so the whole folder is copied back over data and replaces files of the same name.
    ''' </summary>
    Sub importfolder(ByVal a1 As String)
        My.Computer.FileSystem.CopyDirectory(a1, Fappdata & "\data\", True)
        Label1.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
