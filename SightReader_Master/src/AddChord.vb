<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddChord
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Camerabttn As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' Despite its name this field holds a ToolStripSeparator, not a button, so it raises no Click.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

#Region "Variables"

    '# Initializing Variables
    Dim specialnote As Boolean
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 17 entries, index 0 to 16.
    ''' </summary>
    Dim ScalePattern(16) As String
    ''' <summary>
    ''' 13 slots, index 0 to 12.
    ''' </summary>
    Dim z(12) As String
    Dim rootcircle As System.Drawing.Image
    Dim notecircle As System.Drawing.Image
    Dim passingnote As System.Drawing.Image
    ''' <summary>
    ''' 96 slots, index 0 to 95, which equals the six sets of 16 note labels declared above (12 plus
    ''' 4 per set, 6 × 16 = 96); adding more fret labels means raising this bound.
    ''' </summary>
    Dim fretArray(95) As Label
    Dim sp1 As Boolean 'This is a special button wher it changes the fret when clicked and not released
    Dim INDEXER As Integer
    Dim fretnote As String
    ''' <summary>
    ''' Both bounds are upper indices, giving 12 rows by 9 columns (0 to 11, 0 to 8).
    ''' </summary>
    Dim frets(11, 8) As Integer 'This is a temporary 2D array that will hold the highest fret number on each string
    Dim accidentalchoose As Integer
    Dim fretclicker As Boolean = False 'have a boolean check if fret has been clicked.
    ''' <summary>
    ''' 13 slots, index 0 to 12.
    ''' </summary>
    Dim degree(12) As String
    Dim spec As String
    Dim defaultpopulate As Integer
    Dim board As Image
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so tempo and transpose are both
    ''' Integer and both start at 0.
    ''' </summary>
    Dim tempo, transpose As Integer
    ''' <summary>
    ''' 21 slots, index 0 to 20; anything that records pressed positions must stay within that range
    ''' or it throws IndexOutOfRangeException.
    ''' </summary>
    Dim playing(20) As Integer 'This array will have the position of the buttons that are currently pressed
    Dim num_notes As Integer
    '(7/20/10) New Sight Reader Player Variable introduced in to make it easier to change the tempo of the show.
    Dim notespeed, player As Integer
    '(7/20/10) FA is the multidimensional arrray that holds the name of the note in column 0 and location of start appears in column 1
    Dim FA(280, 1) As String
#End Region

    ''' <summary>
    ''' InitializeComponent creates every control field; until it returns they are Nothing, so any
    ''' setup added here has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' components stays Nothing unless the designer created it, so it is checked before
            ' use; it is only disposed when disposing is True, since managed objects must not be
            ' touched during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on both the disposing and finalizer paths so the form's own window handle is
            ' always released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
