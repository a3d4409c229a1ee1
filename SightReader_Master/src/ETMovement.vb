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
    ' The two notes play sounds: the first at once, the second together or when Timer1 ticks
    Dim playing(1) As Integer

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
        ' The degree buttons in semitones above the first note, and the names the answers give.
        intbttns = {Button1, Button2, Button3, Button5, Button6, Button7, Button9, Button10, Button11, Button13, Button14, Button15}
        intervalLB = Split("I bII II bIII III IV bV V #V VI bVII VII")
        ' The second note of a melodic question follows after a second; every question ends after
        ' one and a half.
        Timer1.Interval = 1000
        Timer2.Interval = 1500
        Randomize()
        Training_Click(IntervalOverBassToolStripMenuItem, e)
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

    ''' <summary>
    ''' All Notes off, closing the form and the start and end of every sound: stops the sound
    ''' timers and silences every MIDI note on channels 0 and 1, the held root note included.
    ''' </summary>
    Private Sub allnotesoff() Handles Me.FormClosed, Button27.Click
        Timer1.Enabled = False
        Timer2.Enabled = False
        Btnrootnote.Text = "Root Note on"
        For x = 0 To 127
            Midi.Note_Off(0, x)
            Midi.Note_Off(1, x)
        Next
    End Sub

    ''' <summary>
    ''' The trainings act as a radio group. The volume knobs show for Interval over Bass, the one
    ''' training that sounds a bass and a high note together, and the held root for Sing the
    ''' Interval.
    ''' </summary>
    Private Sub Training_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BassMovementToolStripMenuItem.Click, IntervalOverBassToolStripMenuItem.Click, MelodyMovementToolStripMenuItem.Click, RelativePitchMelodiesToolStripMenuItem.Click, SingTheIntervalToolStripMenuItem.Click
        For Each item As ToolStripMenuItem In TraingsToolStripMenuItem.DropDownItems
            item.Checked = item Is sender
        Next
        trainingstyle = sender.Text
        GBVol.Visible = trainingstyle = "Interval over Bass"
        Btnrootnote.Visible = trainingstyle = "Sing the Interval"
        indicator.Text = trainingstyle
    End Sub

    ''' <summary>
    ''' As on the other ear trainers the sounds act as a radio group, clicking the checked one only
    ''' unchecks it, and the numbers are General MIDI programs; both channels take the sound.
    ''' </summary>
    Private Sub Sound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GuitarToolStripMenuItem.Click, AcousticSteelStringToolStripMenuItem.Click, JazzGuitarToolStripMenuItem.Click, CleanGuitarToolStripMenuItem.Click, OverdrivenGuitarToolStripMenuItem.Click, KeyboardToolStripMenuItem.Click, PianoToolStripMenuItem.Click
        If sender.Checked Then
            sender.Checked = False
            Exit Sub
        End If
        For Each item As ToolStripMenuItem In ToolStripMenuItem2.DropDownItems
            item.Checked = item Is sender
        Next
        Dim program As Integer = Choose(ToolStripMenuItem2.DropDownItems.IndexOf(sender) + 1, 24, 25, 26, 27, 29, 16, 0)
        Midi.ProgramChange(program, 0)
        Midi.ProgramChange(program, 1)
    End Sub

    Private Sub OctaveTrackBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles OctaveTrackBar.Scroll
        OctaveLabel.Text = "Testing in " & OctaveTrackBar.Value & " Octaves"
    End Sub

    ''' <summary>
    ''' The key's note counted in semitones above C, 0 to 11.
    ''' </summary>
    Private Function keyroot() As Integer
        Return (notetone(Keybox.Text & "0") - notetone("C0") + 12) Mod 12
    End Function

    ''' <summary>
    ''' Test and Next: note1 is the bass (C2 to B2, moved to another degree of the key after the
    ''' goes chosen), else the key's root from C3 or, in Interval Pitch Melodies, the last
    ''' question's second note brought into that octave. note2 lies a degree from the Interval
    ''' Options above it, in one of the octaves chosen, and over the bass an octave higher still.
    ''' Sing the Interval plays only note1 and names the degree to sing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click, Button26.Click
        Dim key As Integer = keyroot()
        poss1 = Split("0 1 2 3 4 5 6 7 8 9 10 11")
        If RadioButton1.Checked Then poss1 = Split("0 5 7")
        If RadioButton2.Checked Then poss1 = Split("0 5 7 4 9")
        If RadioButton3.Checked Then poss1 = Split("0 2 4 5 7 9 11")
        poss2 = poss1.Length
        If Val(basschangeCB.Text) > 0 And bassgoes >= Val(basschangeCB.Text) Then
            Dim old As Integer = bassnumber
            Do While bassnumber = old
                bassnumber = Val(poss1(Int(Rnd() * poss2)))
            Loop
            bassgoes = 0
        End If
        If goesnumber = 0 Then goesnumber = setgoes
        GoesLabel.Text = goesnumber
        Select Case trainingstyle
            Case "Bass Movement", "Interval over Bass"
                note1 = 36 + (key + bassnumber) Mod 12
            Case "Interval Pitch Melodies"
                note1 = 48 + If(note2 = 0, key, note2 Mod 12)
            Case Else
                note1 = 48 + key
        End Select
        note2 = note1 + Val(poss1(Int(Rnd() * poss2))) + 12 * Int(Rnd() * OctaveTrackBar.Value)
        If trainingstyle = "Interval over Bass" Then note2 += 12
        goahead = False
        If trainingstyle = "Sing the Interval" Then
            indicator.Text = "Sing the " & intervalLB((note2 - note1) Mod 12)
            playone(note1)
        Else
            indicator.Text = "Which degree?"
            play(note1, note2, trainingstyle <> "Interval over Bass")
        End If
    End Sub

    ''' <summary>
    ''' A degree button answers the question once: it says whether it named the degree of note2
    ''' above note1 and counts the go off.
    ''' </summary>
    Private Sub Degree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button5.Click, Button6.Click, Button7.Click, Button9.Click, Button10.Click, Button11.Click, Button13.Click, Button14.Click, Button15.Click
        If goahead Then Exit Sub
        goahead = True
        Dim degree As Integer = (note2 - note1) Mod 12
        correct = Array.IndexOf(intbttns, sender) = degree
        indicator.Text = If(correct, "Correct, it is ", "Wrong, it is ") & intervalLB(degree)
        goesnumber -= 1
        GoesLabel.Text = goesnumber
        bassgoes += 1
    End Sub

    Private Sub repbttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles repbttn.Click
        If note1 > 0 Then play(note1, note2, True)
    End Sub

    Private Sub Button25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button25.Click
        If note1 > 0 Then play(note1, note2, False)
    End Sub

    Private Sub revealpitchbttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles revealpitchbttn.Click
        If note2 > 0 Then playone(note2)
    End Sub

    ''' <summary>
    ''' Holds the question's first note until pressed again.
    ''' </summary>
    Private Sub Btnrootnote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnrootnote.Click
        If Btnrootnote.Text = "Root Note on" Then
            allnotesoff()
            noteon(note1)
            Btnrootnote.Text = "Root Note off"
        Else
            allnotesoff()
        End If
    End Sub

    ''' <summary>
    ''' The left column's tunes open with their interval rising from the key's root, the right
    ''' column's falling; TabIndex 0 to 10 and 11 to 21 run from the minor 2nd to the major 7th.
    ''' </summary>
    Private Sub Tune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi2.Click, Maj2.Click, mi3.Click, Maj3.Click, p4.Click, aug4.Click, p5.Click, mi6.Click, Maj6.Click, mi7.Click, Maj7.Click, Button24.Click, Button23.Click, Button22.Click, Button21.Click, Button20.Click, Button19.Click, Button18.Click, Button17.Click, Button16.Click, Button12.Click, Button8.Click
        Dim semitones As Integer = sender.TabIndex Mod 11 + 1
        If sender.TabIndex > 10 Then semitones = -semitones
        play(60 + keyroot(), 60 + keyroot() + semitones, True)
    End Sub

    ''' <summary>
    ''' Bass notes (below C3, and all of Bass Movement) sound on channel 1 at the Bass knob's
    ''' velocity, the others on channel 0 at the High Note knob's; level 10 gives 127.
    ''' </summary>
    Private Sub noteon(ByVal note As Integer)
        If note < 48 Or trainingstyle = "Bass Movement" Then
            Midi.Note_On(1, note, Int(Clickvol.level / 10 * 127))
        Else
            Midi.Note_On(0, note, Int(notevol1.level / 10 * 127))
        End If
    End Sub

    ''' <summary>
    ''' Plays two notes together, or one after the other with Timer1 starting the second; Timer2
    ''' ends them.
    ''' </summary>
    Private Sub play(ByVal first As Integer, ByVal second As Integer, ByVal melodic As Boolean)
        allnotesoff()
        playing = {first, second}
        noteon(first)
        If melodic Then
            Timer1.Enabled = True
        Else
            noteon(second)
            Timer2.Enabled = True
        End If
    End Sub

    Private Sub playone(ByVal note As Integer)
        allnotesoff()
        noteon(note)
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        playone(playing(1))
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        allnotesoff()
    End Sub
End Class
