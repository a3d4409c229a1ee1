<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BassInvertor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents E61 As System.Windows.Forms.Label
    Friend WithEvents F61 As System.Windows.Forms.Label
    Friend WithEvents Gb61 As System.Windows.Forms.Label
    Friend WithEvents G61 As System.Windows.Forms.Label
    Friend WithEvents Ab61 As System.Windows.Forms.Label
    Friend WithEvents A61 As System.Windows.Forms.Label
    Friend WithEvents Bb61 As System.Windows.Forms.Label
    Friend WithEvents B61 As System.Windows.Forms.Label
    Friend WithEvents C61 As System.Windows.Forms.Label
    Friend WithEvents Db61 As System.Windows.Forms.Label
    Friend WithEvents D61 As System.Windows.Forms.Label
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
    Friend WithEvents Eb51 As System.Windows.Forms.Label
    Friend WithEvents E51 As System.Windows.Forms.Label
    Friend WithEvents F51 As System.Windows.Forms.Label
    Friend WithEvents Gb51 As System.Windows.Forms.Label
    Friend WithEvents G51 As System.Windows.Forms.Label
    Friend WithEvents Ab51 As System.Windows.Forms.Label
    Friend WithEvents A51 As System.Windows.Forms.Label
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
    Friend WithEvents B41 As System.Windows.Forms.Label
    Friend WithEvents C41 As System.Windows.Forms.Label
    Friend WithEvents Db41 As System.Windows.Forms.Label
    Friend WithEvents D41 As System.Windows.Forms.Label
    Friend WithEvents Eb41 As System.Windows.Forms.Label
    Friend WithEvents E41 As System.Windows.Forms.Label
    Friend WithEvents F41 As System.Windows.Forms.Label
    Friend WithEvents D3 As System.Windows.Forms.Label
    Friend WithEvents Eb3 As System.Windows.Forms.Label
    Friend WithEvents E3 As System.Windows.Forms.Label
    Friend WithEvents F3 As System.Windows.Forms.Label
    Friend WithEvents Gb3 As System.Windows.Forms.Label
    Friend WithEvents G3 As System.Windows.Forms.Label
    Friend WithEvents Ab3 As System.Windows.Forms.Label
    Friend WithEvents A3 As System.Windows.Forms.Label
    Friend WithEvents Bb3 As System.Windows.Forms.Label
    Friend WithEvents B3 As System.Windows.Forms.Label
    Friend WithEvents C3 As System.Windows.Forms.Label
    Friend WithEvents Db3 As System.Windows.Forms.Label
    Friend WithEvents D31 As System.Windows.Forms.Label
    Friend WithEvents Eb31 As System.Windows.Forms.Label
    Friend WithEvents E31 As System.Windows.Forms.Label
    Friend WithEvents F31 As System.Windows.Forms.Label
    Friend WithEvents Gb31 As System.Windows.Forms.Label
    Friend WithEvents G31 As System.Windows.Forms.Label
    Friend WithEvents Ab31 As System.Windows.Forms.Label
    Friend WithEvents A31 As System.Windows.Forms.Label
    Friend WithEvents Bb31 As System.Windows.Forms.Label
    Friend WithEvents B31 As System.Windows.Forms.Label
    Friend WithEvents C31 As System.Windows.Forms.Label
    Friend WithEvents A2 As System.Windows.Forms.Label
    Friend WithEvents Bb2 As System.Windows.Forms.Label
    Friend WithEvents B2 As System.Windows.Forms.Label
    Friend WithEvents C2 As System.Windows.Forms.Label
    Friend WithEvents Db2 As System.Windows.Forms.Label
    Friend WithEvents D2 As System.Windows.Forms.Label
    Friend WithEvents Eb2 As System.Windows.Forms.Label
    Friend WithEvents E2 As System.Windows.Forms.Label
    Friend WithEvents F2 As System.Windows.Forms.Label
    Friend WithEvents Gb2 As System.Windows.Forms.Label
    Friend WithEvents G2 As System.Windows.Forms.Label
    Friend WithEvents Ab2 As System.Windows.Forms.Label
    Friend WithEvents A21 As System.Windows.Forms.Label
    Friend WithEvents Bb21 As System.Windows.Forms.Label
    Friend WithEvents B21 As System.Windows.Forms.Label
    Friend WithEvents C21 As System.Windows.Forms.Label
    Friend WithEvents Db21 As System.Windows.Forms.Label
    Friend WithEvents D21 As System.Windows.Forms.Label
    Friend WithEvents Eb21 As System.Windows.Forms.Label
    Friend WithEvents E21 As System.Windows.Forms.Label
    Friend WithEvents F21 As System.Windows.Forms.Label
    Friend WithEvents Gb21 As System.Windows.Forms.Label
    Friend WithEvents G21 As System.Windows.Forms.Label
    Friend WithEvents E1 As System.Windows.Forms.Label
    Friend WithEvents F1 As System.Windows.Forms.Label
    Friend WithEvents Gb1 As System.Windows.Forms.Label
    Friend WithEvents G1 As System.Windows.Forms.Label
    Friend WithEvents Ab1 As System.Windows.Forms.Label
    Friend WithEvents A1 As System.Windows.Forms.Label
    Friend WithEvents Bb1 As System.Windows.Forms.Label
    Friend WithEvents B1 As System.Windows.Forms.Label
    Friend WithEvents C1 As System.Windows.Forms.Label
    Friend WithEvents Db1 As System.Windows.Forms.Label
    Friend WithEvents D1 As System.Windows.Forms.Label
    Friend WithEvents Eb1 As System.Windows.Forms.Label
    Friend WithEvents E11 As System.Windows.Forms.Label
    Friend WithEvents F11 As System.Windows.Forms.Label
    Friend WithEvents Gb11 As System.Windows.Forms.Label
    Friend WithEvents G11 As System.Windows.Forms.Label
    Friend WithEvents Ab11 As System.Windows.Forms.Label
    Friend WithEvents A11 As System.Windows.Forms.Label
    Friend WithEvents Bb11 As System.Windows.Forms.Label
    Friend WithEvents B11 As System.Windows.Forms.Label
    Friend WithEvents C11 As System.Windows.Forms.Label
    Friend WithEvents Db11 As System.Windows.Forms.Label
    Friend WithEvents D11 As System.Windows.Forms.Label
    Friend WithEvents Saved_listbox As System.Windows.Forms.ListBox
    Friend WithEvents SavedControl_button As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents Save_button As System.Windows.Forms.Button
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Saved_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Chordslistbox As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PL5 As System.Windows.Forms.RadioButton
    Friend WithEvents PL4 As System.Windows.Forms.RadioButton
    Friend WithEvents PL1 As System.Windows.Forms.RadioButton
    Friend WithEvents PL3 As System.Windows.Forms.RadioButton
    Friend WithEvents PL2 As System.Windows.Forms.RadioButton
    Friend WithEvents CircleCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Inv_up As System.Windows.Forms.Button
    Friend WithEvents Inv_down As System.Windows.Forms.Button
    Friend WithEvents SpecialNoteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents EnharmonicCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox
    Friend WithEvents TempoTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Tempo_label As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ScaleListBox As System.Windows.Forms.ListBox
    Friend WithEvents Notespeed_list As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SoundsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElectricBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FretlessBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlapBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SynthBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMetronomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Camerabttn As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents captureButton As System.Windows.Forms.Button

    Private BitCapture As Boolean = False
    Private StartPoint As Point
    Private EndPoint As Point
    Private SizeRubberBand As Boolean = False
    Private board As Image
    Private flash As Image
    Private printerimage As Image
    Private fretArray(139) As System.Windows.Forms.Label
    Private frets(12, 12) As Integer
    Private rootcircle As Image
    Private notecircle As Image
    Private passingnote As Image
    Private circleselect As Image
    Private circleroot As Image
    Private spec As String
    Private specialnote As Boolean
    Private ScalePattern(16) As String
    Private z(12) As String
    Private sp1 As Boolean
    Private INDEXER As Integer
    Private fretnote As String
    Private accidentalchoose As Integer
    Private fretclicker As Boolean = False
    Private degree(12) As String
    Private defaultpopulate As Integer
    Private stasis(137) As String
    Private clicko As String
    Private topfret(6) As Integer
    Private bottomfret(6) As Integer
    Private scaleloaded(2, 2) As String
    Private saved_scale(200, 277) As String
    Private note_player(139) As Integer
    Private Number_note As Integer
    Private note_sounds(139) As Integer
    Private tempo As Integer
    Private playing As Integer
    Private playing1 As Integer
    Private notespeed As Integer
    Private upperscale As Boolean
    Private instrum As Integer
    Private transpose As Integer
    Private FA2(280, 1) As String
    Public Vfretboard11(139) As Integer
    Public Vfretboard111xy(6, 26, 3) As String
End Class
