''' <summary>
''' Lets the user pick a chord root and chord type, and, only while chordchoicewindow equals
''' "BigQC", copies each pick into the matching QuickChords control; Button1 closes the form.
''' </summary>
Public Class chordchooser

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Filling chordtype on Load means its items exist before the user can make a selection.
        AddHandler Load, AddressOf chordchooser_Load
    End Sub

    Private Sub chordchooser_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Lists the chord names, row 1 on, as QuickChords' chord list holds them.
        listnames(chordtype.Items, chords)
    End Sub

    Private Sub Rootchoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rootchoice.SelectedIndexChanged
        ' For any other chordchoicewindow value, changing the selection affects nothing outside
        ' this form.
        If chordchoicewindow = "BigQC" Then
            QuickChords.Keylist.Text = Rootchoice.SelectedItem
        End If
       
    End Sub

    Private Sub chordtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chordtype.SelectedIndexChanged
        If chordchoicewindow = "BigQC" Then
            QuickChords.Chordslistbox.Text = chordtype.SelectedItem
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

 
End Class
