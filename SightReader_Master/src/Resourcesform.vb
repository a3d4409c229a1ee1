' Shows a worksheet image in PictureBox1 and lets the user load it from a file, copy it to the
' clipboard, set up the page and preview it for printing, or open other forms and help. Printing
' goes through pd. Page setup copies PrintPageSettings into pd's defaults, the preview dialog
' drives pd, and pd's PrintPage event, hooked up when the form is shown, calls printit to draw a
' snapshot of the picture box. Printing and clipboard copy share printBmp, and each of them
' disposes the previous snapshot before making a new one.
Imports System.Drawing.Printing

Public Class Resourcesform
  
    Dim PrintPageSettings As New PageSettings
    Dim pd As New PrintDocument
    ''' <summary>
    ''' Last snapshot of PictureBox1, replaced by each print or clipboard copy.
    ''' </summary>
    Dim printBmp As Bitmap
    Dim dir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) ' Initialize dir to user's doc folder

    Private Sub OpenWorksheet()
        With OpenFileDialog1
            .Filter = "JPeg Image|*.jpg|Bitmap Image|*.bmp|Gif Image|*.gif"
            .FilterIndex = 1
            .Multiselect = False
            .Title = "Locate Your Chosen Work Sheet File"
            .InitialDirectory = dir & "\Guitar Freak User Files\"
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName = "" Then Exit Sub
            ' The old image is disposed only after the new file has loaded, so a failed load
            ' leaves the current image showing.
            Dim oldImage As Image = Me.PictureBox1.Image
            Me.PictureBox1.Image = Bitmap.FromFile(OpenFileDialog1.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub
    Private Sub CopyImageFromClipboardToCurrentLibraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Click
        OpenWorksheet()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Hiding keeps this instance and its loaded image, so showing the form again returns to
        ' the same state.
        Me.Hide()
    End Sub

    Private Sub PrintThisPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintThisPageToolStripMenuItem.Click

    End Sub


    Private Sub Resourcesform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.GFW
        Me.HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
    End Sub

    Private Sub Resourcesform_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' printit then runs for each page that pd renders, including each render in the preview.
        AddHandler pd.PrintPage, AddressOf printit
    End Sub

    ''' <summary>
    ''' Draws one page only, since HasMorePages is left False.
    ''' </summary>
    Private Sub printit(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If printBmp IsNot Nothing Then printBmp.Dispose()
        ' The snapshot matches the control's pixel size. A 400 by 300 box becomes a 400 by 300
        ' bitmap, drawn at the page's top-left corner in the default hundredths of an inch, so it
        ' is about 4 by 3 inches and is not scaled to the paper.
        printBmp = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        'Draw current screen in printBmp 
        PictureBox1.DrawToBitmap(printBmp, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))
        'Draw bitmap in Graphics object e.Graphics of PrintPageEventArgs object 
        e.Graphics.DrawImage(printBmp, 0, 0, PictureBox1.Width, PictureBox1.Height)
    End Sub

    Private Sub CopyPresentGarphicToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPresentGarphicToClipboardToolStripMenuItem.Click
        If printBmp IsNot Nothing Then printBmp.Dispose()
        printBmp = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        'Draw current screen in printBmp 
        PictureBox1.DrawToBitmap(printBmp, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))
        ' This copies what the box currently displays, which can differ in size from the image
        ' file that was loaded.
        Clipboard.SetImage(printBmp)
    End Sub

    Private Sub LaunchMetronomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchMetronomeToolStripMenuItem.Click
        Metronome.Show()
    End Sub

    Private Sub PrintThisPageToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintThisPageToolStripMenuItem1.Click
        Using pdlg As New PrintPreviewDialog
        ' The preview opens only when PrintWin returns OK. The Using block disposes the preview
        ' dialog on every path.
        If PrintWin.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                pdlg.Document = pd
                pdlg.WindowState = FormWindowState.Maximized
                pdlg.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        End Using
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        Try
            ' SetupPage edits PrintPageSettings in place. Copying it into pd afterwards makes
            ' later previews use the chosen paper and margins.
            SetupPage.PageSettings = PrintPageSettings
            SetupPage.ShowDialog()
            pd.DefaultPageSettings = PrintPageSettings
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LaunchMiniQuickchordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchMiniQuickchordsToolStripMenuItem.Click
        neckwindow.Show()
    End Sub

    Private Sub PressF1ForHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressF1ForHelpToolStripMenuItem.Click
        ' Opens the PDF with the shell's default handler for that file type.
        Process.Start(Fappdata & "\data\Helpfiles\Work Sheet and Resource Page.pdf")
    End Sub
End Class
