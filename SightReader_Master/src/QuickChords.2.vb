Imports System
Imports Microsoft.Win32
Imports System.io
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    Private Sub QuickChords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cntr As Control
        Dim i As Integer
        'icons
        Me.Icon = My.Resources.GFW
        ' Int truncates the result. For example, a form 1000 pixels wide gives 0.0486 * 1000 =
        ' 48.6, so the width becomes 48.
        PictureBox17.Width = Int(0.0486 * Me.Width)
        PictureBox16.Width = PictureBox17.Width
        Dim ControlStyleFlags As ControlStyles
        ControlStyleFlags = ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or _
                            ControlStyles.DoubleBuffer Or ControlStyles.UserPaint
        Me.SetStyle(ControlStyleFlags, True)
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        ' keynames is read from index 1 to 20, so index 0 is never listed.
        For i = 1 To 20
            Keylist.Items.Add(keynames(i))
        Next

        populate_controlarrays()
        'populate all neck in drawing area
        populate_neck_arrays()
        'populate keylist
        Keylist.Text = "C"
        'calls chordlist into array  
        populate_chordlist()
        'calls scalelist into array
        populate_scalelist()
        ' initialize chordblock arrays
        populate_chordblock()
        'call to fill necks with appropriate notes and labels from key selection
        populate_necks(Keylist.Text)
        'populate speed control
        Notespeed_list.Text = "1/8 notes"
        tempo = 120
        'populates containers in separating boxes
        opening()
        'provides a default selection
        Chordslistbox.Text = Chordslistbox.Items(2)
        ' SetControlArray runs before the renaming below, so it still sees the designer names.
        SetControlArray()
        Dim i2 As Integer = 0
        For Each cntr In Me.Controls

            ' This replaces the Name of every direct child of the form with "Cntr0", "Cntr1" and
            ' so on, in Me.Controls order, so any lookup by designer name after Load will fail.
            ' Controls nested inside containers keep their names.
            cntr.Name = ("Cntr" & i2)
            i2 = i2 + 1
            ' Only top-level controls get the hover description. Children of panels or group
            ' boxes, and menu items, raise no infoboxtext.
            AddHandler cntr.MouseHover, AddressOf infoboxtext
        Next
    End Sub
    Private Sub Stop_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stop_button.Click
        Dim i As Integer
        ' The timers are stopped before the sweep so that no later tick can start a note after
        ' everything has been silenced.
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Note-off is sent for every MIDI note number from 0 to 127, with both 1 and 0 as the
        ' first argument. This silences everything without tracking which notes are sounding.
        For i = 0 To 127
            Midi.Note_Off(1, i)
            Midi.Note_Off(0, i)
        Next

    End Sub


End Class
