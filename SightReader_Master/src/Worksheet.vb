' Runs a worksheet editor form. A side panel (Panel1) lists the shared image library as numbered
' thumbnails, and clicking a thumbnail places a copy of its image as a draggable shape on the
' PictureBox1 canvas. Menu items add text boxes and can scale, rotate, layer, hide, print and save
' what is on the canvas. Library images live in WS, with their sizes in WSdim and the last used
' slot in worksheetnu. Placed items live in the shapes and information1 arrays, tracked by onpage
' and textonpage. The selected and SelectedType fields form the shared selection: click handlers
' set them, and the scale, rotate, delete and drag handlers check them, so an item must be clicked
' before those menus act on it.
Imports System.IO
Public Class WorkSheet
    ''' <summary>
    ''' Kind of item the selected index refers to: "Shape", "Text", "Thumbnail" or empty; handlers
    ''' compare against these exact strings.
    ''' </summary>
    Private SelectedType As String
    ''' <summary>
    ''' Page settings edited by the page setup dialog and copied onto pd before printing.
    ''' </summary>
    Private PrintPageSettings As New Drawing.Printing.PageSettings
    ''' <summary>
    ''' Number labels shown above each library thumbnail; like the other arrays declared with (100),
    ''' it has slots 0 to 100.
    ''' </summary>
    Private panellabel(100) As Label
    Private PanelOpen As Boolean = True
    Private PanleIsOpen As Boolean = False
    ''' <summary>
    ''' Library thumbnails in Panel1, rebuilt by add_thumbnail; each index matches the WS slot it
    ''' shows.
    ''' </summary>
    Dim thumbnail(100) As PictureBox
    ''' <summary>
    ''' Index of the clicked item within shapes or information1 (or the library slot after a
    ''' thumbnail click), depending on SelectedType.
    ''' </summary>
    Dim selected As Integer
    ''' <summary>
    ''' Highest used index in shapes; -1 means no shape has been placed, so loops from 0 To onpage
    ''' run zero times.
    ''' </summary>
    Dim onpage As Integer = -1
    ''' <summary>
    ''' Highest used index in information1; -1 means no text box exists yet.
    ''' </summary>
    Dim textonpage As Integer = -1
    Dim shapes(100) As PictureBox
    ''' <summary>
    ''' Per shape: column 0 is the base width, column 1 the base height, and column 2 the scale
    ''' percent (25, 50, 75, 100, 150 or 200) last chosen, which shapes_rotate reapplies.
    ''' </summary>
    Dim shapesXY(100, 2) As Integer
    Dim information1(100) As TextBox
    Dim bttn(5) As Button
    ''' <summary>
    ''' My Documents path, used as the root of the save dialog's starting folder.
    ''' </summary>
    Dim dir As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>
    ''' Name of the control being dragged, set on mouse down and cleared on mouse up; mouse move
    ''' repositions only while it matches the selected control's name.
    ''' </summary>
    Dim myMousedown As String
    ''' <summary>
    ''' Cursor offset from the dragged control's top-left corner, kept so the grab point stays under
    ''' the cursor while moving.
    ''' </summary>
    Dim mouseX, mouseY As Integer
    Dim shrinkerX, shrinkerY As Integer
    Dim angle As Integer
    ''' <summary>
    ''' Print document for the canvas; its PrintPage handler is attached in WorkSheet_Shown.
    ''' </summary>
    Public pd As New System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Rebuilds the library panel each time the form gets focus, so the panel reflects the current
    ''' contents of WS.
    ''' </summary>
    Private Sub WorkSheet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        add_thumbnail()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GFW
        ' F1 help points at the compiled help file in the data folder under Fappdata.
        HelpProvider1.HelpNamespace = Fappdata & "\data\GuitarFreakWorkstation.chm"
        ' A worksheetnu of -1 means an empty library, so the panel is built only when at least one
        ' image exists.
        If worksheetnu > -1 Then
            add_thumbnail()
        End If

        ' Parenting the title controls to the canvas keeps them inside it, so DrawToBitmap
        ' includes the title when printing or saving.
        TitleTextBox.Parent = PictureBox1
        TitleLabel.Parent = PictureBox1

    End Sub

    ''' <summary>
    ''' Rebuilds Panel1 from scratch: it disposes the old controls, then creates a number label and
    ''' a thumbnail for every library slot from 0 to worksheetnu.
    ''' </summary>
    Private Sub add_thumbnail()
        Dim place As Integer
        Dim place1 As Integer = 0
        ' Copies the controls out before clearing, so each one can be disposed after it has been
        ' removed from the panel.
        Dim oldControls(Panel1.Controls.Count - 1) As Control
        Panel1.Controls.CopyTo(oldControls, 0)
        Panel1.Controls.Clear()
        For Each oldControl As Control In oldControls
            ' Only the number labels, whose names start with "clipboardsender ", were given a Font
            ' created in this class, so only their fonts are disposed.
            Dim oldFont As Font = If(oldControl.Name.StartsWith("clipboardsender "), oldControl.Font, Nothing)
            oldControl.Dispose()
            If oldFont IsNot Nothing Then oldFont.Dispose()
        Next
        ' Each label and thumbnail pair takes 140 pixels vertically, with the thumbnail 25 pixels
        ' below its label; for example, slot 2 has its label at top 280 and its thumbnail at 305.
        For place = 0 To worksheetnu
            panellabel(place) = New System.Windows.Forms.Label
            panellabel(place).Text = place
            panellabel(place).Top = place1
            panellabel(place).Left = 50
            panellabel(place).Font = New Font("Arial", 12, FontStyle.Bold)
            panellabel(place).ForeColor = Color.Red
            Panel1.Controls.Add(panellabel(place))
            ' The name carries the slot number, which the clipboard and hover handlers recover
            ' with Replace and Val.
            panellabel(place).Name = "clipboardsender " & place
            AddHandler panellabel(place).Click, AddressOf thumbnail_To_Clipboard
            AddHandler panellabel(place).MouseLeave, AddressOf thumbnail_normal
            AddHandler panellabel(place).MouseHover, AddressOf thumbnail_To_hover


            thumbnail(place) = New PictureBox
            thumbnail(place).Name = "thumbnail " & place
            ' Shows the library bitmap itself, stretched into a 100 by 100 box;
            ' thumbnailpicture_click reuses this image for the placed shape.
            thumbnail(place).BackgroundImage = WS(place)
            thumbnail(place).BackgroundImageLayout = ImageLayout.Stretch
            thumbnail(place).Size = New System.Drawing.Size(100, 100)
            thumbnail(place).Top = place1 + 25
            thumbnail(place).Left = 5
            thumbnail(place).Visible = True
            Panel1.Controls.Add(thumbnail(place))

            AddHandler thumbnail(place).Click, AddressOf thumbnailpicture_click

            place1 = place1 + 140
        Next place

    End Sub

    ''' <summary>
    ''' Places a new shape on the canvas from the clicked thumbnail. The slot number is parsed from
    ''' the control name ("thumbnail 3" gives 3) and used to look up the image's natural size in
    ''' WSdim.
    ''' </summary>
    Private Sub thumbnailpicture_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pPictureName As String
        Dim pictureclicked As PictureBox
        pictureclicked = CType(sender, PictureBox)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("thumbnail ", "")
        selected = Val(pPictureName)

        ' Shapes are appended: onpage moves to the next slot, and slots of hidden shapes are not
        ' reused.
        onpage = onpage + 1


        shapes(onpage) = New PictureBox
        shapes(onpage).Name = "shape " & onpage
        shapes(onpage).Image = pictureclicked.BackgroundImage
        shapes(onpage).SizeMode = PictureBoxSizeMode.StretchImage
        shapes(onpage).Top = 300
        shapes(onpage).Left = 300
        ' The shape starts at the image's full pixel size from WSdim, not at the 100 by 100
        ' thumbnail size.
        shapes(onpage).Width = WSdim(selected, 0)
        shapes(onpage).Height = WSdim(selected, 1)
        shapes(onpage).Visible = True
        shapes(onpage).BringToFront()
        PictureBox1.Controls.Add(shapes(onpage))
        shapes(onpage).BringToFront()

        ' Only Click is wired here; the drag handlers are added by shapes_click once the shape is
        ' selected.
        AddHandler shapes(onpage).Click, AddressOf shapes_click
        ' Here selected holds a library slot, not a shape index, and the shape-only menus ignore
        ' the new shape until it is clicked.
        SelectedType = "Thumbnail"

    End Sub

    ''' <summary>
    ''' Makes the clicked shape the selection: it clears the borders of all shapes from 0 to onpage,
    ''' then gives the clicked one a 3D border as a highlight.
    ''' </summary>
    Private Sub shapes_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim shapeselect As Integer
        For shapeselect = 0 To onpage
            shapes(shapeselect).BorderStyle = BorderStyle.None
        Next shapeselect

        Dim pPictureName As String
        Dim pictureclicked As PictureBox
        pictureclicked = CType(sender, PictureBox)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("shape ", "")
        selected = Val(pPictureName)

        pictureclicked.BorderStyle = BorderStyle.Fixed3D
        SelectedType = "Shape"
        pictureclicked.SizeMode = PictureBoxSizeMode.StretchImage
        ' The current displayed size becomes the base that the scale items divide or multiply, so
        ' clicking an already scaled shape makes later scaling relative to that size.
        shapesXY(selected, 0) = pictureclicked.Width
        shapesXY(selected, 1) = pictureclicked.Height
        ' The drag handlers are attached on selection rather than at creation, so a shape can be
        ' dragged only after it has been clicked.
        AddHandler pictureclicked.MouseDown, AddressOf shapes_MouseDown
        AddHandler pictureclicked.MouseUp, AddressOf shapes_MouseUp
        AddHandler pictureclicked.MouseMove, AddressOf shapes_MouseMove
        shapes(selected).SizeMode = PictureBoxSizeMode.StretchImage
        ' Selecting a shape also commits any pending title edit by copying the text box into the
        ' label.
        TitleTextBox.Visible = False
        TitleLabel.Text = TitleTextBox.Text
        TitleLabel.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a drag: it records which control is held and the offset between the screen cursor and
    ''' the shape's location in the canvas.
    ''' </summary>
    Private Sub shapes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If SelectedType = "Shape" Then
            myMousedown = shapes(selected).Name
            shapes(selected).BringToFront()
            mouseX = Cursor.Position.X - shapes(selected).Location.X
            mouseY = Cursor.Position.Y - shapes(selected).Location.Y
            shapes(selected).Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub shapes_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If SelectedType = "Shape" Then
            myMousedown = ""
            shapes(selected).Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Keeps the cursor's original offset while moving. For example, grabbing a shape at 300,300
    ''' with the cursor at 450,420 gives an offset of 150,120, so a later cursor at 470,430 places
    ''' the shape at 320,310.
    ''' </summary>
    Private Sub shapes_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Static, so the last handled cursor position survives between calls and move events with
        ' an unchanged cursor are skipped.
        Static p As Point
        If SelectedType = "Shape" Then
            Dim p1 As New Point(Cursor.Position.X, Cursor.Position.Y)
            If p1 <> p Then
                If myMousedown = shapes(selected).Name Then
                    shapes(selected).Location = New Point(Cursor.Position.X - mouseX, Cursor.Position.Y - mouseY)
                End If
                p = Cursor.Position
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles the library panel, bringing it in front of the canvas when shown.
    ''' </summary>
    Private Sub ShowLibraryToolbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLibraryToolbarToolStripMenuItem.Click
        If Panel1.Visible = False Then
            Panel1.Visible = True
            Panel1.BringToFront()
        Else
            Panel1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Appends the clipboard image to the library as slot worksheetnu + 1 with its size in WSdim,
    ''' then rebuilds the panel; with no image on the clipboard the library stays unchanged.
    ''' </summary>
    Private Sub CopyImageFromClipboardToCurrentLibraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageFromClipboardToCurrentLibraryToolStripMenuItem.Click
        Dim x As Integer
        Dim y As Integer
        If Clipboard.ContainsImage = True Then
            Dim MyClipImag As Image = Clipboard.GetImage()
            x = MyClipImag.Width
            y = MyClipImag.Height
            worksheetnu = worksheetnu + 1
            WS(worksheetnu) = New System.Drawing.Bitmap(x, y)
            WS(worksheetnu) = CType(MyClipImag, Bitmap)
            WSdim(worksheetnu, 0) = x
            WSdim(worksheetnu, 1) = y

        End If
        add_thumbnail()

        ' Clears the selection, so the scale and rotate menus do nothing until an item is clicked
        ' again.
        SelectedType = ""
        TitleTextBox.Visible = False
        TitleLabel.Text = TitleTextBox.Text
        TitleLabel.Visible = True

    End Sub
    Private Sub RefreshLibraryshowRecentlyAddedImagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        add_thumbnail()
        TitleTextBox.Visible = False
        TitleLabel.Text = TitleTextBox.Text
        TitleLabel.Visible = True
    End Sub
    ''' <summary>
    ''' Sets 25 percent, a quarter of the base size (a 400 by 200 base gives 100 by 50), and stores
    ''' the percentage so shapes_rotate can reapply it.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0) / 4))
            shapes(selected).Height = Int((shapesXY(selected, 1) / 4))
            shapesXY(selected, 2) = 25
        End If
    End Sub

    ''' <summary>
    ''' Sets 100 percent, restoring the base size recorded when the shape was last clicked or
    ''' rotated.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0)))
            shapes(selected).Height = Int((shapesXY(selected, 1)))
            shapesXY(selected, 2) = 100
        End If
    End Sub

    ''' <summary>
    ''' Sets 50 percent, half the base size: 400 becomes 200.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0) / 2))
            shapes(selected).Height = Int((shapesXY(selected, 1) / 2))
            shapesXY(selected, 2) = 50
        End If
    End Sub

    ''' <summary>
    ''' Dividing by 1.333... gives three quarters, so a 400 base becomes 300.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0) / 1.3333333333333333))
            shapes(selected).Height = Int((shapesXY(selected, 1) / 1.3333333333333333))
            shapesXY(selected, 2) = 75
        End If
    End Sub

    ''' <summary>
    ''' Sets 150 percent as the base plus half of it: 400 becomes 600.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0) + (shapesXY(selected, 0) / 2)))
            shapes(selected).Height = Int((shapesXY(selected, 1) + (shapesXY(selected, 1) / 2)))
            shapesXY(selected, 2) = 150
        End If
    End Sub

    ''' <summary>
    ''' Sets 200 percent, doubling the base: 400 becomes 800.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        If SelectedType = "Shape" Then
            shapes(selected).Width = Int((shapesXY(selected, 0) * 2))
            shapes(selected).Height = Int((shapesXY(selected, 1) * 2))
            shapesXY(selected, 2) = 200
        End If
    End Sub

    ''' <summary>
    ''' Each rotate item passes a clockwise angle in degrees to shapes_rotate.
    ''' </summary>
    Private Sub Clockwize90ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clockwize90ToolStripMenuItem.Click
        shapes_rotate(90)
    End Sub
    Private Sub FlipVerticallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlipVerticallyToolStripMenuItem.Click
        ' Passes 180 degrees, a half turn of the image.
        shapes_rotate(180)
    End Sub
    Private Sub AntiClockwize90ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AntiClockwize90ToolStripMenuItem.Click
        shapes_rotate(270)
    End Sub
    ''' <summary>
    ''' Rotates the selected shape's current image about its centre. It rotates the four corners,
    ''' shifts them so none is negative, and draws the image into a bitmap the size of the rotated
    ''' bounds. That bitmap becomes the shape's image and new base size, and the stored scale
    ''' percentage is then reapplied.
    ''' </summary>
    Private Sub shapes_rotate(ByVal angle)
        ' Commits any pending title edit even when no shape is selected.
        TitleTextBox.Visible = False
        TitleLabel.Text = TitleTextBox.Text
        TitleLabel.Visible = True
        If SelectedType = "Shape" Then
            Dim bm1, bm2 As Bitmap
            ' Copies the displayed image, so repeated rotations build on earlier ones.
            bm1 = New Bitmap(shapes(selected).Image)
            Dim wid, hgt As Single
            wid = bm1.Width
            hgt = bm1.Height
            ' Make the array of points defining the
            ' corners of the parallelogram.
            Dim corners(3) As Point
            corners(0) = New Point(0, 0)
            corners(1) = New Point(wid, 0)
            corners(2) = New Point(0, hgt)
            corners(3) = New Point(wid, hgt)

            ' Move the origin to the center of the image.
            Dim i As Long
            ' Centring makes the image centre the pivot; for a 200 by 100 image the corners become
            ' (-100,-50), (100,-50), (-100,50) and (100,50).
            Dim cx As Single = wid / 2.0
            Dim cy As Single = hgt / 2.0
            For i = 0 To 3
                corners(i).X -= cx
                corners(i).Y -= cy
            Next i

            ' Rotate.
            Dim theta As Single = Single.Parse(angle) * Math.PI / 180.0
            Dim sin_theta As Single = Math.Sin(theta)
            Dim cos_theta As Single = Math.Cos(theta)
            Dim X As Single
            Dim Y As Single
            For i = 0 To 3
                X = corners(i).X
                Y = corners(i).Y
                ' With 90 degrees, sin is 1 and cos is 0, so (x, y) becomes (-y, x) and the
                ' example corners become (50,-100), (50,100), (-50,-100) and (-50,100).
                corners(i).X = X * cos_theta - Y * sin_theta
                corners(i).Y = X * sin_theta + Y * cos_theta
            Next i

            ' Translate so X >= 0 and Y >= 0 for all corners.
            Dim xmin As Single = corners(0).X
            Dim ymin As Single = corners(0).Y
            For i = 1 To 3
                If xmin > corners(i).X Then xmin = corners(i).X
                If ymin > corners(i).Y Then ymin = corners(i).Y
            Next i
            For i = 0 To 3
                corners(i).X -= xmin
                corners(i).Y -= ymin
            Next i

            ' Create an output Bitmap and Graphics object.
            bm2 = New Bitmap(CInt(-2 * xmin), CInt(-2 * ymin))
            Dim gr_dest As Graphics = Graphics.FromImage(bm2)

            ' Draw the result onto the output Bitmap.
            ReDim Preserve corners(2)
            gr_dest.DrawImage(bm1, corners)
            gr_dest.Dispose()
            bm1.Dispose()
            ' The rotated bitmap sets the new base size, with width and height swapped for 90 and
            ' 270 degree turns.
            shapes(selected).Width = bm2.Width()
            shapes(selected).Height = bm2.Height()
            shapes(selected).Image = bm2
            shapesXY(selected, 0) = shapes(selected).Width
            shapesXY(selected, 1) = shapes(selected).Height
            ' Reapplies the stored percentage to the new base; a percentage of 0, as for a shape
            ' never scaled, matches no branch and leaves the full size.
            If shapesXY(selected, 2) = 25 Then
                shapes(selected).Width = Int((shapesXY(selected, 0) / 4))
                shapes(selected).Height = Int((shapesXY(selected, 1) / 4))
            End If
            If shapesXY(selected, 2) = 50 Then
                shapes(selected).Width = Int((shapesXY(selected, 0) / 2))
                shapes(selected).Height = Int((shapesXY(selected, 1) / 2))
            End If
            If shapesXY(selected, 2) = 75 Then
                ' Computes 75 percent as a quarter plus a half: a base of 200 gives 50 + 100 =
                ' 150.
                shapes(selected).Width = Int((shapesXY(selected, 0) / 4) + (shapesXY(selected, 0) / 2))
                shapes(selected).Height = Int((shapesXY(selected, 1) / 4) + (shapesXY(selected, 1) / 2))
            End If
            If shapesXY(selected, 2) = 100 Then
                shapes(selected).Width = Int((shapesXY(selected, 0)))
                shapes(selected).Height = Int((shapesXY(selected, 1)))
            End If

            If shapesXY(selected, 2) = 150 Then
                shapes(selected).Width = Int((shapesXY(selected, 0) + (shapesXY(selected, 0) / 2)))
                shapes(selected).Height = Int((shapesXY(selected, 1) + (shapesXY(selected, 1) / 2)))
            End If
            If shapesXY(selected, 2) = 200 Then
                shapes(selected).Width = Int((shapesXY(selected, 0) * 2))
                shapes(selected).Height = Int((shapesXY(selected, 1) * 2))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends a multiline text box with selected placeholder text to the canvas at 300,400, in the
    ''' next information1 slot.
    ''' </summary>
    Private Sub add_text()
        textonpage = textonpage + 1
        information1(textonpage) = New TextBox
        information1(textonpage).SetBounds(20, 20, 100, 30)
        information1(textonpage).Font = New Font("Arial", 12, FontStyle.Regular)
        information1(textonpage).Name = "label " & textonpage
        information1(textonpage).Multiline = True
        information1(textonpage).Text = "Type Here"
        information1(textonpage).SelectAll()
        PictureBox1.Controls.Add(information1(textonpage))
        information1(textonpage).Top = 400
        information1(textonpage).Left = 300
        information1(textonpage).Visible = True
        information1(textonpage).BringToFront()
        information1(textonpage).Text = "Type Here"
        information1(textonpage).SelectAll()

        ' The drag handlers come later from inform_click, so a text box must be clicked before it
        ' can be moved.
        AddHandler information1(textonpage).Click, AddressOf inform_click
        AddHandler information1(textonpage).TextChanged, AddressOf T_TextChanged
        ' A new text box becomes the selection at once, so Delete Selected Text acts on it without
        ' a click.
        selected = textonpage
        SelectedType = "Text"
    End Sub
    ''' <summary>
    ''' Fits a text box to its text plus 10 pixels each way; text measuring 80 by 19 gives a box of
    ''' 90 by 29.
    ''' </summary>
    Private Sub T_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim width As Integer = TextRenderer.MeasureText(box.Text, box.Font).Width + 10
        Dim height As Integer = TextRenderer.MeasureText(box.Text, box.Font).Height + 10
        box.Width = width
        box.Height = height

    End Sub

    ''' <summary>
    ''' Makes the clicked text box the selection: all boxes lose their border, then the clicked one
    ''' gets a 3D border and its index is parsed from a name such as "label 2".
    ''' </summary>
    Private Sub inform_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tabselected As Integer
        For tabselected = 0 To textonpage
            information1(tabselected).BorderStyle = BorderStyle.None
            information1(tabselected).BackColor = Color.White
        Next tabselected
        Dim pPictureName As String
        Dim pictureclicked As TextBox
        pictureclicked = CType(sender, TextBox)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("label ", "")
        selected = Val(pPictureName)
        pictureclicked.BorderStyle = BorderStyle.Fixed3D
        pictureclicked.BackColor = Color.White
        SelectedType = "Text"
        AddHandler pictureclicked.MouseDown, AddressOf Information1_MouseDown
        AddHandler pictureclicked.MouseUp, AddressOf Information1_MouseUp
        AddHandler pictureclicked.MouseMove, AddressOf Information1_MouseMove
    End Sub

    ''' <summary>
    ''' Starts a text box drag, recording the held control and the cursor offset the same way
    ''' shapes_MouseDown does.
    ''' </summary>
    Private Sub Information1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If SelectedType = "Text" Then
            myMousedown = information1(selected).Name
            information1(selected).BringToFront()
            mouseX = Cursor.Position.X - information1(selected).Location.X
            mouseY = Cursor.Position.Y - information1(selected).Location.Y
            information1(selected).Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub Information1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If SelectedType = "Text" Then
            myMousedown = ""
            information1(selected).Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Moves the held text box so the cursor keeps its grab offset, skipping events where the
    ''' cursor has not moved.
    ''' </summary>
    Private Sub Information1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Static p As Point
        If SelectedType = "Text" Then
            Dim p1 As New Point(Cursor.Position.X, Cursor.Position.Y)
            If p1 <> p Then
                If myMousedown = information1(selected).Name Then
                    information1(selected).Location = New Point(Cursor.Position.X - mouseX, Cursor.Position.Y - mouseY)
                End If
                p = Cursor.Position
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds a new text box from the menu.
    ''' </summary>
    Private Sub TextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextToolStripMenuItem.Click
        add_text()

    End Sub
    ''' <summary>
    ''' Commits a title edit by copying the text box into the label and swapping their visibility.
    ''' </summary>
    Private Sub TitleTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TitleTextBox.Visible = False
        TitleLabel.Text = TitleTextBox.Text
        TitleLabel.Visible = True
        SelectedType = ""
    End Sub
    ''' <summary>
    ''' Enters title edit mode: the text box takes the label's text and replaces it on screen until
    ''' an action commits it back.
    ''' </summary>
    Private Sub EditTitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTitleToolStripMenuItem.Click
        TitleTextBox.Left = 0
        TitleTextBox.Visible = True
        TitleTextBox.Text = TitleLabel.Text
        TitleLabel.Visible = False
        SelectedType = ""
    End Sub
    Private Sub TitleLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TitleTextBox.Left = 0
        TitleTextBox.Visible = True
        TitleTextBox.Text = TitleLabel.Text
        TitleLabel.Visible = False
        SelectedType = ""
    End Sub


    ''' <summary>
    ''' Hides the form rather than closing it, so the canvas and library state persist while the
    ''' form instance lives.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Shown is raised on first display, so the PrintPage handler is attached once per form
    ''' instance.
    ''' </summary>
    Private Sub WorkSheet_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        AddHandler pd.PrintPage, AddressOf printit
    End Sub

    ''' <summary>
    ''' Renders the canvas and its child controls to a bitmap of the canvas's pixel size and draws
    ''' it at the page origin.
    ''' </summary>
    Private Sub printit(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim bmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        PictureBox1.DrawToBitmap(bmp, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))

        e.Graphics.DrawImage(bmp, 0, 0, PictureBox1.Width, PictureBox1.Height)
        bmp.Dispose()
    End Sub

    ''' <summary>
    ''' Saves a snapshot of the canvas, including its child controls, as an image file in the format
    ''' chosen in the dialog.
    ''' </summary>
    Private Sub SaveThisFileYouveCreatedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveThisFileYouveCreatedToolStripMenuItem.Click
        Dim bmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        PictureBox1.DrawToBitmap(bmp, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))
        Dim sv As New SaveFileDialog
        sv.Title = "Save Your Design as a Handy Jpg Graphics file"
        sv.CreatePrompt = True
        ' FilterIndex is 1-based in this filter order: 1 is JPEG, 2 is BMP and 3 is GIF.
        sv.Filter = "JPeg Image|*.jpg|Bitmap Image|*.bmp|Gif Image|*.gif"
        sv.InitialDirectory = dir & "\Guitar Freak User Files\"
        ' Suggests the current title as the file name.
        sv.FileName = TitleLabel.Text
        Dim result As System.Windows.Forms.DialogResult = sv.ShowDialog()
        If result = Windows.Forms.DialogResult.OK AndAlso sv.FileName <> "" Then
            Try
                ' JPEG is the default, covering filter index 1.
                Dim saveFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                If sv.FilterIndex = 2 Then saveFormat = System.Drawing.Imaging.ImageFormat.Bmp
                If sv.FilterIndex = 3 Then saveFormat = System.Drawing.Imaging.ImageFormat.Gif
                bmp.Save(sv.FileName, saveFormat)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        ' The snapshot is disposed whether or not the dialog was confirmed.
        bmp.Dispose()

    End Sub

    ''' <summary>
    ''' Resets the worksheet and library. Placed items are hidden, though they remain children of
    ''' the canvas. The arrays are replaced with fresh 101-slot arrays and every counter returns to
    ''' -1, so later additions start again at index 0.
    ''' </summary>
    Private Sub ClearAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllToolStripMenuItem.Click
        Dim count As Integer

        For count = 0 To onpage
            shapes(count).Hide()
        Next count
        For count = 0 To textonpage
            information1(count).Hide()
        Next count

        Panel1.Controls.Clear()

        shapes = New PictureBox(100) {}
        information1 = New TextBox(100) {}
        thumbnail = New PictureBox(100) {}
        WS = New Bitmap(100) {}
        onpage = -1
        textonpage = -1
        worksheetnu = -1
        SelectedType = ""
        shapesXY = New Integer(100, 2) {}
    End Sub

    ''' <summary>
    ''' Empties only the library and its panel; shapes already on the canvas keep their images.
    ''' </summary>
    Private Sub ClearAllFromGraphicListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllFromGraphicListToolStripMenuItem.Click
        Panel1.Controls.Clear()
        WS = New Bitmap(100) {}
        worksheetnu = -1
    End Sub

    ''' <summary>
    ''' Sends the selected shape behind the canvas's other children, then raises the other shapes in
    ''' index order, so among them the highest index ends on top.
    ''' </summary>
    Private Sub SendImageToBackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendImageToBackToolStripMenuItem.Click
        Dim textplace As Integer
        If SelectedType = "Shape" Then
            shapes(selected).SendToBack()
        End If
        For textplace = 0 To onpage
            If textplace <> selected Then
                shapes(textplace).BringToFront()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deleting only hides the selected shape; it keeps its slot, so the other shapes' indices and
    ''' names stay valid.
    ''' </summary>
    Private Sub DeleteSelectedShapeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedShapeToolStripMenuItem.Click
        Dim shapeplace As Integer
        Dim count As Integer = -1
        If SelectedType = "Shape" Then
            For shapeplace = 0 To onpage
                If shapeplace = selected Then
                    shapes(shapeplace).Hide()
                Else
                    count = count + 1
                End If

            Next shapeplace
        End If
    End Sub
    ''' <summary>
    ''' Hides the selected text box, which keeps its slot in information1.
    ''' </summary>
    Private Sub DeleteSelectedTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedTextToolStripMenuItem.Click
        Dim shapeplace As Integer
        Dim count As Integer = -1
        If SelectedType = "Text" Then
            For shapeplace = 0 To textonpage
                If shapeplace = selected Then

                    information1(shapeplace).Hide()

                Else
                    count = count + 1
                End If

            Next shapeplace
        End If
    End Sub

    ''' <summary>
    ''' Lets the page setup dialog edit PrintPageSettings, then makes them pd's defaults for
    ''' printing and preview.
    ''' </summary>
    Private Sub PageSteupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSteupToolStripMenuItem.Click
        Try
            SetupPage.PageSettings = PrintPageSettings
            SetupPage.ShowDialog()
            pd.DefaultPageSettings = PrintPageSettings
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After the PrintWin dialog returns OK, shows pd in a maximized preview, which renders pages
    ''' through printit.
    ''' </summary>
    Private Sub PrintWorksheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintWorksheetToolStripMenuItem.Click
        Dim pppp As New PrintPreviewDialog
        If PrintWin.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                pppp.Document = pd
                pppp.WindowState = FormWindowState.Maximized
                pppp.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        pppp.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the help PDF from the data folder with the application the system associates with it.
    ''' </summary>
    Private Sub PressF1ForHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressF1ForHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Fappdata & "\data\Helpfiles\Work Sheet and Resource Page.pdf")
    End Sub
    ''' <summary>
    ''' Copies the library image for the clicked label's slot to the clipboard, parsing the slot
    ''' from a name such as "clipboardsender 4".
    ''' </summary>
    Private Sub thumbnail_To_Clipboard(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pPictureName As String
        Dim pictureclicked As Label
        pictureclicked = CType(sender, Label)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("clipboardsender ", "")
        Dim pplace As Integer = Val(pPictureName)
        Clipboard.SetImage(WS(pplace))

    End Sub
    ''' <summary>
    ''' Restores the label after hover: it goes back to left 50, the 12 point font and its slot
    ''' number as text.
    ''' </summary>
    Private Sub thumbnail_normal(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pPictureName As String
        Dim pictureclicked As Label
        pictureclicked = CType(sender, Label)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("clipboardsender ", "")
        Dim pplace As Integer = Val(pPictureName)
        pictureclicked.Left = 50
        pictureclicked.Font = New Font("Arial", 12, FontStyle.Bold)
        pictureclicked.Text = pPictureName

    End Sub
    ''' <summary>
    ''' On hover, the label shrinks, moves left and shows a prompt that clicking copies the image.
    ''' </summary>
    Private Sub thumbnail_To_hover(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pPictureName As String
        Dim pictureclicked As Label
        pictureclicked = CType(sender, Label)
        pPictureName = pictureclicked.Name
        pPictureName = pPictureName.Replace("clipboardsender ", "")
        Dim pplace As Integer = Val(pPictureName)
        pictureclicked.Left = 15
        pictureclicked.AutoSize = True
        pictureclicked.Font = New Font("Arial", 9, FontStyle.Bold)
        pictureclicked.Text = "Click > Clipboard"
    End Sub

End Class
