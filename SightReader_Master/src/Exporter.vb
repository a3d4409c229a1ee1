Public Class Exporter
    Dim a1 As String
    Dim b1 As String
    Dim c1 As String
    Dim d As String
    Dim e As String

    ''this is for the setting target directory section, path = target directory
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        TextBox1.Text = "GFW Settings " & Today 'sets the name of the export file

    End Sub

    Private Sub Settargetbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settargetbtn.Click
        d = TextBox1.Text 'this sets the name of the export folder. REMINDER this can be any file name you choose to denote this file
        ' Today can contain slashes in some date formats, and stripping them keeps the name a
        ' single folder rather than a path.
        d = d.Replace("/", "") 'replaces / with nothing
        d = d.Replace("\", "") 'replaces \ with nothing
        With SaveFileDialog1
            .InitialDirectory = "C:/" ' C: of the root directory
            .FileName = d ' the file name
            .FilterIndex = 1 ' filter index is 1
            .OverwritePrompt = False 'overwrite prompt is turned off
            .Title = "Save your file" ' Title is save your path
        End With 'this allows you to select directory and filename, saved in a1 for path string and b1 (folder string)

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            a1 = SaveFileDialog1.FileName 'FileName of the path to save this file
            b1 = SaveFileDialog1.InitialDirectory 'ignore b1
            c1 = a1 ' Directory selector

            a1 = SaveFileDialog1.FileName 'makes the directory at the selected path
            ' The dialog's file name becomes a folder, and an existing folder is reused without
            ' error.
            IO.Directory.CreateDirectory(a1)
            d = a1 & "\" ' to add a path from the a1 file to d
            My.Computer.FileSystem.CreateDirectory(d & "Transcriptionmarkers")
            My.Computer.FileSystem.CreateDirectory(d & "ChordGroups")
            My.Computer.FileSystem.CreateDirectory(d & "Resources1")
            My.Computer.FileSystem.CopyDirectory(Fappdata & "\data\Transcriptionmarkers", d & "Transcriptionmarkers", True) 'copy subfolder to the target path
            My.Computer.FileSystem.CopyDirectory(Fappdata & "\data\ChordGroups", d & "ChordGroups", True) 'copy subfolder to the target path
            My.Computer.FileSystem.CopyDirectory(Fappdata & "\data\Resources1", d & "Resources1", True) 'copy subfolder to the target path
            ' This copies all of data with its subfolders and overwrites existing files, so the
            ' deletions below must strip whatever should not be exported.
            My.Computer.FileSystem.CopyDirectory(Fappdata & "\data\", d, True) 'copy data folder to the target path
            ' DeleteFile throws if the file is absent, so each of these three must be in data.
            My.Computer.FileSystem.DeleteFile(d & "Guitar Virtuosity for the Everyday Man.pdf")
            My.Computer.FileSystem.DeleteFile(d & "Vistahelp.pdf")
            My.Computer.FileSystem.DeleteFile(d & "popup.swc")


            ' DeleteDirectory throws if the folder is missing, so necks, midiclips, Wave folders
            ' and Helpfiles must exist under data or the export stops before the success label.
            My.Computer.FileSystem.DeleteDirectory(d & "necks", FileIO.DeleteDirectoryOption.DeleteAllContents)
            My.Computer.FileSystem.DeleteDirectory(d & "midiclips", FileIO.DeleteDirectoryOption.DeleteAllContents)
            My.Computer.FileSystem.DeleteDirectory(d & "Wave folders", FileIO.DeleteDirectoryOption.DeleteAllContents)
            My.Computer.FileSystem.DeleteDirectory(d & "Helpfiles", FileIO.DeleteDirectoryOption.DeleteAllContents)

            Label1.Visible = True
            MsgBox("Export Completed")
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
