' A Windows Forms window class that builds its controls in the constructor and releases its
' component container on disposal. It declares the window's controls with WithEvents, so event
' handlers can attach to them by name, and holds class-level Private state shared by the class's
' other partial parts: string grids, images, note tables and playback flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SRWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the form's controls before the constructor returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if releasing the components
        ' throws.
        Try
            ' Managed components are released only when disposing is True. The container may be
            ' Nothing if no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents notevol1 As knob.UserControl1
    Friend WithEvents clickVol As knob.UserControl1
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SeeTheHelpForThisToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTheHelpForTheSightReaderOptionsPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTheTipsOnSightreadingPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents keybox As System.Windows.Forms.Label
    Friend WithEvents CurtainDrop As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CurtainL As System.Windows.Forms.PictureBox
    Friend WithEvents CurtainR As System.Windows.Forms.PictureBox
    Friend WithEvents CurtainLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurtainRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' VB upper bounds are inclusive, so this grid has 121 rows by 5 columns. musicarray1 has the
    ''' same shape.
    ''' </summary>
    Dim musicarray(120, 4) As String
    Dim musicarray1(120, 4) As String
    Dim restgraphics As Bitmap
    Dim MyBitbliter As New BitBliter
    Dim staffup As Integer = 0
    Dim oddtime As Boolean = True

    ''' <summary>
    ''' Holds 96 labels, indexes 0 to 95. frets below is 12 by 9.
    ''' </summary>
    Dim fretArray(95) As Label
    Dim frets(11, 8) As Integer
    ''' <summary>
    ''' The single As clause gives all eight names the Image type.
    ''' </summary>
    Dim board, rootcircle, notecircle, passingnote, timesigone, timesigtwo, timesigthree, stave As Image
    Dim bassnote As Integer = 0
    Dim tempotempo As Double
    ''' <summary>
    ''' Six rows by fifteen columns of strings.
    ''' </summary>
    Dim vboard(5, 14) As String
    Dim chorder As Integer
    Dim lowrange, highrange As String
    Dim lastnote(17) As String
    ''' <summary>
    ''' Each array is 90 by 3 Object elements.
    ''' </summary>
    Dim availnotes(89, 2), allnotes(89, 2) As Object
    Dim beat, notebeat As Integer
    Dim playnotetime As Decimal
    Dim playnumber As Integer
    Dim playing(6) As Integer
    Dim barplaying As Boolean = False
    Dim kickstart As Boolean = False
    Dim starter As Boolean
    ''' <summary>
    ''' Both volume integers start at 127.
    ''' </summary>
    Dim clickvol1 As Integer = 127
    Dim notevol As Integer = 127
End Class
