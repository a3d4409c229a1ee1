' Builds a chord on a 96-cell fretboard relative to the key picked in Keylist. Load copies every
' cell's text into addchordfretboardnotes. That snapshot, not the cells' current Text, is what
' rootnote_change, surffretboard, cleannote and fretted_scale compare notes against.
' rootnote_change labels cells with the key's seven scale spellings and circles the root; ticking
' a degree box calls surffretboard to mark that degree's cells and set Vfretboard1 to 1, and
' unticking calls cleannote to clear them and relabel the key. fretted_scale works the other way,
' turning light-blue cells into degrees and ticking the matching boxes.
Partial Public Class AddChord
    Inherits System.Windows.Forms.Form

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("I'm alive!")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' SelectedIndex is -1 when no chord is selected. Stopping here keeps an empty SelectedItem
        ' out of the confirmation text and out of deletechord.
        If Chordslistbox.SelectedIndex = -1 Then
            MsgBox("You have to select a chord from the list on the left to delete it")
            Exit Sub
        End If
        ' No and Cancel both leave without deleting.
        If MsgBox("Are you really sure you want to delete this " & Chordslistbox.SelectedItem & " Chord?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
        deletechord()
    End Sub

    ''' <summary>
    ''' The twelve handlers below give INDEXER the values 0 to 11 in the order E, F, Gb, G, Ab, A,
    ''' Bb, B, C, Db, D, Eb, one value per group of buttons, and each then calls fretcolor with that
    ''' value in place.
    ''' </summary>
    Private Sub E6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E6.Click, E61.Click, E5.Click, E4.Click, E3.Click, E31.Click, E2.Click, E1.Click, E11.Click
        INDEXER = 0
        fretcolor()
    End Sub
    Private Sub F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6.Click, F61.Click, F5.Click, F4.Click, F3.Click, F31.Click, F2.Click, F1.Click, F11.Click
        INDEXER = 1
        fretcolor()
    End Sub
    Private Sub Gb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb6.Click, Gb61.Click, Gb5.Click, Gb4.Click, Gb3.Click, Gb2.Click, Gb1.Click, Gb11.Click
        INDEXER = 2
        fretcolor()
    End Sub
    Private Sub G6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G6.Click, G61.Click, G5.Click, G4.Click, G41.Click, G3.Click, G2.Click, G1.Click, G11.Click
        INDEXER = 3
        fretcolor()
    End Sub
    Private Sub Ab6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab6.Click, Ab5.Click, Ab4.Click, Ab41.Click, Ab3.Click, Ab2.Click, Ab1.Click
        INDEXER = 4
        fretcolor()
    End Sub
    Private Sub A6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A6.Click, A5.Click, A4.Click, A41.Click, A3.Click, A2.Click, A21.Click, A1.Click
        INDEXER = 5
        fretcolor()
    End Sub
    Private Sub Bb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb6.Click, Bb5.Click, Bb4.Click, Bb41.Click, Bb3.Click, Bb2.Click, Bb21.Click, Bb1.Click
        INDEXER = 6
        fretcolor()
    End Sub
    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B6.Click, B5.Click, B51.Click, B4.Click, B3.Click, B2.Click, B21.Click, B1.Click
        INDEXER = 7
        fretcolor()
    End Sub
    Private Sub C6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C6.Click, C5.Click, C51.Click, C4.Click, C3.Click, C2.Click, C21.Click, C1.Click
        INDEXER = 8
        fretcolor()
    End Sub
    Private Sub Db6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db6.Click, Db5.Click, Db51.Click, Db4.Click, Db3.Click, Db2.Click, Db1.Click
        INDEXER = 9
        fretcolor()
    End Sub
    Private Sub D6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D6.Click, D5.Click, D51.Click, D4.Click, D3.Click, D31.Click, D2.Click, D1.Click
        INDEXER = 10
        fretcolor()
    End Sub
    Private Sub Eb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb6.Click, Eb5.Click, Eb4.Click, Eb3.Click, Eb31.Click, Eb2.Click, Eb1.Click
        INDEXER = 11
        fretcolor()
    End Sub
    Private Sub AddChord_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

    End Sub
    Private Sub AddChord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.GFW

        ' Int truncates, so a form 1000 pixels wide gives 0.0486 * 1000 = 48.6 and a width of 48.
        PictureBox8.Width = Int(0.0486 * Width)

        PictureBox4.Width() = PictureBox8.Width
        Fretboard.Width = 560
        ' Double-buffered user painting with a redraw on every resize lets the form repaint in one
        ' pass instead of drawing control by control.
        Me.SetStyle(ControlStyles.UserPaint Or _
     ControlStyles.AllPaintingInWmPaint Or _
     ControlStyles.ResizeRedraw Or _
     ControlStyles.DoubleBuffer, True)
        HelpProvider1.HelpNamespace = fAppdata & "\data\GuitarFreakWorkstation.chm"

        ' Runs before the loops below, which read fretArray(0) to fretArray(95).
        SetControlArray()
        spec = ""
        Dim trl As Integer
        Dim fretboard_becon1 As Control

        Dim xx As Integer
        ' Snapshot of each cell's note name, taken before rootnote_change blanks and relabels the
        ' cells; later lookups stay correct however the visible labels change.
        For xx = 0 To 95
            addchordfretboardnotes(xx) = fretArray(xx).Text
        Next
        ' Every child of Fretboard gets the same ToolTiper hover handler.
        For Each fretboard_becon1 In Fretboard.Controls


            AddHandler fretboard_becon1.MouseHover, AddressOf ToolTiper


        Next

        num_notes = 0

        notespeed = 60000
        tempo = 120

        ' A Vfretboard1 value of 0 marks a cell as not part of the chord; surffretboard sets it to
        ' 1.
        For trl = 0 To 95
            Vfretboard1(trl) = 0
            fretArray(trl).Font = New Font("Nom", 9, FontStyle.Bold)
            Keylist.Items.Clear()
        Next
        ' keynames is read from index 1 to 20, matching the 1-to-20 key search in rootnote_change
        ' and cleannote.
        For trl = 1 To 20
            Keylist.Items.Add(keynames(trl))
        Next
        Keylist.Text = "C"
        ' The images must be assigned before rootnote_change runs, since it places rootcircle on
        ' the root cells.
        rootcircle = My.Resources.root_circle1
        notecircle = My.Resources.note_circle
        passingnote = My.Resources.passingnote_circle
        rootnote_change()
        populate_chordlist()


    End Sub

    Private Sub KeyList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Keylist_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged
        rootnote_change()
    End Sub

    Private Sub rootnote_change()
        Dim xc As String
        Dim xxy As String
        Dim x1 As Integer
        Dim keyindex As Integer
        ' Starts from a blank board, so marks from earlier degree boxes are removed too.
        For x1 = 0 To 95
            fretArray(x1).Text = ""
            fretArray(x1).Image = Nothing
        Next
        ' The last name matching Keylist.Text wins; with no match keyindex stays 0, and row 0 of
        ' keys is then used.
        For x1 = 1 To 20
            If keynames(x1) = Keylist.Text Then
                keyindex = x1
            End If
        Next

        Dim x2 As Integer
        Dim B As Integer
        ' Every cell is checked against all seven scale spellings; if several match, the later
        ' degree's spelling is the one left on the cell.
        For x2 = 0 To 95

            xxy = addchordfretboardnotes(x2)
            For x1 = 1 To 7

                xc = keys(keyindex, x1)
                If SameNote(xc, xxy) = "Y" Then
                    fretArray(B).Text = xc
                    ' With the enharmonic box ticked, a spelling ending in "x" is replaced by the
                    ' cell's own snapshot name.
                    If EnharmonicCheckbox.Checked = True And Microsoft.VisualBasic.Right(xc, 1) = "x" Then fretArray(B).Text = xxy
                End If


            Next
            ' B starts at 0 and rises once per pass, so it always equals x2.
            B = B + 1
        Next

        ' Exact string equality: only cells whose label is spelled like the key name get the root
        ' circle, e.g. with key C, cells labelled "C".
        For x1 = 0 To 95
            If fretArray(x1).Text = Keylist.Text Then
                fretArray(x1).Image = rootcircle
            End If
        Next
    End Sub

    Private Sub EnharmonicCheckbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnharmonicCheckbox.CheckedChanged

    End Sub

    ''' <summary>
    ''' dgree is a degree string such as "b3" or "#11"; the enharmonic box decides whether
    ''' Chord_degree is asked for the "Y" or the "N" spelling.
    ''' </summary>
    Private Sub surffretboard(ByVal dgree)
        Dim xc As String = ""
        Dim xxy As String
        Dim Trl As Integer = 0
        Dim sst As String = ""
        If EnharmonicCheckbox.Checked = True Then
            xc = Chord_degree(Keylist.Text, dgree, "Y")
        End If
        If EnharmonicCheckbox.Checked = False Then
            xc = Chord_degree(Keylist.Text, dgree, "N")
        End If

        Trl = 0
        ' Each cell whose snapshot note is the degree's note gets notecircle, a Vfretboard1 value
        ' of 1 and the degree's spelling as its label.
        For Trl = 0 To 95
            xxy = addchordfretboardnotes(Trl)
            If Module1.SameNote(xc, xxy) = "Y" Then
                fretArray(Trl).Image = notecircle
                Vfretboard1(Trl) = 1
                fretArray(Trl).Text = xc

            End If
        Next
    End Sub
    ''' <summary>
    ''' Undoes surffretboard for one degree, then relabels the key as rootnote_change does, but
    ''' without blanking the board first.
    ''' </summary>
    Private Sub cleannote(ByVal dgree)
        Dim xy As String = ""
        Dim xxy As String
        Dim Trl As Integer = 0
        Dim keyindex As Integer
        If EnharmonicCheckbox.Checked = True Then
            xy = Chord_degree(Keylist.Text, dgree, "Y")
        End If
        If EnharmonicCheckbox.Checked = False Then
            xy = Chord_degree(Keylist.Text, dgree, "N")
        End If
        For Trl = 0 To 95
            xxy = addchordfretboardnotes(Trl)

            If SameNote(xy, xxy) = "Y" Then
                fretArray(Trl).Text = ""
                fretArray(Trl).Image = Nothing

                ' A value of 2 on a cleared cell also resets sp1 before the cell drops back to 0.
                If Vfretboard1(Trl) = 2 Then
                    sp1 = False
                End If
                Vfretboard1(Trl) = 0
            End If


        Next
        Dim Trl2 As Integer
        For Trl2 = 1 To 20
            If keynames(Trl2) = Keylist.Text Then
                keyindex = Trl2
            End If
        Next
        Dim sss As String = ""

        ' Cells of other ticked degrees keep their notecircle image, but any of them whose note is
        ' in the key has its Text rewritten with the scale spelling.
        For Trl = 0 To 95
            xxy = addchordfretboardnotes(Trl)

            For Trl2 = 1 To 7

                sss = keys(keyindex, Trl2)
                If SameNote(sss, xxy) = "Y" Then
                    fretArray(Trl).Text = sss
                    If EnharmonicCheckbox.Checked = True And Microsoft.VisualBasic.Right(sss, 1) = "x" Then fretArray(Trl).Text = xxy
                End If


            Next


        Next
        ' Restores the root circle on every cell now labelled with the key name, including ones
        ' just cleared.
        For Trl = 0 To 95
            If fretArray(Trl).Text = Keylist.Text Then
                fretArray(Trl).Image = rootcircle

            End If

        Next
    End Sub

    Private Sub twockbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' While fretclicker is True, ticking a box leaves the board unchanged, but unticking still
        ' clears the degree; the handlers below follow the same pattern with their own degree
        ' strings.
        If twobox.Checked = True Then
            If fretclicker = False Then surffretboard("2")


        Else
            cleannote("2")

        End If
    End Sub
    Private Sub Threeckbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Three.Checked = True Then
            If fretclicker = False Then surffretboard("3")


        Else
            cleannote("3")

        End If
    End Sub
    Private Sub FourBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Four.Checked = True Then
            If fretclicker = False Then surffretboard("4")

        Else
            cleannote("4")

        End If
    End Sub
    Private Sub FlatFiveCkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Four.Checked = True Then
            If fretclicker = False Then surffretboard("#4")

        Else

            cleannote("#4")

        End If
    End Sub
    Private Sub Fiveckbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Five.Checked = True Then

            If fretclicker = False Then surffretboard("5")

        Else
            cleannote("5")

        End If
    End Sub
    Private Sub FlatSevenCkbox_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Flat7.Checked = True Then
            If fretclicker = False Then surffretboard("#6")

        Else
            cleannote("#6")

        End If
    End Sub
    Private Sub SixBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Six.CheckedChanged

        If Six.Checked = True Then
            If fretclicker = False Then surffretboard("6")

        Else
            cleannote("6")

        End If
    End Sub
    Private Sub FlatTwo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flat9.CheckedChanged
        If Flat9.Checked = True Then

            If fretclicker = False Then surffretboard("b9")

        Else
            cleannote("b9")

        End If
    End Sub
    Private Sub Sharp9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sharp9.CheckedChanged
        If Sharp9.Checked = True Then
            If fretclicker = False Then surffretboard("#9")

        Else
            cleannote("#9")

        End If

    End Sub
    Private Sub Sharp4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sharp11.CheckedChanged
        If Sharp11.Checked = True Then

            If fretclicker = False Then surffretboard("#11")

        Else
            cleannote("#11")

        End If
    End Sub
    Private Sub Flat5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flat5.CheckedChanged
        If Flat5.Checked = True Then

            If fretclicker = False Then surffretboard("b5")

        Else
            cleannote("b5")

        End If
    End Sub
    Private Sub Sharp5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sharp5.CheckedChanged
        If Sharp5.Checked = True Then

            If fretclicker = False Then surffretboard("#5")

        Else
            cleannote("#5")

        End If
    End Sub
    Private Sub Flat6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flat6.CheckedChanged
        If Flat6.Checked = True Then

            If fretclicker = False Then surffretboard("b6")
        Else
            cleannote("b6")

        End If
    End Sub
    Private Sub FlatSevenCkBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flat7.CheckedChanged
        If Flat7.Checked = True Then

            If fretclicker = False Then surffretboard("b7")

        Else
            cleannote("b7")

        End If
    End Sub

    ''' <summary>
    ''' Vfretboard1 is zeroed first, then the boxes are unticked.
    ''' </summary>
    Private Sub Clearbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clearbtn.Click
        Dim QQ2 As Integer
        For QQ2 = 0 To 95
            Vfretboard1(QQ2) = 0
        Next
        ' Unticking a box that has a CheckedChanged handler runs cleannote for its degree; boxes
        ' already unticked raise nothing.
        twobox.Checked = False
        nine.Checked = False
        Flat9.Checked = False
        Three.Checked = False
        FlatThree.Checked = False
        Sharp9.Checked = False
        clearb3.Checked = False
        Four.Checked = False
        eleven.Checked = False
        Sharp11.Checked = False
        Flat5.Checked = False
        Clearb5.Checked = False
        Five.Checked = False
        Sharp5.Checked = False
        Flat6.Checked = False
        ClearS5.Checked = False
        Six.Checked = False
        Flat7.Checked = False
        Three.Checked = False
        Seven.Checked = False
        Thirteen.Checked = False
        clear2.Checked = False
        Clear4.Checked = False
        Clear6.Checked = False
        clear3.Checked = False
        Clear7.Checked = False
        Clearb7.Checked = False
        Clear5.Checked = False
        Clearb9.Checked = False
        ' Redraws the whole board from the snapshot, so the result does not depend on which
        ' cleannote calls ran above.
        rootnote_change()
    End Sub
    Private Sub FlatThree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatThree.CheckedChanged
        If FlatThree.Checked = True Then

            If fretclicker = False Then surffretboard("b3")

        Else
            cleannote("b3")

        End If
    End Sub
    Private Sub Label1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
    ''' <summary>
    ''' Walks the board and, for each light-blue cell whose note is not yet in z, records the note
    ''' and ticks the box for its degree in the current key.
    ''' </summary>
    Private Sub fretted_scale()
        Dim xc As String
        Dim xxy As String
        Dim I As Integer = 0
        Dim xyz As Integer = 0
        Dim diment As String


        For xyz = 0 To 95


            xxy = addchordfretboardnotes(xyz)

            If fretArray(xyz).BackColor = Color.LightBlue Then
                Dim sk As Boolean = False
                ' z(0) to z(12) are searched, so a note already stored, even from an earlier call,
                ' is skipped and ticks nothing again.
                For I = 0 To 12
                    If SameNote(z(I), xxy) = "Y" Then
                        sk = True

                    End If
                Next
                If sk = False Then
                    ' Shifts stored notes up one slot and puts the new note in z(1); z(0) is never
                    ' written here. With z(1)="A" and z(2)="", adding "C" gives z(1)="C",
                    ' z(2)="A"; whatever was in z(11) is overwritten by z(10) when z(10) is
                    ' filled.
                    For I = 11 To 1 Step -1
                        If I = 1 Then
                            z(I) = xxy
                        ElseIf z(I - 1) <> "" Then
                            z(I) = z(I - 1)
                        End If

                    Next
                    ' Deduce_degree turns the cell's note into a degree string relative to the
                    ' key, which selects the box below.
                    xc = Deduce_degree(Keylist.Text, xxy)
                    diment = xc
                    ' Ticking a box raises its CheckedChanged handler, which marks that degree
                    ' unless fretclicker is True; a degree string not listed here ticks nothing.
                    Select Case diment
                        Case "b9"
                            If Flat9.Checked = False Then Flat9.Checked = True
                        Case "2"
                            If twobox.Checked = False Then twobox.Checked = True
                        Case "9"
                            If nine.Checked = False Then nine.Checked = True
                        Case "#9"
                            If Sharp9.Checked = False Then Sharp9.Checked = True
                        Case "3"
                            If Three.Checked = False Then Three.Checked = True
                        Case "4"
                            If Four.Checked = False Then Four.Checked = True
                        Case "11"
                            If eleven.Checked = False Then eleven.Checked = True
                        Case "#11"
                            If Sharp11.Checked = False Then Sharp11.Checked = True
                        Case "5"
                            If Five.Checked = False Then Five.Checked = True
                        Case "6"
                            If Six.Checked = False Then Six.Checked = True
                        Case "13"
                            If Thirteen.Checked = False Then Thirteen.Checked = True
                        Case "7"
                            If Seven.Checked = False Then Seven.Checked = True
                        Case "b7"
                            If Flat7.Checked = False Then Flat7.Checked = True
                        Case "b3"
                            If FlatThree.Checked = False Then FlatThree.Checked = True
                        Case "b5"
                            If Flat5.Checked = False Then Flat5.Checked = True
                        Case "b6"

                            If Flat6.Checked = False Then Flat6.Checked = True
                        Case "#5"
                            If Sharp5.Checked = False Then Sharp5.Checked = True
                    End Select


                End If
            End If
        Next
    End Sub
End Class
