''' <summary>
''' Hosts a WebBrowser control that opens on one of two start pages and lets menu items switch it to
''' other fixed pages. Browser_Load reads navwindow once: the value "chords" selects the chord
''' library page, and anything else, including the empty default, selects the home page. Every
''' handler clears navwindow afterwards, so a request set by a caller applies only to the next load.
''' The handlers share no other state, and each menu handler except the close item issues one
''' Navigate call.
''' </summary>
Public Class Browser
    ' A page request set before the browser opens; only "chords" is read (Browser_Load).
    Public navwindow As String = ""

    ''' <summary>
    ''' Goes to the same home page that Browser_Load uses as its fallback.
    ''' </summary>
    Private Sub ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToWwwlornefencomcheckForSRMUpdatesToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.lornefen.example")
        ' Clearing the request after a manual navigation keeps a stale "chords" value from
        ' steering a later load.
        navwindow = ""

    End Sub

    ''' <summary>
    ''' Runs once when the form loads, so callers must set navwindow before showing the form for it
    ''' to take effect.
    ''' </summary>
    Private Sub Browser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        Me.Text = "Your current GFW version is " + String.Format("Version {0}", My.Application.Info.Version.ToString)

        If (navwindow = "chords") Then
            WebBrowser1.Navigate("http://www.lornefen.example/SightReaderMaster/ChordLibrarydownloads/ChordLibrary.htm")
        Else
            WebBrowser1.Navigate("http://www.lornefen.example")
        End If

        ' After this the request is spent, and a new request needs navwindow set again before the
        ' next load.
        navwindow = ""

    End Sub

    ''' <summary>
    ''' Opens the same page that a "chords" request opens at load.
    ''' </summary>
    Private Sub ConnectToChordLibraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToChordLibraryToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.lornefen.example/SightReaderMaster/ChordLibrarydownloads/ChordLibrary.htm")
        navwindow = ""

    End Sub

    Private Sub TheBrinolorDordaliaGuitarSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheBrinolorDordaliaGuitarSiteToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.lornefen.example/seanclancy")
        navwindow = ""

    End Sub

    Private Sub BrinolorDordaliaAtMySpaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrinolorDordaliaAtMySpaceToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.myspace.com/seanclancy")
        navwindow = ""

    End Sub

    Private Sub CloseBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBrowserToolStripMenuItem.Click

        ' close browser

        navwindow = ""
        Me.Close()

    End Sub

    Private Sub TransribeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransribeToolStripMenuItem.Click

        ' Transcribe!

        WebBrowser1.Navigate("https://secure.avangate.com/order/product.php?PRODS=649328&QTY=1&AFFILIATE=YOUR_AFFILIATE_ID")
        navwindow = ""

    End Sub

    Private Sub PurePitchperfectPitchCourseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurePitchperfectPitchCourseToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.purepitchmethod.com/?hop=YOUR_AFFILIATE_ID")
        navwindow = ""

    End Sub

    Private Sub SingingSuccessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingingSuccessToolStripMenuItem.Click

        WebBrowser1.Navigate("http://www.1shoppingcart.com/app/?af=YOUR_AFFILIATE_ID")
        navwindow = ""

    End Sub

    Private Sub FreeStuffAndOtherUsefulToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeStuffAndOtherUsefulToolsToolStripMenuItem.Click

        WebBrowser1.Navigate("http://astore.amazon.com/YOUR_STORE_ID")
        navwindow = ""

    End Sub

    Private Sub LastestVersionAvailableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastestVersionAvailableToolStripMenuItem.Click

        ' lastest update

        WebBrowser1.Navigate("http://www.lornefen.example/Registration/LatestUpdate.html")
        navwindow = ""

    End Sub

End Class
