Partial Class SROptions
    Inherits System.Windows.Forms.Form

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

    Dim clicknoteFB(95) As System.Windows.Forms.Label
    Dim extender As String = ""
    Dim SGroup(29) As System.Windows.Forms.CheckBox
    Dim RestsComB(29) As System.Windows.Forms.ComboBox
    Dim ChanceComB(29) As System.Windows.Forms.ComboBox
    Dim SGrouparray(200, 90) As String
    Dim settingsrecall As Boolean = False
    Dim fretarray(95) As System.Windows.Forms.Label
    Dim upnoteslbl(15) As System.Windows.Forms.Label
    Dim frets(11, 8) As Integer
    Private rootcircle As System.Drawing.Image = My.Resources.root_circle
    Private notecircle As System.Drawing.Image = My.Resources.note_circle
    Private passingnote As System.Drawing.Image = My.Resources.passingnote_circle
    Private circleroot As System.Drawing.Image = My.Resources.circlerool
    Private circleselect As System.Drawing.Image = My.Resources.circle
    Private flash As System.Drawing.Image = My.Resources.longfretboard
    Private printerimage As System.Drawing.Image = My.Resources.printer

End Class
