Partial Public Class BassInvertor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Choosing a saved pattern passes the shared loader this form's own fret controls, the FA2 and
    ''' Vfretboard111xy arrays, the key list and the root-circle controls. AddressOf wraps
    ''' rootnote_change and getsounds as delegates, so the loader gets this form's own methods along
    ''' with its data.
    ''' </summary>
    Private Sub Saved_listbox_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Saved_listbox.SelectedIndexChanged
        loadpattern(Saved_listbox, saved_scale, Keylist, fretArray, FA2, Vfretboard111xy, notecircle, circleroot, CircleCheckBox1, AddressOf rootnote_change, AddressOf getsounds)
    End Sub

    Private Sub Save_button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_button.Click
        ' The file name includes instrum. With the 5 string board loaded the pattern goes to
        ' saved_5bassinvertor.swc, and with the 4 string board to saved_4bassinvertor.swc, so each
        ' board type keeps its own saved list. Which file is used depends on the value instrum
        ' holds when Save is pressed, and each board button sets that value.
        savepattern(saved_scale, Saved_textbox, Keylist, Vfretboard111xy, Saved_listbox, "saved_" & instrum & "bassinvertor.swc")
    End Sub

    Private Sub Delete_button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        ' The name is built exactly as in the save handler, so a delete acts on the file of the
        ' board now loaded. A pattern saved while another board was loaded is in a different file.
        deletepattern(Saved_listbox, saved_scale, "saved_" & instrum & "bassinvertor.swc")
    End Sub

    ''' <summary>
    ''' Choosing a scale rebuilds the board in a fixed order: wipe the markers and images,
    ''' Clean_Board, set the font, rootnote_change, then loadscale.
    ''' </summary>
    Private Sub ScaleListBox_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleListBox.SelectedIndexChanged
        Dim m As Integer = 1


        Dim b As Integer
        Dim d As Integer = 2

        ' Markers and images are wiped for all 138 frets before Clean_Board and loadscale run.
        For b = 0 To 137
            Vfretboard11(b) = 0
            fretArray(b).Image = Nothing
        Next

        Clean_Board()

        ' Every scale selection builds a new Font object and sets NameText to 15.75 point bold
        ' Arial.
        NameText.Font = New Drawing.Font("Arial", 15.75, FontStyle.Bold)

        ' rootnote_change is called before loadscale, once the board has been wiped.
        rootnote_change()
        ' loadscale runs last, so it starts from a board whose markers and images were just
        ' cleared and after rootnote_change has already run.
        loadscale()

    End Sub

    ''' <summary>
    ''' Each fret handler stores its own control name in clicko before calling add_marker, which
    ''' takes no arguments. A name gives the note letter, the string number, and a trailing 1 for
    ''' the note's second appearance on that string. So string 6 runs E6 to Eb6 and then E61 to D61,
    ''' 23 frets in all.
    ''' </summary>
    Private Sub F6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6.Click
        clicko = "F6"
        ' clicko is a field, not a local or a parameter, so after this call it still holds "F6"
        ' until the next fret click or other code changes it.
        add_marker()

    End Sub

    ''' <summary>
    ''' The shared showsaved routine gets the button that was clicked together with the saved list,
    ''' the save and delete buttons and the name box.
    ''' </summary>
    Private Sub SavedControl_button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedControl_button.Click
        showsaved(SavedControl_button, Saved_listbox, Save_button, Delete_button, Saved_textbox)
    End Sub

    ''' <summary>
    ''' E6 is the first name of string 6. The handlers from E6 through Eb6 cover its first twelve
    ''' frets, one semitone apart, E F Gb G Ab A Bb B C Db D Eb.
    ''' </summary>
    Private Sub E6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E6.Click
        clicko = "E6"
        add_marker()

    End Sub

    Private Sub Gb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb6.Click
        clicko = "Gb6"
        add_marker()

    End Sub

    Private Sub G6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G6.Click
        clicko = "G6"
        add_marker()

    End Sub

    Private Sub Ab6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab6.Click
        clicko = "Ab6"
        add_marker()

    End Sub

    Private Sub A6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A6.Click
        clicko = "A6"
        add_marker()

    End Sub

    Private Sub Bb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb6.Click
        clicko = "Bb6"
        add_marker()

    End Sub

    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B6.Click
        clicko = "B6"
        add_marker()
    End Sub

    Private Sub C6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C6.Click
        clicko = "C6"
        add_marker()

    End Sub

    Private Sub Db6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db6.Click
        clicko = "Db6"
        add_marker()

    End Sub

    Private Sub D6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D6.Click
        clicko = "D6"
        add_marker()

    End Sub

    Private Sub Eb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb6.Click
        clicko = "Eb6"
        add_marker()

    End Sub

    ''' <summary>
    ''' E61 starts the second run on string 6: the same letters again with a trailing 1, from E61 to
    ''' D61. That is eleven names, which with the twelve above gives 23.
    ''' </summary>
    Private Sub E61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E61.Click
        clicko = "E61"
        add_marker()

    End Sub

    Private Sub F61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F61.Click
        clicko = "F61"
        add_marker()

    End Sub

    Private Sub Gb61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb61.Click
        clicko = "Gb61"
        add_marker()

    End Sub

    Private Sub G61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G61.Click
        clicko = "G61"
        add_marker()

    End Sub

    Private Sub Ab61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab61.Click
        clicko = "Ab61"
        add_marker()

    End Sub

    Private Sub A61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A61.Click
        clicko = "A61"
        add_marker()

    End Sub

    Private Sub Bb61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb61.Click
        clicko = "Bb61"
        add_marker()

    End Sub

    Private Sub B61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B61.Click
        clicko = "B61"
        add_marker()

    End Sub

    Private Sub C61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C61.Click
        clicko = "C61"
        add_marker()

    End Sub

    Private Sub Db61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db61.Click
        clicko = "Db61"
        add_marker()

    End Sub

    Private Sub D61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D61.Click
        clicko = "D61"
        add_marker()

    End Sub

    ''' <summary>
    ''' String 5 begins here with B5. Its first run goes from B5 to Bb5, and as on string 6, twelve
    ''' plain names are followed by eleven that end in 1.
    ''' </summary>
    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B5.Click
        clicko = "B5"
        add_marker()
    End Sub

    Private Sub C5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C5.Click
        clicko = "C5"
        add_marker()

    End Sub

    Private Sub Db5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db5.Click
        clicko = "Db5"
        add_marker()

    End Sub

    Private Sub D5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D5.Click
        clicko = "D5"
        add_marker()

    End Sub

    Private Sub Eb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb5.Click
        clicko = "Eb5"
        add_marker()

    End Sub

    Private Sub E5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E5.Click
        clicko = "E5"
        add_marker()

    End Sub

    Private Sub F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F5.Click
        clicko = "F5"
        add_marker()

    End Sub

    Private Sub Gb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb5.Click
        clicko = "Gb5"
        add_marker()

    End Sub

    Private Sub G5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G5.Click
        clicko = "G5"
        add_marker()

    End Sub

    Private Sub Ab5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab5.Click
        clicko = "Ab5"
        add_marker()

    End Sub

    Private Sub A5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A5.Click
        clicko = "A5"
        add_marker()

    End Sub

    Private Sub Bb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb5.Click
        clicko = "Bb5"
        add_marker()

    End Sub

    ''' <summary>
    ''' B51 repeats the string's opening letter with the trailing 1. This run stops at A51, one
    ''' short of a full octave, so the string has 23 names.
    ''' </summary>
    Private Sub B51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B51.Click
        clicko = "B51"
        add_marker()

    End Sub

    Private Sub C51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C51.Click
        clicko = "C51"
        add_marker()

    End Sub

    Private Sub Db51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db51.Click
        clicko = "Db51"
        add_marker()

    End Sub

    Private Sub D51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D51.Click
        clicko = "D51"
        add_marker()

    End Sub

    Private Sub Eb51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb51.Click
        clicko = "Eb51"
        add_marker()

    End Sub

    Private Sub E51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E51.Click
        clicko = "E51"
        add_marker()

    End Sub

    Private Sub F51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F51.Click
        clicko = "F51"
        add_marker()

    End Sub

    Private Sub Gb51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb51.Click
        clicko = "Gb51"
        add_marker()

    End Sub

    Private Sub G51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G51.Click
        clicko = "G51"
        add_marker()

    End Sub

    Private Sub Ab51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab51.Click
        clicko = "Ab51"
        add_marker()

    End Sub

    Private Sub A51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A51.Click
        clicko = "A51"
        add_marker()
    End Sub

    ''' <summary>
    ''' String 4 starts at G4 and runs from G4 to Gb4, then from G41 to F41, again 12 plus 11 names.
    ''' </summary>
    Private Sub G4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G4.Click
        clicko = "G4"
        add_marker()

    End Sub

    Private Sub Ab4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab4.Click
        clicko = "Ab4"
        add_marker()

    End Sub

    Private Sub A4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A4.Click
        clicko = "A4"
        add_marker()
    End Sub

    Private Sub Bb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb4.Click
        clicko = "Bb4"
        add_marker()

    End Sub

    Private Sub B4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B4.Click
        clicko = "B4"
        add_marker()

    End Sub

    Private Sub C4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C4.Click
        clicko = "C4"
        add_marker()

    End Sub

    Private Sub Db4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db4.Click
        clicko = "Db4"
        add_marker()

    End Sub

    Private Sub D4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D4.Click
        clicko = "D4"
        add_marker()

    End Sub

    Private Sub Eb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb4.Click
        clicko = "Eb4"
        add_marker()

    End Sub

    Private Sub E4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E4.Click
        clicko = "E4"
        add_marker()

    End Sub

    Private Sub F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F4.Click
        clicko = "F4"
        add_marker()

    End Sub

    Private Sub Gb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb4.Click
        clicko = "Gb4"
        add_marker()

    End Sub

    ''' <summary>
    ''' G41 opens the second run of string 4, which ends at F41.
    ''' </summary>
    Private Sub G41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G41.Click
        clicko = "G41"
        add_marker()

    End Sub

    Private Sub Ab41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab41.Click
        clicko = "Ab41"
        add_marker()

    End Sub

    Private Sub A41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A41.Click
        clicko = "A41"
        add_marker()

    End Sub

    Private Sub Bb41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb41.Click
        clicko = "Bb41"
        add_marker()

    End Sub

    Private Sub B41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B41.Click
        clicko = "B41"
        add_marker()

    End Sub

    Private Sub C41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C41.Click
        clicko = "C41"
        add_marker()

    End Sub

    Private Sub Db41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db41.Click
        clicko = "Db41"
        add_marker()

    End Sub

    Private Sub D41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D41.Click
        clicko = "D41"
        add_marker()

    End Sub

    Private Sub Eb41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb41.Click
        clicko = "Eb41"
        add_marker()

    End Sub

    Private Sub E41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E41.Click
        clicko = "E41"
        add_marker()

    End Sub

    Private Sub F41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F41.Click
        clicko = "F41"
        add_marker()

    End Sub


    ''' <summary>
    ''' String 3 starts at D3 and runs from D3 to Db3, then from D31 to C31.
    ''' </summary>
    Private Sub D3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D3.Click
        clicko = "D3"
        add_marker()

    End Sub

    Private Sub Eb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb3.Click
        clicko = "Eb3"
        add_marker()

    End Sub

    Private Sub E3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E3.Click
        clicko = "E3"
        add_marker()

    End Sub

    Private Sub F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F3.Click
        clicko = "F3"
        add_marker()

    End Sub

    Private Sub Gb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb3.Click
        clicko = "Gb3"
        add_marker()

    End Sub

    Private Sub G3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G3.Click
        clicko = "G3"
        add_marker()

    End Sub

    Private Sub Ab3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab3.Click
        clicko = "Ab3"
        add_marker()

    End Sub

    Private Sub A3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A3.Click
        clicko = "A3"
        add_marker()

    End Sub

    Private Sub Bb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb3.Click
        clicko = "Bb3"
        add_marker()

    End Sub

    Private Sub B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.Click
        clicko = "B3"
        add_marker()

    End Sub

    Private Sub C3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C3.Click
        clicko = "C3"
        add_marker()

    End Sub

    Private Sub Db3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db3.Click
        clicko = "Db3"
        add_marker()

    End Sub

    ''' <summary>
    ''' D31 opens the second run of string 3, which ends at C31.
    ''' </summary>
    Private Sub D31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D31.Click
        clicko = "D31"
        add_marker()

    End Sub

    Private Sub Eb31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb31.Click
        clicko = "Eb31"
        add_marker()

    End Sub

    Private Sub E31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E31.Click
        clicko = "E31"
        add_marker()

    End Sub

    Private Sub F31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F31.Click
        clicko = "F31"
        add_marker()

    End Sub

    Private Sub Gb31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb31.Click
        clicko = "Gb31"
        add_marker()

    End Sub

    Private Sub G31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G31.Click
        clicko = "G31"
        add_marker()

    End Sub

    Private Sub Ab31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab31.Click
        clicko = "Ab31"
        add_marker()

    End Sub

    Private Sub A31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A31.Click
        clicko = "A31"
        add_marker()

    End Sub

    Private Sub Bb31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb31.Click
        clicko = "Bb31"
        add_marker()

    End Sub

    Private Sub B31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B31.Click
        clicko = "B31"
        add_marker()

    End Sub

    Private Sub C31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C31.Click
        clicko = "C31"
        add_marker()

    End Sub


    ''' <summary>
    ''' String 2 starts at A2 and runs from A2 to Ab2, then from A21 to G21.
    ''' </summary>
    Private Sub A2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A2.Click
        clicko = "A2"
        add_marker()

    End Sub

    Private Sub Bb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb2.Click
        clicko = "Bb2"
        add_marker()

    End Sub

    Private Sub B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B2.Click
        clicko = "B2"
        add_marker()

    End Sub

    Private Sub C2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2.Click
        clicko = "C2"
        add_marker()

    End Sub

    Private Sub Db2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db2.Click
        clicko = "Db2"
        add_marker()

    End Sub

    Private Sub D2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2.Click
        clicko = "D2"
        add_marker()

    End Sub

    Private Sub Eb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb2.Click
        clicko = "Eb2"
        add_marker()
    End Sub

    Private Sub E2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E2.Click
        clicko = "E2"
        add_marker()

    End Sub

    Private Sub F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F2.Click
        clicko = "F2"
        add_marker()

    End Sub

    Private Sub Gb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb2.Click
        clicko = "Gb2"
        add_marker()

    End Sub

    Private Sub G2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G2.Click
        clicko = "G2"
        add_marker()

    End Sub

    Private Sub Ab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab2.Click
        clicko = "Ab2"
        add_marker()

    End Sub

    ''' <summary>
    ''' A21 opens the second run of string 2, which ends at G21.
    ''' </summary>
    Private Sub A21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A21.Click
        clicko = "A21"
        add_marker()

    End Sub

    Private Sub Bb21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb21.Click
        clicko = "Bb21"
        add_marker()

    End Sub

    Private Sub B21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B21.Click
        clicko = "B21"
        add_marker()

    End Sub

    Private Sub C21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C21.Click
        clicko = "C21"
        add_marker()

    End Sub

    Private Sub Db21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db21.Click
        clicko = "Db21"
        add_marker()

    End Sub

    Private Sub D21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D21.Click
        clicko = "D21"
        add_marker()

    End Sub

    Private Sub Eb21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb21.Click
        clicko = "Eb21"
        add_marker()

    End Sub

    Private Sub E21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E21.Click
        clicko = "E21"
        add_marker()

    End Sub

    Private Sub F21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F21.Click
        clicko = "F21"
        add_marker()

    End Sub

    Private Sub Gb21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb21.Click
        clicko = "Gb21"
        add_marker()

    End Sub

    Private Sub G21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G21.Click
        clicko = "G21"
        add_marker()

    End Sub

    ''' <summary>
    ''' String 1 starts at E1 and runs from E1 to Eb1, then from E11 to D11. Six strings of 23 names
    ''' each give the 138 frets, indexes 0 to 137, that the board loops below walk through.
    ''' </summary>
    Private Sub E1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E1.Click
        clicko = "E1"
        add_marker()

    End Sub

    Private Sub F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1.Click
        clicko = "F1"
        add_marker()

    End Sub

    Private Sub Gb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb1.Click
        clicko = "Gb1"
        add_marker()

    End Sub

    Private Sub G1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G1.Click
        clicko = "G1"
        add_marker()

    End Sub

    Private Sub Ab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab1.Click
        clicko = "Ab1"
        add_marker()

    End Sub

    Private Sub A1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A1.Click
        clicko = "A1"
        add_marker()

    End Sub

    Private Sub Bb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb1.Click
        clicko = "Bb1"
        add_marker()

    End Sub

    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        clicko = "B1"
        add_marker()

    End Sub

    Private Sub C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1.Click
        clicko = "C1"
        add_marker()

    End Sub

    Private Sub Db1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db1.Click
        clicko = "Db1"
        add_marker()

    End Sub

    Private Sub D1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1.Click
        clicko = "D1"
        add_marker()

    End Sub

    Private Sub Eb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eb1.Click
        clicko = "Eb1"
        add_marker()

    End Sub

    ''' <summary>
    ''' E11 is the second E on string 1. It follows the same letter, string and trailing 1 rule as
    ''' the others, so the 11 here is the string digit 1 plus the repeat 1.
    ''' </summary>
    Private Sub E11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E11.Click
        clicko = "E11"
        add_marker()

    End Sub

    Private Sub F11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F11.Click
        clicko = "F11"
        add_marker()

    End Sub

    Private Sub Gb11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb11.Click
        clicko = "Gb11"
        add_marker()

    End Sub

    Private Sub G11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G11.Click
        clicko = "G11"
        add_marker()

    End Sub

    Private Sub Ab11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab11.Click
        clicko = "Ab11"
        add_marker()

    End Sub

    Private Sub A11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A11.Click
        clicko = "A11"
        add_marker()

    End Sub

    Private Sub Bb11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bb11.Click
        clicko = "Bb11"
        add_marker()

    End Sub

    Private Sub B11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B11.Click
        clicko = "B11"
        add_marker()

    End Sub

    Private Sub C11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C11.Click
        clicko = "C11"
        add_marker()

    End Sub

    Private Sub Db11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Db11.Click
        clicko = "Db11"
        add_marker()
    End Sub

    Private Sub D11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D11.Click
        clicko = "D11"
        add_marker()

    End Sub


    ''' <summary>
    ''' Switches to the 5 string board. It reloads the note letters for all 138 frets from the 5
    ''' string file, sets the background and transpose, then refreshes the saved list and the root.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' tarray(137) has 138 slots, indexes 0 to 137, which match fretArray and the 6 × 23 fret
        ' names handled above.
        Dim tarray(137) As String
        Dim x As Integer
        ' instrum is set before anything is read. The transpose lines below, and any later save or
        ' delete whose file name contains instrum, therefore already see 5.
        instrum = 5
        ' The file must supply at least 138 items, one per fret in string order; fewer makes Input
        ' fail at end of file. File number 1 must not already be open here.
        FileOpen(1, Fappdata & "\data\5BassNotes3.swc", OpenMode.Input)
        For x = 0 To 137
            ' Input reads the next comma- or line-separated field of a file written with the VB
            ' Write or WriteLine statements, one per pass. So field x of the file goes to fret x.
            Input(1, tarray(x))
            ' FA2 is cleared while reading, so no state from the previous board survives the
            ' switch.
            FA2(x, 1) = "0"
            ' Every fret is enabled again here, which undoes the disabling of frets 92 to 137 done
            ' by the 4 string handler.
            fretArray(x).Enabled = True
        Next
        ' File number 1 is a fixed number, not one taken from FreeFile. It is closed right after
        ' reading so the next board switch can open it again.
        FileClose(1)

        ' The chosen image is kept in the board field as well as being set as the fretboard
        ' background.
        board = My.Resources.fiveBasslongfretboard
        Fretboard.BackgroundImage = board
        ' Letters are copied from tarray only after the file is closed. If a read throws partway
        ' through, the fret letters from the previous board stay on screen.
        For x = 0 To 137


            'LETTERS
            fretArray(x).Text = tarray(x)

            ' "-" in the notes file marks a fret with no note, and it is shown blank.
            If fretArray(x).Text = "-" Then

                fretArray(x).Text = ""
            End If

        Next

        For x = 0 To 137
            ' addscalefretboardnotes is copied after the "-" entries are blanked, so it holds the
            ' note letters of the board just loaded.
            addscalefretboardnotes(x) = fretArray(x).Text
        Next


        ' Counting 23 frets per string from index 0, indexes 80 to 91 are the last twelve of the
        ' fourth string block (69 to 91), and 92 to 95 are the first four of the fifth (92 to
        ' 114).
        For x = 80 To 95
            fretArray(x).Enabled = True
        Next


        ' instrum was set to 5 above, so only the -17 line takes effect. The same three lines
        ' appear in each board handler.
        If instrum = 4 Then transpose = -12
        If instrum = 5 Then transpose = -17
        If instrum = 6 Then transpose = -17


        ' populate_savedlist and rootnote_change come last, after instrum, the fret letters,
        ' addscalefretboardnotes and transpose have all been set for the new board.
        populate_savedlist()
        rootnote_change()
    End Sub

    ''' <summary>
    ''' Switches to the 4 string board. It loads the note letters the same way, then disables the
    ''' two strings this bass does not have.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim tarray(137) As String
        Dim x As Integer
        ' With instrum at 4, saves and deletes after this switch use saved_4bassinvertor.swc.
        instrum = 4
        ' Same format as the other notes files: at least 138 items in string order, with "-" for
        ' an empty fret.
        FileOpen(1, Fappdata & "\data\4BassNotes3.swc", OpenMode.Input)
        For x = 0 To 137
            ' All 138 items are read even though only the first 92 frets stay enabled, so the 4
            ' string file still has to supply 138 entries.
            Input(1, tarray(x))
            FA2(x, 1) = 0
            ' All frets are enabled first, and the loop further down turns 92 to 137 off again. If
            ' the two loops were swapped, the missing strings would stay clickable.
            fretArray(x).Enabled = True
        Next
        FileClose(1)

        ' The 4 string board shows its own image, also kept in board.
        board = My.Resources.fourBasslongfretboard2
        Fretboard.BackgroundImage = board
        For x = 0 To 137


            'LETTERS
            fretArray(x).Text = tarray(x)

            ' The "-" test runs right after each text is set, so a placeholder never stays as a
            ' fret's text.
            If fretArray(x).Text = "-" Then

                fretArray(x).Text = ""
            End If

        Next

        For x = 0 To 137
            ' This copy is taken before frets 92 to 137 are disabled. Disabling does not change a
            ' control's text, so those entries still hold the letters read from the file.
            addscalefretboardnotes(x) = fretArray(x).Text
        Next

        ' 92 is 4 strings × 23 frets, so indexes 92 to 137 are the fifth and sixth strings, which
        ' a 4 string bass does not have.
        For x = 92 To 137
            ' A disabled control raises no Click event, so the fret handlers for these controls do
            ' not set clicko or call add_marker on this board.
            fretArray(x).Enabled = False
        Next

        ' instrum is 4 here, so transpose becomes -12.
        If instrum = 4 Then transpose = -12
        If instrum = 5 Then transpose = -17
        If instrum = 6 Then transpose = -17


        ' The closing order is the same as for the other board buttons: the saved list and the
        ' root are refreshed once the new board is complete.
        populate_savedlist()
        rootnote_change()
    End Sub

    ''' <summary>
    ''' Switches to the 6 string board. All 138 frets stay enabled.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim tarray(137) As String
        Dim x As Integer
        ' instrum = 6 gives transpose -17 below and makes saves and deletes use the file name
        ' saved_6bassinvertor.swc.
        instrum = 6
        ' Same format as the other notes files: at least 138 items in string order, with "-" for
        ' an empty fret.
        FileOpen(1, Fappdata & "\data\6BassNotes3.swc", OpenMode.Input)
        For x = 0 To 137
            ' The 6 string layout is read the same way, 138 items into tarray, with FA2(x, 1)
            ' reset for each fret as it goes.
            Input(1, tarray(x))
            FA2(x, 1) = "0"
            ' Re-enabling matters here as well. After the 4 string board, frets 92 to 137 are
            ' still disabled, and this handler has no other loop that turns them on.
            fretArray(x).Enabled = True
        Next
        FileClose(1)

        ' Basslongfretboard is the image for this board; the 4 and 5 string boards each use their
        ' own image.
        board = My.Resources.Basslongfretboard
        Fretboard.BackgroundImage = board
        For x = 0 To 137


            'LETTERS
            fretArray(x).Text = tarray(x)

            If fretArray(x).Text = "-" Then

                fretArray(x).Text = ""
            End If

        Next

        For x = 0 To 137
            ' addscalefretboardnotes ends up holding the same 138 letters as the fret controls,
            ' blanks included.
            addscalefretboardnotes(x) = fretArray(x).Text
        Next


        ' instrum is 6 here, so transpose becomes -17, the same as the 5 string board.
        If instrum = 4 Then transpose = -12
        If instrum = 5 Then transpose = -17
        If instrum = 6 Then transpose = -17


        ' These run last, after every per-board value has been set, as in the other two board
        ' handlers.
        populate_savedlist()
        rootnote_change()
    End Sub


    ''' <summary>
    ''' Choosing a chord follows the scale handler's steps but finishes with loadchord instead of
    ''' loadscale.
    ''' </summary>
    Private Sub Chordslistbox_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chordslistbox.SelectedIndexChanged

        Dim m As Integer = 1
        Dim b, d As Integer

        d = 2


        ' Here Clean_Board runs before the wipe loop, the reverse of the scale list handler; both
        ' wipe the same arrays.
        Clean_Board()

        ' The wipe covers every index from 0 to 137 whatever board is loaded, including the frets
        ' the 4 string board disables.
        For b = 0 To 137
            Vfretboard11(b) = 0 'orig marker
            fretArray(b).Image = Nothing
        Next


        ' rootnote_change is called before loadchord, the same order as for scales.
        rootnote_change() 'orig marker


        ' loadchord runs last, after the board has been cleared and rootnote_change has run.
        loadchord()

    End Sub



    ''' <summary>
    ''' A key change runs only Clean_Board and rootnote_change. loadscale and loadchord are not
    ''' called here, so this handler does not itself redraw the chosen scale or chord in the new
    ''' key.
    ''' </summary>
    Private Sub Keylist_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keylist.SelectedIndexChanged
        ' Clean_Board runs before rootnote_change, the same order as in the scale and chord
        ' handlers.
        Clean_Board()

        rootnote_change()

    End Sub



    ''' <summary>
    ''' The clear button calls only Clean_Board. It does not zero Vfretboard11, clear the fret
    ''' images or call rootnote_change the way the scale and chord handlers do.
    ''' </summary>
    Private Sub ClearButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        Clean_Board()

    End Sub

End Class
