' Holds the controls and note-marker images for a Windows Forms window. It declares dozens of
' labels, six combo boxes, two buttons and a scroll bar as WithEvents fields, plus a 139-slot
' label array and a set of marker bitmaps. Each bitmap field is filled at construction by copying
' an embedded resource through CopyNote, so the form owns every bitmap it keeps. The constructor
' calls InitializeComponent to build the controls. On disposal the component container is released
' first, then the base form, and last every marker bitmap through DisposeNotes.
Imports System
Imports System.Threading.Thread
Imports NAudio
Imports NAudio.Wave
Imports NAudio.Utils
Imports NAudio.FileFormats.Wav
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class neckwindow
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers in this class attach to these controls with Handles clauses. Friend
    ''' makes the controls reachable from other code in the same assembly.
    ''' </summary>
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
    Friend WithEvents Chordslistbox As System.Windows.Forms.ComboBox
    Friend WithEvents ScalestoChordsCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ChordstoScalesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents scalelist As System.Windows.Forms.ComboBox
    Friend WithEvents ScalestoChordButton As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox
    Friend WithEvents scaleoptions As System.Windows.Forms.ComboBox
    Friend WithEvents transTrackBar As System.Windows.Forms.HScrollBar
    Friend WithEvents translabel As System.Windows.Forms.Label

    ''' <summary>
    ''' In Visual Basic the number is the upper bound, so the array has 139 slots (indices 0 to
    ''' 138). Every slot is Nothing until code assigns a Label to it.
    ''' </summary>
    Private fretarray(138) As Label
    ''' <summary>
    ''' Field initializers run after the base constructor and before InitializeComponent, so every
    ''' marker bitmap exists before any control is built.
    ''' </summary>
    Private rootnote As Bitmap = CopyNote(My.Resources.root)
    Private scalenote As Bitmap = CopyNote(My.Resources.scalenote)
    Private scaleroot As Bitmap = CopyNote(My.Resources.scaleroot)
    Private two As Bitmap = CopyNote(My.Resources._2note)
    Private three As Bitmap = CopyNote(My.Resources._3note)
    Private four As Bitmap = CopyNote(My.Resources._4note)
    Private five As Bitmap = CopyNote(My.Resources._5note)
    Private six As Bitmap = CopyNote(My.Resources._6note)
    Private seven As Bitmap = CopyNote(My.Resources._7note)
    Private nine As Bitmap = CopyNote(My.Resources._9note)
    Private thirteen As Bitmap = CopyNote(My.Resources._13note)
    Private flat3 As Bitmap = CopyNote(My.Resources.b3note)
    Private flat5 As Bitmap = CopyNote(My.Resources.b5note)
    Private flat6 As Bitmap = CopyNote(My.Resources.b6note)
    Private flat7 As Bitmap = CopyNote(My.Resources.b7note)
    Private flat9 As Bitmap = CopyNote(My.Resources.b9note)
    Private sharp4 As Bitmap = CopyNote(My.Resources.S4note)
    Private sharp5 As Bitmap = CopyNote(My.Resources.S5note)
    Private sharp9 As Bitmap = CopyNote(My.Resources.S9note)
    Private sharp11 As Bitmap = CopyNote(My.Resources.S11note)
    Private eleven As Bitmap = CopyNote(My.Resources._11note)
    Private scnumber As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form and the note bitmaps are still disposed if
        ' components.Dispose throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched then. That is why both the container and the bitmaps are
            ' released only when it is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form is disposed before the bitmaps. Any control still showing one of them
            ' is gone by the time DisposeNotes releases the images.
            MyBase.Dispose(disposing)
            If disposing Then
                DisposeNotes()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns an independent copy of the source image and then disposes the source. The caller
    ''' therefore holds the only live bitmap and must dispose it itself, which DisposeNotes does for
    ''' every field.
    ''' </summary>
    Private Shared Function CopyNote(ByVal source As Bitmap) As Bitmap
        ' Using disposes source on leaving the block, even though the Return happens inside it.
        ' The new Bitmap has already been built from the source's pixels by then, so the copy
        ' stays valid.
        Using source
            Return New Bitmap(source)
        End Using
    End Function

    Private Sub DisposeNotes()
        ' The inline array lists all 21 bitmap fields, so a new bitmap field must be added here or
        ' it will not be released. The Nothing check skips any field that was never assigned.
        For Each note As Bitmap In New Bitmap() {rootnote, scalenote, scaleroot, two, three, four, five, six, seven, nine, thirteen, flat3, flat5, flat6, flat7, flat9, sharp4, sharp5, sharp9, sharp11, eleven}
            If note IsNot Nothing Then note.Dispose()
        Next
    End Sub

End Class
