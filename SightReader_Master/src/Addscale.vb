''' <summary>
''' Adds a scale to the saved scales of data\scale.txt from the ticked degrees, and lists and
''' deletes them; AddChord is its twin for chords. The root "1" is in every scale.
''' </summary>
Public Class Addscale

    Private Sub Addscale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        populate_scalelist()
        Keylist.Items.Clear()
        For r = 1 To 20
            Keylist.Items.Add(keynames(r))
        Next
        Keylist.SelectedIndex = 0
        Specialbox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reloads the key, scale and chord tables and lists the scales, so list position n is scales
    ''' row n + 1.
    ''' </summary>
    Private Sub populate_scalelist()
        SightReader_Module.populate_scalelist()
        listnames(Scaleslistbox.Items, scales)
    End Sub

    ''' <summary>Shows the notes of the chosen scale in the chosen key, then its description.</summary>
    Private Sub shownotes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged, Scaleslistbox.SelectedIndexChanged
        Dim r As Integer = Scaleslistbox.SelectedIndex + 1
        Noteslabel.Text = ""
        If r = 0 Then Exit Sub
        For c = 2 To Val(scales(r, 1)) + 1
            Noteslabel.Text = Noteslabel.Text & Chord_degree(Keylist.Text, scales(r, c), "Y") & " "
        Next
        Noteslabel.Text = Noteslabel.Text & "- " & scales(r, Val(scales(r, 1)) + 3)
    End Sub

    ''' <summary>
    ''' Saves the scale named in NameText after the saved ones: the root, each ticked degree, the
    ''' passing note and the description.
    ''' </summary>
    Private Sub makescale()
        Dim row As New List(Of Object) From {NameText.Text, "", "1"}
        For Each d In Degreelist.CheckedItems
            row.Add(d)
        Next
        row(1) = CStr(row.Count - 2)
        row.Add(Specialbox.Text)
        row.Add(DescriptionText.Text)
        savescales(0, row.ToArray())
    End Sub

    ''' <summary>Removes the chosen scale from the saved scales.</summary>
    Private Sub deletescale()
        savescales(Scaleslistbox.SelectedIndex + 1, Nothing)
    End Sub

    ''' <summary>
    ''' Rewrites data\scale.txt: the 20 key rows, the scales table without row skip, then newrow,
    ''' and lists the scales again.
    ''' </summary>
    Private Sub savescales(ByVal skip As Integer, ByVal newrow() As Object)
        Dim f As Integer = FreeFile()
        FileOpen(f, Fappdata & "\data\scale.txt", OpenMode.Output)
        For r = 1 To 20
            WriteLine(f, keys(r, 1), keys(r, 2), keys(r, 3), keys(r, 4), keys(r, 5), keys(r, 6), keys(r, 7))
        Next
        writetable(f, scales, 2, skip, 0, Nothing)
        If newrow IsNot Nothing Then WriteLine(f, newrow)
        FileClose(f)
        populate_scalelist()
    End Sub

    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        If NameText.Text = "" Then
            MsgBox("Please choose a name for your scale")
            Exit Sub
        End If
        makescale()
    End Sub

    Private Sub Deletebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletebttn.Click
        If Scaleslistbox.SelectedIndex = -1 Then
            MsgBox("You have to select a scale from the list to delete it")
            Exit Sub
        End If
        If MsgBox("Are you really sure you want to delete the " & Scaleslistbox.SelectedItem & " scale?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then deletescale()
    End Sub
End Class
