Imports System.Math
Imports System.Timers
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TheoryTesting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents controls below are Nothing until InitializeComponent runs, so any setup added
    ''' here that uses them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is torn down even if disposing the component list
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched. components stays Nothing unless the designer added a component
            ' that needs it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents populatebttn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chooserListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents Choicelistbox As System.Windows.Forms.ListBox
    Friend WithEvents IntervalRecognitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecallFactorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecognizeOnTheStaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildFromTheChooseboxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents answer1gb As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents submitbttn As System.Windows.Forms.Button
    ''' <summary>
    ''' Typed in full as the Forms timer so Tick is raised on the UI thread and may touch controls
    ''' directly; a bare Timer could clash with System.Timers.Timer from the import above.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ans1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents wipebttn As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTheHelpForThisToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTheWholeHelpfIleForGuitarFreakWorkstationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LearnGuideTones3And7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these Private fields of the form, kept for as long as the window is
    ''' open.
    ''' </summary>
    Dim chordnumber As Integer
    Dim scalenumber As Integer
    Dim count As Integer
    Dim scalestrue As Boolean                                       '20 diff type of chords = 20 numbers = the same random number can be used for both chords and scales
    Dim melodic As Boolean = True
    Dim nextgo As Boolean = False                                   'FOR AUTOMATIC CYCLING THROUGH CHORD PATTERNS
    ''' <summary>
    ''' VB bounds are upper indices, so this holds 201 strings, 0 through 200, all Nothing until
    ''' assigned.
    ''' </summary>
    Dim tester(200) As String
    Dim rootnote As String                                          'will be the random root note generated from the choice made on the checked listbox. limited in range so it isn't enharmonic. and no double sharp/flats
    Dim answer As String                                            'will be the same as the last entry in tester as tester acts as the answers for root, number and interval
    ''' <summary>
    ''' 101 rows by 201 columns, 20301 strings. The second bound equals the bound of tester, so one
    ''' row has room for every slot of tester.
    ''' </summary>
    Dim savedarray(100, 200) As String
    Dim pitch As Integer
    ''' <summary>
    ''' 16 entries, 0 to 15, starting at 0.
    ''' </summary>
    Dim playnotes(15) As Integer
    Dim playtime As Integer

    ''' <summary>
    ''' Declared without As, so every element is Object and reads are late-bound; bounds 11 and 1
    ''' give a 12 by 2 table.
    ''' </summary>
    Dim melody(11, 1)
    ''' <summary>
    ''' 34 slots, 0 to 33. Each one is Nothing until a Button is put in it, so loops over it must
    ''' skip empty slots.
    ''' </summary>
    Dim choicebutton(33) As Button
    ''' <summary>
    ''' 101 by 21 strings.
    ''' </summary>
    Dim rootselection(100, 20) As String

    Dim answering As String
    Dim testtype As Integer                                         'the value is set according to form that user wants to use in the main form
    Dim recog As Boolean = True
    Dim chordtype As String
    Dim scaletype As String
    Dim roottype As String


    ''' <summary>
    ''' 13 label slots, 0 to 12, empty until labels are created and placed in them.
    ''' </summary>
    Dim FLanswer(12) As Label
    Dim flansnumber As Integer
    ''' <summary>
    ''' Same 0 to 12 range as FLanswer.
    ''' </summary>
    Dim flreal(12) As Label
    Dim flarealnumber As Integer                                 'for Flow layout panel
    ''' <summary>
    ''' 13 entries, all 0 until filled, so an unfilled slot cannot be told apart from a stored 0.
    ''' </summary>
    Dim scalemusic(12) As Integer
    ''' <summary>
    ''' Same 0 to 12 range as scalemusic and the label arrays.
    ''' </summary>
    Dim buildanswer(12) As String

End Class
