' Holds the Windows Forms controls and the shared private state for a form that draws a
' guitar-style fretboard out of note-named labels inside a flow panel, surrounded by list boxes,
' check boxes, buttons, timers, a tempo slider, radio buttons, a menu and picture boxes. Each
' control is a WithEvents field, so any method in the class can handle its events through a
' Handles clause. The private fields are the state those handlers share: fret label slots,
' per-slot integers, scale and saved-scale string grids, playback counters, snapshot bitmaps and
' rubber-band capture points. Construction runs InitializeComponent only, and Dispose tears down
' the components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Invertor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A FlowLayoutPanel places its children in the order they are added and wraps them at its
    ''' edge, so the order in which the note labels are added sets where each one appears on the
    ''' fretboard.
    ''' </summary>
    Friend WithEvents Fretboard As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents E6 As System.Windows.Forms.Label
    Friend WithEvents F6 As System.Windows.Forms.Label
    Friend WithEvents Gb6 As System.Windows.Forms.Label
    Friend WithEvents G6 As System.Windows.Forms.Label
    Friend WithEvents Ab6 As System.Windows.Forms.Label
    Friend WithEvents A6 As System.Windows.Forms.Label
    Friend WithEvents Bb6 As System.Windows.Forms.Label
    Friend WithEvents B6 As System.Windows.Forms.Label
    Friend WithEvents C6 As System.Windows.Forms.Label
    Friend WithEvents Db6 As System.Windows.Forms.Label
    Friend WithEvents D6 As System.Windows.Forms.Label
    Friend WithEvents Eb6 As System.Windows.Forms.Label
    ''' <summary>
    ''' E61 and E6 are separate controls, as are the other names with an extra trailing 1, so code
    ''' that updates a note must name the exact field it means.
    ''' </summary>
    Friend WithEvents E61 As System.Windows.Forms.Label
    Friend WithEvents F61 As System.Windows.Forms.Label
    Friend WithEvents Gb61 As System.Windows.Forms.Label
    Friend WithEvents G61 As System.Windows.Forms.Label
    Friend WithEvents B5 As System.Windows.Forms.Label
    Friend WithEvents C5 As System.Windows.Forms.Label
    Friend WithEvents Db5 As System.Windows.Forms.Label
    Friend WithEvents D5 As System.Windows.Forms.Label
    Friend WithEvents Eb5 As System.Windows.Forms.Label
    Friend WithEvents E5 As System.Windows.Forms.Label
    Friend WithEvents F5 As System.Windows.Forms.Label
    Friend WithEvents Gb5 As System.Windows.Forms.Label
    Friend WithEvents G5 As System.Windows.Forms.Label
    Friend WithEvents Ab5 As System.Windows.Forms.Label
    Friend WithEvents A5 As System.Windows.Forms.Label
    Friend WithEvents Bb5 As System.Windows.Forms.Label
    Friend WithEvents B51 As System.Windows.Forms.Label
    Friend WithEvents C51 As System.Windows.Forms.Label
    Friend WithEvents Db51 As System.Windows.Forms.Label
    Friend WithEvents D51 As System.Windows.Forms.Label
    Friend WithEvents G4 As System.Windows.Forms.Label
    Friend WithEvents Ab4 As System.Windows.Forms.Label
    Friend WithEvents A4 As System.Windows.Forms.Label
    Friend WithEvents Bb4 As System.Windows.Forms.Label
    Friend WithEvents B4 As System.Windows.Forms.Label
    Friend WithEvents C4 As System.Windows.Forms.Label
    Friend WithEvents Db4 As System.Windows.Forms.Label
    Friend WithEvents D4 As System.Windows.Forms.Label
    Friend WithEvents Eb4 As System.Windows.Forms.Label
    Friend WithEvents E4 As System.Windows.Forms.Label
    Friend WithEvents F4 As System.Windows.Forms.Label
    Friend WithEvents Gb4 As System.Windows.Forms.Label
    Friend WithEvents G41 As System.Windows.Forms.Label
    Friend WithEvents Ab41 As System.Windows.Forms.Label
    Friend WithEvents A41 As System.Windows.Forms.Label
    Friend WithEvents Bb41 As System.Windows.Forms.Label
    Friend WithEvents D3 As System.Windows.Forms.Label
    Friend WithEvents Eb3 As System.Windows.Forms.Label
    Friend WithEvents E3 As System.Windows.Forms.Label
    Friend WithEvents F3 As System.Windows.Forms.Label
    Friend WithEvents G51 As System.Windows.Forms.Label
    Friend WithEvents Ab51 As System.Windows.Forms.Label
    Friend WithEvents A51 As System.Windows.Forms.Label
    Friend WithEvents B41 As System.Windows.Forms.Label
    Friend WithEvents C41 As System.Windows.Forms.Label
    Friend WithEvents Db41 As System.Windows.Forms.Label
    Friend WithEvents D41 As System.Windows.Forms.Label
    Friend WithEvents Eb41 As System.Windows.Forms.Label
    Friend WithEvents E41 As System.Windows.Forms.Label
    Friend WithEvents F41 As System.Windows.Forms.Label
    Friend WithEvents Gb31 As System.Windows.Forms.Label
    Friend WithEvents G31 As System.Windows.Forms.Label
    Friend WithEvents Ab31 As System.Windows.Forms.Label
    Friend WithEvents A31 As System.Windows.Forms.Label
    Friend WithEvents Bb31 As System.Windows.Forms.Label
    Friend WithEvents B31 As System.Windows.Forms.Label
    Friend WithEvents B21 As System.Windows.Forms.Label
    Friend WithEvents C21 As System.Windows.Forms.Label
    Friend WithEvents Db21 As System.Windows.Forms.Label
    Friend WithEvents D21 As System.Windows.Forms.Label
    Friend WithEvents Eb21 As System.Windows.Forms.Label
    Friend WithEvents E21 As System.Windows.Forms.Label
    Friend WithEvents F21 As System.Windows.Forms.Label
    Friend WithEvents Gb21 As System.Windows.Forms.Label
    Friend WithEvents G21 As System.Windows.Forms.Label
    Friend WithEvents Ab11 As System.Windows.Forms.Label
    Friend WithEvents A11 As System.Windows.Forms.Label
    Friend WithEvents Bb11 As System.Windows.Forms.Label
    Friend WithEvents B11 As System.Windows.Forms.Label
    Friend WithEvents C11 As System.Windows.Forms.Label
    Friend WithEvents Db11 As System.Windows.Forms.Label
    Friend WithEvents D11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The selected item or index of this list and of Keylist below is only available after the
    ''' user or code has chosen something; with no selection, SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents ScaleListBox As System.Windows.Forms.ListBox
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox
    Friend WithEvents EnharmonicCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents SpecialNoteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Inv_down As System.Windows.Forms.Button
    Friend WithEvents Inv_up As System.Windows.Forms.Button
    Friend WithEvents CircleCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chordslistbox As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Shown beside Saved_textbox and the Save and Delete buttons, so the list's contents and
    ''' saved_scale must be kept in step by whatever handles those buttons.
    ''' </summary>
    Friend WithEvents Saved_listbox As System.Windows.Forms.ListBox
    Friend WithEvents SavedControl_button As System.Windows.Forms.Button
    Friend WithEvents Save_button As System.Windows.Forms.Button
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents Saved_textbox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers, like Timer2's, can
    ''' change labels and images without Invoke, but a slow handler freezes the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PL1 As System.Windows.Forms.RadioButton
    Friend WithEvents PL3 As System.Windows.Forms.RadioButton
    Friend WithEvents PL2 As System.Windows.Forms.RadioButton
    Friend WithEvents PL5 As System.Windows.Forms.RadioButton
    Friend WithEvents PL4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A TrackBar reports whole-number values between its Minimum and Maximum, which is why tempo
    ''' below is held as an Integer.
    ''' </summary>
    Friend WithEvents TempoTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tempo_label As System.Windows.Forms.Label
    Friend WithEvents Notespeed_list As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SoundsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticSteelStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverdrivenGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMetronomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Camerabttn As System.Windows.Forms.Button
    ''' <summary>
    ''' A HelpProvider shows the help text or file assigned to a control when that control has focus
    ''' and F1 is pressed.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenHelpForTheInvertorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents captureButton As System.Windows.Forms.Button

    ''' <summary>
    ''' False until a capture begins; together with SizeRubberBand it decides whether mouse movement
    ''' should stretch the rectangle between StartPoint and EndPoint.
    ''' </summary>
    Private BitCapture As Boolean = False
    ''' <summary>
    ''' Both points are declared by a single As clause and begin at (0, 0), since Point is a
    ''' structure.
    ''' </summary>
    Private StartPoint, EndPoint As Point
    Private SizeRubberBand As Boolean = False
    Private flash As Image
    Private printerimage As Image

    ''' <summary>
    ''' Upper bound 139 gives 140 slots, numbered 0 to 139, the same range as note_player and
    ''' note_sounds, so one index can address all three arrays together.
    ''' </summary>
    Private fretArray(139) As Label
    ''' <summary>
    ''' A 13 by 13 grid, indices 0 to 12 on each axis, with all 169 values starting at zero.
    ''' </summary>
    Private frets(12, 12) As Integer
    Private rootcircle As Image
    Private notecircle As Image
    Private passingnote As Image
    Private circleselect As Image
    Private circleroot As Image

    Private spec As String

    Private specialnote As Boolean
    ''' <summary>
    ''' Seventeen slots, 0 to 16, each Nothing until assigned, so reading an unfilled slot gives
    ''' Nothing rather than an empty string.
    ''' </summary>
    Private ScalePattern(16) As String
    Private z(12) As String
    Private sp1 As Boolean
    Private INDEXER As Integer
    Private fretnote As String
    Private accidentalchoose As Integer
    Private fretclicker As Boolean = False
    Private degree(12) As String
    Private defaultpopulate As Integer
    ''' <summary>
    ''' Upper bound 137 gives 138 slots, two fewer than fretArray, so using index 138 or 139 here
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private stasis(137) As String
    Private clicko As String

    ''' <summary>
    ''' topfret and bottomfret each have seven slots, 0 to 6, so one index can address both.
    ''' </summary>
    Private topfret(6) As Integer
    Private bottomfret(6) As Integer

    ''' <summary>
    ''' A 3 by 3 grid of nine strings, all Nothing at first.
    ''' </summary>
    Private scaleloaded(2, 2) As String
    ''' <summary>
    ''' 201 rows by 278 columns gives 55,878 string references, allocated as soon as the form
    ''' instance is created, whether or not anything is ever saved.
    ''' </summary>
    Private saved_scale(200, 277) As String

    Private note_player(139) As Integer
    Private Number_note As Integer
    Private note_sounds(139) As Integer
    ''' <summary>
    ''' Along with playing, playing1 and notespeed, these integers start at zero, so any division by
    ''' tempo or notespeed before it is set throws DivideByZeroException.
    ''' </summary>
    Private tempo As Integer
    Private playing As Integer
    Private playing1 As Integer
    Private notespeed As Integer
    Private upperscale As Boolean

    ''' <summary>
    ''' Thirteen slots, 0 to 12, all Nothing at first; these bitmaps are not added to components, so
    ''' the Dispose override below does not release them.
    ''' </summary>
    Private snapshots(12) As Bitmap
    Private ss(12) As Boolean
    Private currentBmp As Bitmap

    ''' <summary>
    ''' Only InitializeComponent runs here; the private arrays above are already allocated by their
    ''' declarations, with Integer elements at zero and object elements at Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched, and components stays Nothing if nothing was ever added
            ' to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then releases its window handle and disposes the controls in its
            ' Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
