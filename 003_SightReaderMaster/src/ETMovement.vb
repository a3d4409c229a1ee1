<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ETMovement
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from the finalizer, so managed objects like
            ' components must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so the base form still releases its handle and controls even if
            ' disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field unhooks the Handles methods from the old
    ''' control and hooks them to the new one. Setting the field to Nothing silently stops its
    ''' handlers from firing.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticSteelStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverdrivenGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BassMovementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MelodyMovementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntervalOverBassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents reltuneGB As System.Windows.Forms.GroupBox
    Friend WithEvents Maj3 As System.Windows.Forms.Button
    Friend WithEvents mi3 As System.Windows.Forms.Button
    Friend WithEvents Maj2 As System.Windows.Forms.Button
    Friend WithEvents mi2 As System.Windows.Forms.Button
    Friend WithEvents mi6 As System.Windows.Forms.Button
    Friend WithEvents p5 As System.Windows.Forms.Button
    Friend WithEvents aug4 As System.Windows.Forms.Button
    Friend WithEvents p4 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Maj7 As System.Windows.Forms.Button
    Friend WithEvents mi7 As System.Windows.Forms.Button
    Friend WithEvents Maj6 As System.Windows.Forms.Button
    Friend WithEvents wmp As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents RelativePitchMelodiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingTheIntervalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BMOGB As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GoesLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Keybox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OctaveLabel As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents indicator As System.Windows.Forms.Label
    Friend WithEvents basschangeCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents repbttn As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents OctaveTrackBar As System.Windows.Forms.HScrollBar
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressF1ForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GBVol As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents notevol1 As knob.UserControl1
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents revealpitchbttn As System.Windows.Forms.Button
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents CBLintervals As System.Windows.Forms.CheckedListBox
    Friend WithEvents Btnrootnote As System.Windows.Forms.Button
    Friend WithEvents OrderPurePitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderPurePitchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Clickvol As knob.UserControl1
    Friend WithEvents Button27 As System.Windows.Forms.Button

    Dim soundfile As String
    ''' <summary>
    ''' VB array bounds are upper indices, not counts, so this is 13 rows by 2 columns (0..12,
    ''' 0..1). Looping to a count of 13 stays in range, but 14 would throw.
    ''' </summary>
    Dim pitches(12, 1) As String
    ''' <summary>
    ''' Holds 24 rows (0..23) of 3 columns (0..2).
    ''' </summary>
    Dim poss3(23, 2) As String
    ''' <summary>
    ''' Holds 12 buttons, indices 0..11. Any slot left unassigned stays Nothing.
    ''' </summary>
    Dim intbttns(11) As Button
    Dim poss1(11) As String
    Dim poss2 As Integer
    Dim trainingstyle As String = "Interval over Bass"
    ''' <summary>
    ''' No As clause, so the type depends on Option Infer. With it on, this is Integer. With it off,
    ''' it is Object and arithmetic on it is late-bound.
    ''' </summary>
    Dim goes = 10

    ''' <summary>
    ''' This starts equal to setgoes (20). Changing one default without the other makes the two
    ''' round counts disagree at startup.
    ''' </summary>
    Dim goesnumber As Integer = 20
    ''' <summary>
    ''' Index 200 is valid, so this holds 201 entries. If a round count greater than 200 is used as
    ''' an index here or in mark, it throws IndexOutOfRangeException.
    ''' </summary>
    Dim answer(200) As String
    Dim goahead As Boolean = True
    ''' <summary>
    ''' Sized the same as answer, so the same index can address both arrays.
    ''' </summary>
    Dim mark(200) As String
    Dim intervalLB(11) As String
    Dim note1 As Integer
    Dim note2 As Integer
    Dim bassnumber As Integer
    Dim bassgoes As Integer
    Dim melodymovement As String
    Dim notename1 As String
    Dim notename2 As String
    Dim jump(11) As String
    Dim correct As Boolean = False
    Dim setgoes As Integer = 20

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs. Any setup that touches
    ''' controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ETMovement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.GFW
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
    End Sub

    ''' <summary>
    ''' The side frames keep 4.86% of the form width, as on the other trainers.
    ''' </summary>
    Private Sub ETMovement_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PictureBox4.Width = Int(0.0486 * Me.Width)
        PictureBox8.Width = PictureBox4.Width
    End Sub

    ''' <summary>
    ''' Leaving or closing the trainer stops its timers and the example player, so nothing keeps
    ''' playing behind it.
    ''' </summary>
    Private Sub ETMovement_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing, Me.Leave
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        wmp.Ctlcontrols.stop()
    End Sub

    Private Sub ETMovement_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Silences every MIDI note on channels 0 and 1 in case a question was still sounding.
        For x = 0 To 127
            Midi.Note_Off(0, x)
            Midi.Note_Off(1, x)
        Next
    End Sub
End Class
