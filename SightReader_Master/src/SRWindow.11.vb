' Handles three events on the form: a key-name text box that redraws two key-signature picture
' boxes, and two checkable items that lay an overlay control over one of two picture boxes or hide
' it. When the key text changes, the handler first requires a Gat item or the Bassguitar option on
' SROptions to be checked and passes the key to accidentalsetup. It then picks a sharp or flat
' image, treble or bass. It sets a width for the key and moves timesig1 and timesig2 to start just
' after the two key boxes.
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

    Private Sub keybox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keybox.TextChanged
        ' In Visual Basic a String compared to Nothing with = is also True for the empty string,
        ' so clearing the box exits here without changing anything.
        If keybox.Text = Nothing Then
            Exit Sub
        End If
        ' With neither Gat item nor Bassguitar checked, the handler returns before
        ' accidentalsetup, so images, widths, time-signature positions and SROptions all stay as
        ' they were.
        If GatConcert.Checked = False And Gatnormal.Checked = False Then
            If SROptions.Bassguitar.Checked = False Then
                Exit Sub
            End If
        End If

        ' Runs with the raw text before any image is chosen, even for text that matches none of
        ' the cases below.
        accidentalsetup(keybox.Text)

        If GatConcert.Checked = True Or Gatnormal.Checked = True Then
            ' Only an exact listed key name changes the image; any other text leaves both images
            ' as they were. C and the sharp keys take the sharp image, while F and the flat keys
            ' take the flat image.
            Select Case keybox.Text
                Case "C"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "C#"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "D"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                ' D# and G# get an image here and in the bass block, but they have no case in the
                ' width Select further down, so their width keeps whatever the previous key set.
                Case "D#"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "E"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "F#"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "G"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "G#"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "A"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "B"
                    topkey.Image = My.Resources.trebsharps
                    Bottomkey.Image = My.Resources.trebsharps
                Case "F"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Gb"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Ab"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Bb"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Cb"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Db"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
                Case "Eb"
                    topkey.Image = My.Resources.trebleflats
                    Bottomkey.Image = My.Resources.trebleflats
            End Select
            ' On the Gat path both key boxes always start at x 31, and the time-signature
            ' positions computed at the end build on this.
            topkey.Left = 31
            Bottomkey.Left = 31
        End If


        ' If a Gat item and Bassguitar are both checked, this block runs after the one above and
        ' sets the bass-clef images over them. With only Bassguitar checked, Left is not reset to
        ' 31 and keeps its current value.
        If SROptions.Bassguitar.Checked = True Then
            Select Case keybox.Text
                Case "C"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "C#"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "D"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "D#"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "E"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "F#"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "G"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "G#"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "A"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "B"
                    topkey.Image = My.Resources.basssharps
                    Bottomkey.Image = My.Resources.basssharps
                Case "F"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Gb"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Ab"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Bb"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Cb"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Db"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
                Case "Eb"
                    topkey.Image = My.Resources.bassflats
                    Bottomkey.Image = My.Resources.bassflats
            End Select
            
        End If
        ' Widths rise in the same steps along both sequences: G, D, A, E, B, F#, C# and F, Bb, Eb,
        ' Ab, Db, Gb, Cb take 7, 15, 21, 29, 36, 43, 50. A sharp key and a flat key at the same
        ' step share a width, so G and F both get 7.
        Select Case keybox.Text
            Case "C"
                ' A width of 0 puts each time signature exactly at its key box's Left, so with a
                ' Gat item checked C places both at x 31.
                topkey.Width = 0
                Bottomkey.Width = 0
            Case "D"
                topkey.Width = 15
                Bottomkey.Width = 15
            Case "E"
                topkey.Width = 29
                Bottomkey.Width = 29
            Case "G"
                topkey.Width = 7
                Bottomkey.Width = 7
            Case "A"
                topkey.Width = 21
                Bottomkey.Width = 21
            Case "B"
                topkey.Width = 36
                Bottomkey.Width = 36
            Case "F#"
                topkey.Width = 43
                Bottomkey.Width = 43
            Case "C#"
                topkey.Width = 50
                Bottomkey.Width = 50
            Case "F"
                topkey.Width = 7
                Bottomkey.Width = 7
            Case "Bb"
                topkey.Width = 15
                Bottomkey.Width = 15
            Case "Eb"
                topkey.Width = 21
                Bottomkey.Width = 21
            Case "Ab"
                topkey.Width = 29
                Bottomkey.Width = 29
            Case "Db"
                topkey.Width = 36
                Bottomkey.Width = 36
            Case "Gb"
                topkey.Width = 43
                Bottomkey.Width = 43
            Case "Cb"
                topkey.Width = 50
                Bottomkey.Width = 50
        End Select
        ' For example, with a Gat item checked and key E, the width is 29 and Left is 31, so
        ' timesig1.Left becomes 60; timesig2 is computed the same way from Bottomkey.
        timesig1.Left = topkey.Left + topkey.Width
        timesig2.Left = Bottomkey.Left + Bottomkey.Width
        ' Reached on every change that passes the early exits, so SROptions is shown again each
        ' time a valid key is entered.
        SROptions.Show()

    End Sub
    ''' <summary>
    ''' Reads CurtainLeft.Checked as it stands when Click is handled. When it is checked, CurtainL
    ''' exactly covers PictureBox1; otherwise CurtainL is hidden.
    ''' </summary>
    Private Sub CurtainLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurtainLeft.Click
        If CurtainLeft.Checked = False Then
            ' Shrinks the overlay to 20 by 20 and moves it to x 1024, y 100 before hiding it, so
            ' it no longer takes up PictureBox1's area.
            CurtainL.Width = 20
            CurtainL.Height = 20
            CurtainL.Left = 1024
            CurtainL.Top = 100
            CurtainL.Visible = False
        Else
            ' Size and Location are copied when the item is checked, so if PictureBox1 later moves
            ' or resizes, the overlay will not follow until it is toggled again.
            CurtainL.Size = PictureBox1.Size
            CurtainL.Location = PictureBox1.Location
            CurtainL.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the left-curtain handler, using CurtainR and PictureBox2 with the same 20 by 20 size
    ''' and the same 1024, 100 position when hidden.
    ''' </summary>
    Private Sub CurtainRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurtainRight.Click
        If CurtainRight.Checked = False Then
            CurtainR.Width = 20
            CurtainR.Height = 20
            CurtainR.Left = 1024
            CurtainR.Top = 100
            CurtainR.Visible = False
        Else
            ' Copies PictureBox2's current bounds so CurtainR covers exactly that box, and only at
            ' the moment the item is checked.
            CurtainR.Size = PictureBox2.Size
            CurtainR.Location = PictureBox2.Location
            CurtainR.Visible = True
        End If
    End Sub
End Class
