' Declares the state of a Windows Forms window: WithEvents control fields, fixed-size string,
' integer and Object arrays, bitmaps loaded from project resources, and printing objects. In VB,
' field initializers run when New executes, ahead of the rest of its body. So every bitmap, the
' PageSettings and the PrintDocument exist before InitializeComponent is called. Dispose releases
' the components container only on an explicit dispose, and its Finally block ensures the base
' Form dispose still runs.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class QuickChords
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields are declared WithEvents, so any Handles clause that names one is
    ''' reattached each time the field is assigned; each field holds Nothing until it is set.
    ''' </summary>
    Friend WithEvents OpenMetronomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcousticSteelStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JazzGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverdrivenGuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintChordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Description As System.Windows.Forms.Label
    Friend WithEvents Camerabttn As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents LaunchQuickNeckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChPlBox As System.Windows.Forms.Button
    Friend WithEvents KeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RootToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RootToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChordToneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScaleNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChordToneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideNoteChordTone3ForMajorAndDominantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideNoteChordToneForMinorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideNoteChord7ToneForMajor7thToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideNoteChordToneb7ForMnorAndDominantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QChordsProg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents transTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents translabel As System.Windows.Forms.Label

    ''' <summary>
    ''' VB array bounds are upper indexes, so fretarraY and NW each have 138 slots, indexes 0
    ''' through 137, and the two match in size.
    ''' </summary>
    Private fretarraY(137) As Label
    Private NW(137) As String
    ''' <summary>
    ''' A PageSettings built with no arguments takes its defaults from the default printer when the
    ''' form is constructed.
    ''' </summary>
    Private PrintPageSettings As New Printing.PageSettings
    Dim playover As Boolean = False
    ''' <summary>
    ''' chrulesarray has 11 slots, indexes 0 to 10, and each starts as Nothing.
    ''' </summary>
    Dim chrulesarray(10) As String
    ''' <summary>
    ''' playmode starts at 1 and viewchord at 0; the other Integer fields without initializers start
    ''' at 0.
    ''' </summary>
    Dim playmode As Integer = 1
    Dim MyBitbliter As New BitBliter

    ''' <summary>
    ''' Each of these six arrays is 16 by 7 by 7 (indexes 0-15, 0-6, 0-6), giving 784 string cells
    ''' apiece; every cell starts as Nothing.
    ''' </summary>
    Dim chordblock(15, 6, 6) As String
    Dim CHchordblock(15, 6, 6) As String
    Dim SCscaleblock(15, 6, 6) As String
    Dim scaleblock(15, 6, 6) As String
    Dim chordtone(15, 6, 6) As String
    Dim scaletone(15, 6, 6) As String
    ''' <summary>
    ''' chplaynotes and scplaynotes each hold 51 integers, indexes 0 to 50, all zero at
    ''' construction.
    ''' </summary>
    Dim chplaynotes(50) As Integer
    Dim chplaytime As Integer
    Dim chplaycount As Integer
    Dim chrulescount As Integer
    Dim scplaynotes(50) As Integer
    Dim scplaytime As Integer
    Dim schplaycount As Integer
    Dim scplaycount As Integer
    ''' <summary>
    ''' The Bitmap(Image) constructor draws the resource image into a new bitmap, so each of these
    ''' 22 fields holds its own copy. The copies are made once for each instance of the form.
    ''' </summary>
    Dim rootnote As New System.Drawing.Bitmap(My.Resources.root)
    Dim chordnote As New System.Drawing.Bitmap(My.Resources.chordnote)
    Dim scalenote As New System.Drawing.Bitmap(My.Resources.scalenote)
    Dim scaleroot As New System.Drawing.Bitmap(My.Resources.scaleroot)
    Dim two As New System.Drawing.Bitmap(My.Resources._2note)
    Dim three As New System.Drawing.Bitmap(My.Resources._3note)
    Dim four As New System.Drawing.Bitmap(My.Resources._4note)
    Dim five As New System.Drawing.Bitmap(My.Resources._5note)
    Dim six As New System.Drawing.Bitmap(My.Resources._6note)
    Dim seven As New System.Drawing.Bitmap(My.Resources._7note)
    Dim nine As New System.Drawing.Bitmap(My.Resources._9note)
    Dim thirteen As New System.Drawing.Bitmap(My.Resources._13note)
    Dim flat3 As New System.Drawing.Bitmap(My.Resources.b3note)
    Dim flat5 As New System.Drawing.Bitmap(My.Resources.b5note)
    Dim flat6 As New System.Drawing.Bitmap(My.Resources.b6note)
    Dim flat7 As New System.Drawing.Bitmap(My.Resources.b7note)
    Dim flat9 As New System.Drawing.Bitmap(My.Resources.b9note)
    Dim sharp4 As New System.Drawing.Bitmap(My.Resources.S4note)
    Dim sharp5 As New System.Drawing.Bitmap(My.Resources.S5note)
    Dim sharp9 As New System.Drawing.Bitmap(My.Resources.S9note)
    Dim sharp11 As New System.Drawing.Bitmap(My.Resources.S11note)
    Dim eleven As New System.Drawing.Bitmap(My.Resources._11note)
    ''' <summary>
    ''' neckboard has 15 slots, indexes 0 to 14.
    ''' </summary>
    Dim neckboard(14) As String
    ''' <summary>
    ''' Declared without As, neckplan and neckfrets are typed Object. Each is 13 by 16, indexes 0-12
    ''' by 0-15, and every element starts as Nothing, so it can hold a value of any type.
    ''' </summary>
    Dim neckplan(12, 15)
    Dim neckfrets(12, 15)
    ''' <summary>
    ''' fretlabel has 16 Label slots, indexes 0 to 15, each Nothing until assigned.
    ''' </summary>
    Dim fretlabel(15) As Label
    Dim scnumber As Integer
    Dim viewchord As Integer = 0
    Dim tempo As Integer
    Dim notespeed As Integer
    ''' <summary>
    ''' infoarray and Inform each have 51 slots, indexes 0 to 50.
    ''' </summary>
    Dim infoarray(50) As String
    Dim Inform(50) As Integer
    ''' <summary>
    ''' pd is Public, so code outside this class can reach the same PrintDocument instance.
    ''' </summary>
    Public pd As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' All field initializers above have already run by the time InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing flag is false on a finalizer call, and then the managed container is
            ' left alone. The Nothing check covers the case where components was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so that the base Form still releases its own resources
            ' even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
