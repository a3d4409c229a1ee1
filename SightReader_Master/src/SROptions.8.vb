Partial Class SROptions
    ''' <summary>Refills the options page's grouping presets from savedgrouping.swc (88 fields a
    ''' preset: name, 29 group states, 29 rest and 29 chance texts).</summary>
    Public Sub populate_savedgroup()
        Dim r As Integer = 0
        Dim f As Integer = FreeFile()
        GroupingPresetList.Items.Clear()
        For r = 0 To 200
            For c = 0 To 87
                SGrouparray(r, c) = ""
            Next
        Next
        r = 0
        FileOpen(f, Fappdata & "\data\savedgrouping.swc", OpenMode.Input)
        Do Until EOF(f) Or r > 200
            For c = 0 To 87
                Input(f, SGrouparray(r, c))
            Next
            If SGrouparray(r, 0) <> "" Then GroupingPresetList.Items.Add(SGrouparray(r, 0))
            r += 1
        Loop
        FileClose(f)
    End Sub
End Class
