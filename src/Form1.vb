' Main window of an image viewer. It turns menu, toolbar, keyboard, mouse-wheel and timer input
' into calls on the one myImageViewer held in _imgView, and it redraws whenever that viewer raises
' ImageChanged. Redrawing fits the window to the picture, renders a scaled copy into PictureBox1,
' and then refreshes the title, the status labels and the Undo state. Toolbar buttons and most
' keys do no work of their own: they call PerformClick on the matching menu item, so each action
' lives in one handler. The fullscreen, slideshow and zoom fields are state shared by the render,
' paint, tick and label code, so a change to one of them shows only at the next redraw or label
' update.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class Form1

#Region "base vars"
    ''' <summary>
    ''' Image viewer engine
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents _imgView As New myImageViewer
    ''' <summary>
    ''' Picturebox: Crop image when don't fit to boundries
    ''' </summary>
    ''' <remarks></remarks>
    Private bFull_Crop As Boolean = False
    ''' <summary>
    ''' StatusStrip1 stays visible in fullscreen only when this is True. It is read only when
    ''' myMakeFullScreen enters fullscreen, so a change takes effect on the next entry.
    ''' </summary>
    Private bFull_ShowStatus As Boolean = False
    ''' <summary>
    ''' Same rule as bFull_ShowStatus, applied to pnlTop1 and pnlTop2 together.
    ''' </summary>
    Private bFull_ShowMenu As Boolean = False

    ''' <summary>
    ''' Draw progress line to show time to next picture
    ''' </summary>
    ''' <remarks></remarks>
    Private bSlide_ShowProgress As Boolean = True
    ''' <summary>
    ''' Time to next picture
    ''' </summary>
    ''' <remarks></remarks>
    Private iSlide_Interval As Integer = 30
    ''' <summary>
    ''' Actual time in slideshow
    ''' </summary>
    ''' <remarks></remarks>
    Private iSlide_cnt As Integer = 0

    ''' <summary>
    ''' Zoom factor, where 1 means 100%. It changes only by multiplying or dividing by iZoomDelta.
    ''' myUpdateImage never reads it, so the picture is drawn at the same fit whatever its value.
    ''' </summary>
    Private iZoom As Double = 1
    ''' <summary>
    ''' Step ratio for one zoom step in either direction. Zooming in has no upper limit.
    ''' </summary>
    Private iZoomDelta As Double = 1.1

#End Region

#Region "properites"
    ''' <summary>
    ''' Read-only, so the viewer instance cannot be swapped from outside, and neither can the
    ''' ImageChanged subscription that comes with it.
    ''' </summary>
    Public ReadOnly Property Viewer As myImageViewer
        Get
            Return _imgView
        End Get
    End Property

    ''' <summary>
    ''' Central redraw path for every picture change. It fits the window, renders the picture, then
    ''' updates the labels and the Undo state, in that order.
    ''' </summary>
    Private Sub _imgView_ImageChanged(sender As Object, e As EventArgs) Handles _imgView.ImageChanged
        If Viewer.HasPicture Then
            ' The window is fitted before rendering so that myUpdateImage scales to the picture
            ' box size that results. A size change may also trigger one extra redraw through
            ' PictureBox1_SizeChanged.
            myResizeWindow()
            myUpdateImage(_imgView.Picture.Image)
        Else
            ' With no picture, myUpdateImage still puts a blank bitmap into the box, which clears
            ' the display.
            myUpdateImage(Nothing)
        End If
        myUpdateImageInfoLabel()
        myHistoryChanged()
    End Sub
#End Region

#Region "Load/Save settings"
    Private Sub myLoadSettings()
        ' The list is cleared first so that a second call replaces it instead of appending. The
        ' add order fixes each entry's index: 0 for App1, 1 for App2 and 2 for App3. OpenW1 to
        ' OpenW3 pass those same indices to Viewer.OpenApp.
        Viewer.ExteralApp.Clear()
        Viewer.ExteralApp.Add(My.Settings.App1)
        Viewer.ExteralApp.Add(My.Settings.App2)
        Viewer.ExteralApp.Add(My.Settings.App3)
    End Sub

    Private Sub mySaveSettings()

    End Sub
#End Region

#Region "private functions"

    ''' <summary>
    ''' Checks if a image has some history changes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myHistoryChanged()
        ' When there is no picture, the Undo items keep whatever state they had.
        If Viewer.HasPicture = True Then
            Dim bEnabled As Boolean = False
            ' Undo is enabled whenever GetHistory is above zero. Zero or a negative value disables
            ' both the menu item and the toolbar button.
            If Viewer.Picture.GetHistory > 0 Then bEnabled = True

            UndoToolStripMenuItem.Enabled = bEnabled
            tsbUndo.Enabled = bEnabled
        End If

    End Sub

    ''' <summary>
    ''' Resize application windown after changing image
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myResizeWindow()
        ' Only a normal window is fitted. A maximized, fullscreen or minimized window keeps its
        ' size.
        If (Me.WindowState <> FormWindowState.Normal) Then Exit Sub

        If Viewer.HasPicture Then
            Dim mypict As myImage = Viewer.Picture
            ' A picture with no image, such as a file that could not be read, leaves the window as
            ' it is.
            If (Not (mypict.Image Is Nothing)) Then

                ' The screen used is the one that holds the window's top-left corner. Only its
                ' working area counts, which leaves out the taskbar.
                Dim my_screen As Screen = Screen.FromPoint(Me.Location)
                Dim screen_size As Size = my_screen.WorkingArea.Size
                Dim screen_location As Point = my_screen.WorkingArea.Location
                Dim curent_picture_size As Size = PictureBox1.Size
                ' The frame, menus, toolbars and status bar together take up this much. It stays
                ' constant, so the largest possible picture box is the working area minus this
                ' amount.
                Dim window_delta_size As Size = Me.Size - curent_picture_size
                Dim max_picture_size As Size = screen_size - window_delta_size
                Dim pict_size = mypict.Image.Size
                ' When the width is too large, the picture is scaled to the maximum width with its
                ' ratio kept; if the height still overflows, it is scaled to the maximum height
                ' instead. Example: a 1920x1040 working area and a 20x60 delta give a 1900x980
                ' maximum. A 4000x2000 picture becomes 1900x950, which fits, so the window is set
                ' to 1920x1010.
                If ((pict_size.Width) > max_picture_size.Width) Then
                    curent_picture_size.Width = max_picture_size.Width
                    ' The / operator yields a Double, which is rounded when stored into the
                    ' integer Size field.
                    curent_picture_size.Height = ((pict_size.Height / pict_size.Width) _
                                * max_picture_size.Width)
                    If ((curent_picture_size.Height) > max_picture_size.Height) Then
                        curent_picture_size.Height = max_picture_size.Height
                        curent_picture_size.Width = ((pict_size.Width / pict_size.Height) _
                                    * max_picture_size.Height)
                    End If
                ElseIf ((pict_size.Height) > max_picture_size.Height) Then
                    ' Only the height overflows here. The picture is fitted to the maximum height,
                    ' and if the scaled width is still too wide it falls back to the maximum
                    ' width.
                    curent_picture_size.Height = max_picture_size.Height
                    curent_picture_size.Width = ((pict_size.Width / pict_size.Height) _
                                * max_picture_size.Height)
                    If ((curent_picture_size.Width) > max_picture_size.Width) Then
                        curent_picture_size.Width = max_picture_size.Width
                        curent_picture_size.Height = ((pict_size.Height / pict_size.Width) _
                                    * max_picture_size.Width)
                    End If
                Else
                    ' The picture fits as it is, so the box takes its exact pixel size and the
                    ' window shrinks or grows around it.
                    curent_picture_size.Width = pict_size.Width
                    curent_picture_size.Height = pict_size.Height
                    If ((curent_picture_size.Height) > max_picture_size.Height) Then
                        curent_picture_size.Height = max_picture_size.Height
                        curent_picture_size.Width = ((pict_size.Width / pict_size.Height) _
                                    * max_picture_size.Height)
                    End If
                End If


                ' The window is moved to the working area's top-left corner so that a large
                ' picture is not pushed off screen.
                Me.Location = screen_location
                Me.Size = curent_picture_size + window_delta_size
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-renders from the viewer's picture rather than from PictureBox1.Image. Repeated resizes
    ''' therefore always scale the original pixels, never an earlier scaled copy.
    ''' </summary>
    Private Sub myPicBoxResizeImage()
        If Viewer.HasPicture Then
            Dim img As Image = Viewer.Picture.Image
            myUpdateImage(img)
        End If
    End Sub

    ''' <summary>
    ''' Check if is posible paste image from clipboard
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myUpdatePasteButton()
        ' Sets the paste menu item and the paste toolbar button together, from a single test.
        Dim bEnable As Boolean = False
        If My.Computer.Clipboard.ContainsImage() Then
            bEnable = True
        Else
            ' For a file list, Paste is enabled if at least one listed file exists and has a
            ' supported extension.
            If My.Computer.Clipboard.ContainsFileDropList Then
                Dim mylist As System.Collections.Specialized.StringCollection = _
                My.Computer.Clipboard.GetFileDropList
                For Each filename As String In mylist
                    If System.IO.File.Exists(filename) Then

                        ' GetExtension keeps the dot, and ToLower lowercases the text, giving for
                        ' example ".jpg". Entries in Viewer.Extensions therefore match only when
                        ' written in that lowercase, dotted form.
                        Dim sFileExtension As String = System.IO.Path.GetExtension(filename).ToLower

                        For Each type As String In Viewer.Extensions
                            ' The loops keep going after a match. bEnable only ever changes from
                            ' False to True here.
                            If sFileExtension = type Then
                                bEnable = True
                            End If
                        Next
                    End If
                Next
            End If
        End If

        PasteToolStripMenuItem.Enabled = bEnable
        tsbPaste.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' Renders img into a new bitmap exactly the size of PictureBox1 and swaps it in. Scaling
    ''' happens once here, not on every paint.
    ''' </summary>
    Private Sub myUpdateImage(ByVal img As Drawing.Bitmap)
        Dim med As System.Drawing.Size = PictureBox1.Size
        ' A box with no area, as when the window is minimized, would make the Bitmap constructor
        ' throw, so nothing is drawn.
        If med.Height <= 0 Or med.Width <= 0 Then Exit Sub

        '  create new image and draw onto it the rest
        Dim obj_bmp As New System.Drawing.Bitmap(med.Width, med.Height)
        Dim obj_g As Drawing.Graphics = System.Drawing.Graphics.FromImage(obj_bmp)
        If (Not (img Is Nothing)) Then

            'scale ratio
            Dim src As System.Drawing.Size = img.Size
            ' dst starts at the source size, which stays the result when none of the branches
            ' below applies.
            Dim dst As System.Drawing.Size = img.Size
            Dim pt As System.Drawing.Point = New System.Drawing.Point()
            ' Crop mode fills the box: the picture is scaled to cover both sides, and the overflow
            ' falls outside the bitmap. Example: a 800x600 box and a 1600x1000 picture first give
            ' 800x500, which is too short, so the size becomes 960x600. pt.X is then -80, trimming
            ' 80 pixels on each side.
            If (bFull_Crop) Then
                dst.Width = med.Width
                dst.Height = (src.Height / src.Width) * med.Width
                If (dst.Height < med.Height) Then
                    dst.Height = med.Height
                    dst.Width = (src.Width / src.Height) * med.Height
                End If
            ElseIf (src.Width > med.Width) Then
                ' Fit mode shrinks only a picture larger than the box: first to the box width,
                ' then to the box height if it is still too tall. A smaller picture keeps its own
                ' size and is never enlarged. Example: a 800x600 box and a 1600x900 picture give
                ' 800x450 with pt.Y at 75.
                dst.Width = med.Width
                dst.Height = (src.Height / src.Width) * med.Width
                If (dst.Height > med.Height) Then
                    dst.Height = med.Height
                    dst.Width = (src.Width / src.Height) * med.Height
                End If
            ElseIf (src.Height > med.Height) Then
                dst.Height = med.Height
                dst.Width = (src.Width / src.Height) * med.Height
                If (dst.Width > med.Width) Then
                    dst.Width = med.Width
                    dst.Height = (src.Height / src.Width) * med.Width
                End If
            End If
            ' Half of the leftover space on each axis centres the picture. In crop mode the value
            ' turns negative, shifting the picture left or up so that it is cut evenly on both
            ' sides.
            pt.X = ((med.Width - dst.Width) / 2)
            pt.Y = ((med.Height - dst.Height) / 2)
            obj_g.DrawImage(img, pt.X, _
             pt.Y, dst.Width, _
             dst.Height)
        End If
        ' The Graphics is disposed before the bitmap is handed to the box.
        obj_g.Dispose()
        ' The old bitmap is disposed only after PictureBox1 holds the new one, so the box never
        ' paints from a disposed image.
        Dim old_bmp As Image = PictureBox1.Image
        PictureBox1.Image = obj_bmp
        If old_bmp IsNot Nothing Then old_bmp.Dispose()

    End Sub

    ''' <summary>
    ''' Toggles fullscreen. The current FormBorderStyle, not a separate flag, decides which way to
    ''' go, so both Fullscreen items act as on/off switches.
    ''' </summary>
    Private Sub myMakeFullScreen(Optional ByVal crop As Boolean = False)
        ' Crop is cleared on every call, so leaving fullscreen always returns to fit mode. It is
        ' also set before the window resizes, so the redraw fired by PictureBox1_SizeChanged
        ' already uses the new mode.
        bFull_Crop = False
        If Me.FormBorderStyle = FormBorderStyle.None Then
            ' The window is restored before the border comes back. The panels and the status strip
            ' are shown again regardless of bFull_ShowMenu and bFull_ShowStatus.
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.Sizable
            pnlTop1.Visible = True
            pnlTop2.Visible = True
            StatusStrip1.Visible = True
            pnlMain.BorderStyle = BorderStyle.Fixed3D
            Exit Sub
        Else
            bFull_Crop = crop
            ' The border is removed before maximizing, so the maximized size is computed for a
            ' window with no frame.
            Me.FormBorderStyle = FormBorderStyle.None
            pnlTop1.Visible = bFull_ShowMenu
            pnlTop2.Visible = bFull_ShowMenu
            StatusStrip1.Visible = bFull_ShowStatus
            pnlMain.BorderStyle = BorderStyle.None
            Me.WindowState = FormWindowState.Maximized

        End If

    End Sub

    ''' <summary>
    ''' Runs when the form gets focus. It looks only for an image on the clipboard, whereas
    ''' myUpdatePasteButton also accepts file lists.
    ''' </summary>
    Private Sub myCheckClipboard()
        Dim bOne_is As Boolean = False
        If My.Computer.Clipboard.ContainsImage Then
            bOne_is = True
        End If
        tsbPaste.Enabled = bOne_is
        PasteToolStripMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds the file name text once and writes it to the title, to the green label painted on the
    ''' picture, and to the status strip.
    ''' </summary>
    Private Sub myUpdateImageInfoLabel()
        Dim sFileName As String = ""
        Dim sProgramName As String = My.Application.Info.Title
        Dim sFullPath As String = ""

        Dim sIndex As String = ""
        Dim sDimension As String = ""
        Dim sChange As String = ""
        Dim sFileSize As String = ""
        If Viewer.HasPicture Then
            Dim pic As myImage = Viewer.Picture

            ' Exist gates the whole file part. A picture with no file keeps an empty name, index
            ' and size.
            If pic.Exist Then
                Dim fi As System.IO.FileInfo = pic.FileInfo
                sFileName = fi.Name
                sFullPath = fi.FullName
                ' The markers are prepended in a fixed order. Example: the 3rd of 12 files,
                ' photo.jpg, changed, with the slideshow running and zoom at 1, gives "[3/12] [>]
                ' *photo.jpg 100% ". The title then adds " - ", the program title and " [not
                ' saved]".
                If pic.isChanged Then
                    sFileName = "*" + sFileName
                    sChange = " [not saved]"
                End If
                If Timer1.Enabled Then sFileName = "[>] " + sFileName
                sFileName = sFileName + " " + (iZoom * 100).ToString("F0") + "% "

                If Viewer.Directory.Exist Then
                    ' The position shown is one more than GetIndexOf returns, and the total is the
                    ' directory's file count.
                    Dim current As Integer = (Viewer.Directory.GetIndexOf(pic.FileInfo) + 1)
                    Dim total As Integer = Viewer.Directory.Files.Count
                    sIndex = "[" + current.ToString + "/" + total.ToString + "]"
                    sFileName = sIndex + " " + sFileName
                End If
                sFileSize = pic.Info.FileSizeText
            End If
            ' Dimensions are filled in even for a picture with no file, such as one pasted from
            ' the clipboard, but not for a file that could not be read, which has no image.
            If Not pic.Image Is Nothing Then sDimension = pic.Image.Width.ToString + " x " + pic.Image.Height.ToString

            ' The full title is set only when there is a picture. Otherwise the other branch falls
            ' back to the bare program title.
            Me.Text = sFileName + " - " + sProgramName + sChange
        Else
            Me.Text = sProgramName
        End If

        ' LabelGreen's text is what PictureBox1_Paint draws over the picture, so the name stays
        ' readable when the status strip is hidden.
        LabelGreen.Text = sFileName
        tsLabel.Text = sFileName

        lblDimension.Text = sDimension
        lblIndex.Text = sIndex
        ' The zoom label is refreshed even when there is no picture.
        lblZoom.Text = (iZoom * 100).ToString("F0") + "%"
        lblFileSize.Text = sFileSize
    End Sub

    ''' <summary>
    ''' Asks Yes/No/Cancel about saving. With no picture it returns None without showing anything,
    ''' and the callers treat None like No.
    ''' </summary>
    Private Function myAskSaveChanges() As DialogResult
        If Viewer.HasPicture Then
            Dim sMessage As String = "Do you want to save changes to "
            ' A picture that has no file, such as one pasted from the clipboard, is called "this
            ' picture".
            If Viewer.Picture.Exist Then sMessage += Viewer.Picture.FileInfo.Name Else sMessage += "this picture"
            sMessage += "?"
            Return MessageBox.Show(sMessage, "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        End If
        Return DialogResult.None
    End Function

#End Region

#Region "Formular objects"

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Paints on top of the box image at every paint, so the text and the progress line never
    ''' become part of the bitmap built by myUpdateImage.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        '  show label to full screen mode
        e.Graphics.DrawString(LabelGreen.Text, LabelGreen.Font, Brushes.GreenYellow, 3, 3)
        If bSlide_ShowProgress Then
            Dim pos As Integer = 0
            ' This check prevents a division by zero when the interval is 0 or less.
            If (iSlide_Interval > 0) Then
                pos = PictureBox1.Width
                ' The line grows along the top edge with the tick count. Example: a width of 800,
                ' an interval of 30 and iSlide_cnt at 15 give 400, half the width. At 30 the line
                ' spans the whole width.
                pos = (pos / iSlide_Interval) * iSlide_cnt
                e.Graphics.DrawLine(Pens.Red, 0, 0, pos, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every size change of the box re-renders the picture at the new size, including changes
    ''' caused by myResizeWindow and by the fullscreen toggles.
    ''' </summary>
    Private Sub PictureBox1_SizeChanged(sender As Object, e As EventArgs) Handles PictureBox1.SizeChanged
        myPicBoxResizeImage()
    End Sub


#End Region

#Region "MenuItems"

    ' -------------------------------------------------------------
    '   Open File
    ' -------------------------------------------------------------
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' The dialog filter comes from the viewer, so the file types offered match what it can
        ' load.
        OpenFileDialog1.Filter = _imgView.Filters
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Viewer.LoadPicture(OpenFileDialog1.FileName)


        End If
    End Sub
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' Save has no path of its own; it always asks for a file name through Save As.
        SaveAsToolStripMenuItem.PerformClick()
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' There is nothing to save when there is no picture or the picture has no image.
        If Not Viewer.HasPicture OrElse Viewer.Picture.Image Is Nothing Then Exit Sub
        SaveFileDialog1.Filter = _imgView.Filters
        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim sFileName As String = SaveFileDialog1.FileName
            ' The extension names the format, and PNG serves the others.
            Dim format As ImageFormat = ImageFormat.Png
            ' The extension is lowercased before it picks the format, so ".JPG" also saves as
            ' JPEG.
            Select Case System.IO.Path.GetExtension(sFileName).ToLower
                Case ".jpg", ".jpeg"
                    format = ImageFormat.Jpeg
                Case ".bmp"
                    format = ImageFormat.Bmp
            End Select
            ' A copy is saved, so the file behind the current picture can be overwritten.
            Using bmp As New Bitmap(Viewer.Picture.Image)
                bmp.Save(sFileName, format)
            End Using
            ' The saved file is loaded back, so the viewer's picture now refers to the new file.
            Viewer.LoadPicture(sFileName)
        End If
    End Sub

    Private Sub CloseImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseImageToolStripMenuItem.Click
        ' Clearing Picture is all that closing does. Cut relies on this after it copies.
        Viewer.Picture = Nothing

    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If Not Viewer.HasPicture OrElse Viewer.Picture.Image Is Nothing Then Exit Sub
        ' The dialog and the printing share PrintDocument1, so the printer chosen here is the one
        ' Print uses.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' The picture is scaled to fit the page's margins, keeps its aspect ratio and is centred.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Runs only after PrintToolStripMenuItem_Click has checked that an image exists.
        Dim img As Image = Viewer.Picture.Image
        Dim area As Rectangle = e.MarginBounds
        ' The smaller ratio is used so that both sides fit. Example: 650x900 margins and a
        ' 2000x1000 image give min(0.325, 0.9) = 0.325, a 650x325 result, and a top offset of (900
        ' - 325) \ 2 = 287.
        Dim scale As Double = Math.Min(area.Width / img.Width, area.Height / img.Height)
        Dim dst As New Size(img.Width * scale, img.Height * scale)
        ' The offsets use integer division and start from the margin corner, not from the page
        ' corner.
        e.Graphics.DrawImage(img, area.X + (area.Width - dst.Width) \ 2, area.Y + (area.Height - dst.Height) \ 2, dst.Width, dst.Height)
    End Sub
    Private Sub ScanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScanToolStripMenuItem.Click

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ' external programs
    Private Sub OpenW1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenW1ToolStripMenuItem.Click
        ' Index 0 holds App1 from the settings, as filled in by myLoadSettings.
        Viewer.OpenApp(0)
    End Sub
    Private Sub OpenW2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenW2ToolStripMenuItem.Click
        Viewer.OpenApp(1)
    End Sub
    Private Sub OpenW3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenW3ToolStripMenuItem.Click
        Viewer.OpenApp(2)
    End Sub

    ' -------------------------------------------------------------
    '   Edit Menu
    ' -------------------------------------------------------------
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ' Undo steps back through the picture's own history. With no picture it does nothing.
        If (Viewer.HasPicture) Then Viewer.Picture.GoBack()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        ' A bitmap on the clipboard takes priority over a file list when both are present.
        If My.Computer.Clipboard.ContainsImage Then
            Dim img As Image = My.Computer.Clipboard.GetImage
            If Not img Is Nothing Then
                ' The clipboard bitmap is wrapped in a new myImage, which becomes the viewer's
                ' picture.
                Dim pImage As New myImage
                pImage.SetImage(img)
                Viewer.Picture = pImage
            End If

        ElseIf My.Computer.Clipboard.ContainsFileDropList Then
            Dim list As System.Collections.Specialized.StringCollection = My.Computer.Clipboard.GetFileDropList
            ' Only the first listed file that exists and has a supported extension is opened. Exit
            ' Sub then leaves both loops.
            For Each filename As String In list
                If System.IO.File.Exists(filename) Then

                    Dim sFileExtension As String = System.IO.Path.GetExtension(filename).ToLower

                    For Each type As String In Viewer.Extensions
                        If sFileExtension = type Then
                            ' myTryOpen checks the file again and swallows load errors, so a bad
                            ' file produces no error message.
                            myTryOpen(filename)
                            Exit Sub
                        End If
                    Next
                End If
            Next

        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        ' Only the bitmap goes to the clipboard, not the file.
        If Viewer.HasPicture AndAlso Viewer.Picture.Image IsNot Nothing Then My.Computer.Clipboard.SetImage(Viewer.Picture.Image)
    End Sub
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        If Viewer.HasPicture Then
            ' Copy runs before Close, because closing clears the picture that Copy reads.
            CopyToolStripMenuItem.PerformClick()
            CloseImageToolStripMenuItem.PerformClick()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click

    End Sub

    ' -------------------------------------------------------------
    '   Image Menu
    ' -------------------------------------------------------------
    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        If Viewer.HasPicture AndAlso Viewer.Picture.Image IsNot Nothing Then
            ' frmInfo is the default form instance, so it is filled again before each showing.
            frmInfo.LoadFromPicture(Viewer.Picture)
            frmInfo.ShowDialog(Me)
        End If
    End Sub
    Private Sub RotateLeftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateLeftToolStripMenuItem.Click
        myImageActions.RotateLeft(Viewer.Picture)
    End Sub
    Private Sub RotateRightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateRightToolStripMenuItem.Click
        myImageActions.RotateRight(Viewer.Picture)
    End Sub
    Private Sub FlipHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlipHorizontalToolStripMenuItem.Click
        myImageActions.FlipHorizontal(Viewer.Picture)
    End Sub
    Private Sub FlipVerticalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlipVerticalToolStripMenuItem.Click
        myImageActions.FlipVertical(Viewer.Picture)
    End Sub

    Private Sub ResizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResizeToolStripMenuItem.Click
        If Viewer.HasPicture AndAlso Viewer.Picture.Image IsNot Nothing Then
            Dim oResizeDialog As New frmResize
            oResizeDialog.OldSize = Viewer.Picture.Image.Size
            ' Only an OK answer applies NewSize to the picture.
            If (oResizeDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Dim newSize As Size = oResizeDialog.NewSize
                myImageActions.ResizeImage(Viewer.Picture, newSize)
            End If
        End If
    End Sub
    Private Sub ResizeCanvasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResizeCanvasToolStripMenuItem.Click

    End Sub

    Private Sub ConvertToGrayscaleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConvertToGrayscaleToolStripMenuItem.Click
        myImageConvert.ToGrayScale(Viewer.Picture)
    End Sub
    Private Sub InvertColorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InvertColorsToolStripMenuItem.Click
        myImageConvert.ToInverColors(Viewer.Picture)
    End Sub

    Private Sub ShowHistogramToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowHistogramToolStripMenuItem.Click
        If Viewer.HasPicture AndAlso Viewer.Picture.Image IsNot Nothing Then
            ' Unlike frmInfo, a new frmHistogram is created for each showing and is given only the
            ' image.
            Dim histogram As New frmHistogram
            histogram.LoadImage(Viewer.Picture.Image)
            histogram.ShowDialog(Me)
        End If
    End Sub

    ' -------------------------------------------------------------
    '   View Menu
    ' -------------------------------------------------------------
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        ' Refresh re-renders from the picture at the current box size, exactly as a box resize
        ' does.
        myPicBoxResizeImage()
    End Sub
    Private Sub FullscreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullscreenToolStripMenuItem.Click
        ' Toggles fit-mode fullscreen. From fullscreen it leaves, whichever mode was entered.
        myMakeFullScreen()
    End Sub

    Private Sub FullscreenCropToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullscreenCropToolStripMenuItem.Click
        ' Crop-mode fullscreen. Pressing it while already in fullscreen leaves fullscreen instead
        ' of switching modes.
        myMakeFullScreen(True)
    End Sub

    Private Sub ResetWindowPositionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetWindowPositionToolStripMenuItem.Click
        ' Moves the window to screen coordinates (0, 0), the top-left corner of the primary
        ' screen.
        Me.Location = New System.Drawing.Point(0, 0)
    End Sub

    ''' <summary>
    ''' Zoming image
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZoomInToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomInToolStripMenuItem.Click
        ' The zoom factor feeds the percentage in the title and the status bar. Each step
        ' multiplies by 1.1, so two steps from 100% show 121%.
        iZoom = iZoom * iZoomDelta
        myUpdateImageInfoLabel()
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomOutToolStripMenuItem.Click
        ' Zooming out stops once iZoom is no longer above 0.1. From 100%, the 25th step gives
        ' about 9% and the next step is refused.
        If iZoom > 0.1 Then
            iZoom = iZoom / iZoomDelta
            myUpdateImageInfoLabel()
        End If
    End Sub

    ''' <summary>
    ''' Shows next picture
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NextFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NextFileToolStripMenuItem.Click
        ' There is nothing to step from without a picture.
        If (Viewer.HasPicture = False) Then Exit Sub
        ' Cancel keeps the current picture. Yes runs Save As and then moves on, while No moves on
        ' directly.
        If Viewer.Picture.isChanged Then
            '   ask to save changes
            Dim ret As DialogResult = myAskSaveChanges()
            If ret = Windows.Forms.DialogResult.Cancel Then Exit Sub

            '   save current image
            If ret = Windows.Forms.DialogResult.Yes Then
                SaveAsToolStripMenuItem.PerformClick()
            End If
        End If
        '   show next picutre
        Viewer.ShowNext()
    End Sub

    ''' <summary>
    ''' Shows prev picture
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PreviousFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviousFileToolStripMenuItem.Click
        ' Same save prompt as NextFileToolStripMenuItem_Click, then the viewer steps back.
        If (Viewer.HasPicture = False) Then Exit Sub
        If Viewer.Picture.isChanged Then
            '   ask to save changes
            Dim ret As DialogResult = myAskSaveChanges()
            If ret = Windows.Forms.DialogResult.Cancel Then Exit Sub

            '   save current image
            If ret = Windows.Forms.DialogResult.Yes Then
                SaveAsToolStripMenuItem.PerformClick()
            End If
        End If
        '   show prev picture
        Viewer.ShowPrev()
    End Sub

    ' -------------------------------------------------------------
    '  Slideshow
    ' -------------------------------------------------------------
    ''' <summary>
    ''' Play and Pause only start or stop the slideshow, through its toggle.
    ''' </summary>
    Private Sub PlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem.Click
        If Not Timer1.Enabled Then PlaySlideShowToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PauseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PauseToolStripMenuItem.Click
        If Timer1.Enabled Then PlaySlideShowToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PlaySlideShowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaySlideShowToolStripMenuItem.Click
        ' One handler both starts and stops the slideshow by flipping Timer1.Enabled.
        Dim bEnable As Boolean = Not Timer1.Enabled
        Timer1.Enabled = bEnable
        ' The counter restarts on both start and stop, so the progress line begins empty each
        ' time.
        iSlide_cnt = 0
        If bEnable Then
            ' The images are borrowed from tsbPause and tsbPlay, so the toggle always shows the
            ' action it will take next.
            PlaySlideShowToolStripMenuItem.Image = tsbPause.Image
            tsbPlaySlideShow.Image = tsbPause.Image
            tsbPlaySlideShow.ToolTipText = "Stop Slide Show"
        Else
            PlaySlideShowToolStripMenuItem.Image = tsbPlay.Image
            tsbPlaySlideShow.Image = tsbPlay.Image
            tsbPlaySlideShow.ToolTipText = "Play Slide Show"
        End If
        ' Refreshes the title so that the "[>]" marker appears or disappears.
        myUpdateImageInfoLabel()
    End Sub

    ' -------------------------------------------------------------
    '   Options Menu
    ' -------------------------------------------------------------
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        ' frmSettings is the default instance. It receives the viewer before LoadSettings and
        ' writes settings back only on OK.
        frmSettings.Viewer = Viewer
        frmSettings.LoadSettings()
        If frmSettings.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            frmSettings.SaveSettings()
        End If
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimizeToolStripMenuItem.Click
        ' Minimizes only from a normal, bordered window, so fullscreen and maximized windows
        ' ignore M.
        If Me.WindowState = FormWindowState.Normal And Me.FormBorderStyle <> FormBorderStyle.None Then Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub AlwaysTopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlwaysTopToolStripMenuItem.Click
        ' The check state and TopMost are flipped together, so the item always shows whether the
        ' window stays on top.
        Dim bChecked As Boolean = Not (AlwaysTopToolStripMenuItem.Checked)
        AlwaysTopToolStripMenuItem.Checked = bChecked
        Me.TopMost = bChecked
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog(Me)
    End Sub

#End Region

#Region "tool trip buttons"

    ''' <summary>
    ''' Each toolbar button only clicks its menu item, so the logic and the guards live in the menu
    ''' handlers.
    ''' </summary>
    Private Sub tsbOpen_Click(sender As Object, e As EventArgs) Handles tsbOpen.Click
        OpenToolStripMenuItem.PerformClick()
    End Sub
    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        Me.SaveAsToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        PrintToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbCut_Click(sender As Object, e As EventArgs) Handles tsbCut.Click
        CutToolStripMenuItem.PerformClick()

    End Sub

    Private Sub tsbCopy_Click(sender As Object, e As EventArgs) Handles tsbCopy.Click
        CopyToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbPaste_Click(sender As Object, e As EventArgs) Handles tsbPaste.Click
        PasteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbUndo_Click(sender As Object, e As EventArgs) Handles tsbUndo.Click
        UndoToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbZoomIn_Click(sender As Object, e As EventArgs) Handles tsbZoomIn.Click
        ZoomInToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbZoomOut_Click(sender As Object, e As EventArgs) Handles tsbZoomOut.Click
        ZoomOutToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbPrev_Click(sender As Object, e As EventArgs) Handles tsbPrev.Click
        PreviousFileToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbNext_Click(sender As Object, e As EventArgs) Handles tsbNext.Click
        NextFileToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbPlay_Click(sender As Object, e As EventArgs) Handles tsbPlay.Click
        PlayToolStripMenuItem.PerformClick()
    End Sub

    Private Sub tsbPause_Click(sender As Object, e As EventArgs) Handles tsbPause.Click
        PauseToolStripMenuItem.PerformClick()
    End Sub
    Private Sub tsbPlaySlideShow_Click(sender As Object, e As EventArgs) Handles tsbPlaySlideShow.Click
        PlaySlideShowToolStripMenuItem.PerformClick()
    End Sub

#End Region

#Region "Language support"

    Private Sub CzechToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CzechToolStripMenuItem.Click
        ' Culture names are in the form CultureInfo accepts: "cs-CZ" is specific and "en" is
        ' neutral. Resources missing for a culture fall back to the default ones.
        myChangeLanguage("cs-CZ")
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        myChangeLanguage("en")
    End Sub

    Private Sub PortuguêsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortuguêsToolStripMenuItem.Click
    End Sub

    Private Sub JapanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JapanToolStripMenuItem.Click
    End Sub

    Private Sub myChangeLanguage(lang As String)

        ' array for holding all controls refering to translated string in resource
        Dim controlList As List(Of Control) = New List(Of Control)

        ' get all controls from Form
        For Each c As Control In Me.Controls
            controlList.Add(Me)
            ' Each top-level control is added, followed by all its descendants from GetControls,
            ' parents before children.
            controlList.Add(c)
            controlList.AddRange(GetControls(c))
        Next

        ' create culture of selected language
        Dim culture As System.Globalization.CultureInfo = _
            New System.Globalization.CultureInfo(lang)

        ' run through all controls and look up their resources

        For Each c As Control In controlList

            ' The manager reads Form1's own resources, where each key is a control name followed
            ' by a property, for example a control's Text.
            Dim resources As System.ComponentModel.ComponentResourceManager = _
                New System.ComponentModel.ComponentResourceManager(GetType(Form1))
            ' ApplyResources sets every property found for c.Name in the chosen culture. A control
            ' with no entry at all keeps its current values.
            resources.ApplyResources(c, c.Name, culture)
            ' MenuStrip and StatusStrip derive from ToolStrip, so this branch also covers the menu
            ' and status bar items.
            If TypeOf c Is ToolStrip Then myApplyItemResources(resources, DirectCast(c, ToolStrip).Items, culture)
        Next
        ' The resources bring back Undo's first state, so it follows the history again.
        myHistoryChanged()
    End Sub

    ''' <summary>
    ''' Tool strip items are not controls, so the menu, its drop-downs, the toolbar and the status
    ''' bar take their texts item by item.
    ''' </summary>
    Private Sub myApplyItemResources(resources As System.ComponentModel.ComponentResourceManager, items As ToolStripItemCollection, culture As System.Globalization.CultureInfo)
        For Each item As ToolStripItem In items
            resources.ApplyResources(item, item.Name, culture)
            ' The recursion follows each drop-down, so nested submenus of any depth are
            ' translated.
            If TypeOf item Is ToolStripDropDownItem Then myApplyItemResources(resources, DirectCast(item, ToolStripDropDownItem).DropDownItems, culture)
        Next
    End Sub

    Private Function GetControls(c As Control) As Control()

        Dim controlList As List(Of Control) = New List(Of Control)

        ' Depth-first: each child comes before its own children, and a control with no children
        ' adds nothing.
        For Each subC As Control In c.Controls
            controlList.Add(subC)
            controlList.AddRange(GetControls(subC))
        Next
        Return controlList.ToArray()
    End Function

#End Region

#Region "slideshow"

    ''' <summary>
    ''' Runs only while the slideshow toggle has Timer1 enabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Counts ticks. With an interval of 30, the counter runs from 1 to 30 with a repaint each
        ' tick, and the 31st tick resets it and advances, so each picture shows for 31 ticks.
        iSlide_cnt = iSlide_cnt + 1
        If iSlide_cnt > iSlide_Interval Then
            iSlide_cnt = 0
            ' Without a picture the counter still cycles, but nothing advances.
            If (Viewer.HasPicture) Then Viewer.ShowNext()
        Else
            ' Refresh repaints at once, so the progress line grows on every tick.
            If bSlide_ShowProgress Then PictureBox1.Refresh()
        End If
    End Sub
#End Region

#Region "Main form"

    Private Sub Form1_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        ' Gaining focus updates the paste toolbar button to match the clipboard as it is now.
        myCheckClipboard()
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' handle key for global viewport
        Dim bOne_is As Boolean = True
        ' If Ctrl, Alt or Shift is held, the key goes to the Ctrl branch or is ignored, so plain
        ' letters act only when pressed alone.
        If (e.Control Or e.Alt Or e.Shift) Then bOne_is = False
        If bOne_is Then

            Select Case e.KeyCode

                ' Keys.Add and Keys.Subtract are the numeric keypad's plus and minus.
                Case Keys.Add
                    ' increase zoom factor
                    Me.ZoomInToolStripMenuItem.PerformClick()
                Case Keys.Subtract
                    ' decrese zoom factor
                    Me.ZoomOutToolStripMenuItem.PerformClick()
                ' F7 fits the window only in the normal state, since myResizeWindow checks for it.
                Case Keys.F7
                    ' resize window to image
                    myResizeWindow()

                ' When the window is maximized or fullscreen (no border), Escape goes through the
                ' fullscreen toggle. In a normal window it closes the form.
                Case Keys.Escape
                    ' fullscreen mode on/off
                    If Me.WindowState = FormWindowState.Maximized Or Me.FormBorderStyle = FormBorderStyle.None Then
                        Me.FullscreenToolStripMenuItem.PerformClick()
                    Else
                        'close window
                        Me.Close()
                    End If

                ' Enter toggles fit-mode fullscreen, the same as the menu item.
                Case Keys.Enter
                    Me.FullscreenToolStripMenuItem.PerformClick()
                ' Left and Right go through the menu handlers, so they share the save prompt.
                Case Keys.Left
                    PreviousFileToolStripMenuItem.PerformClick()
                Case Keys.Right
                    NextFileToolStripMenuItem.PerformClick()


                Case Keys.P
                    ' start/stop slideshow
                    PlaySlideShowToolStripMenuItem.PerformClick()

                Case Keys.R
                    RotateRightToolStripMenuItem.PerformClick()
                Case Keys.L
                    RotateLeftToolStripMenuItem.PerformClick()
                ' H and V reach this point because ProcessMnemonic withholds plain letters from
                ' the menu bar.
                Case Keys.H
                    FlipHorizontalToolStripMenuItem.PerformClick()
                Case Keys.V
                    FlipVerticalToolStripMenuItem.PerformClick()

                Case Keys.I
                    InfoToolStripMenuItem.PerformClick()

                Case Keys.M
                    MinimizeToolStripMenuItem.PerformClick()

                Case Else
            End Select
        ElseIf e.Control Then
            ' handle control + key

            Select Case e.KeyCode
                ' Ctrl+Enter toggles crop-mode fullscreen. From fullscreen it exits instead.
                Case Keys.Enter
                    ' fit image to screen
                    FullscreenCropToolStripMenuItem.PerformClick()

                Case Else
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Mono hands a plain letter to the menu bar's mnemonics, where Windows does so only with Alt,
    ''' so H and V would also drop down the Help and View menus and take the next keys. The menus
    ''' get their mnemonics only while Alt is held.
    ''' </summary>
    Protected Overrides Function ProcessMnemonic(charCode As Char) As Boolean
        Return (Control.ModifierKeys And Keys.Alt) = Keys.Alt AndAlso MyBase.ProcessMnemonic(charCode)
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelGreen.Text = ""
        Dim sOpenFile As String = ""
        '  try to load file from commend line
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only the first command-line argument is used, and it is treated as a file path.
            sOpenFile = My.Application.CommandLineArgs.Item(0)
            myTryOpen(sOpenFile)
        End If
        ' load settings
        myLoadSettings()
    End Sub

    Private Sub myTryOpen(file_name As String)
        ' A missing file is skipped, and any exception from LoadPicture is caught and discarded,
        ' so callers get no report either way.
        Try
            If System.IO.File.Exists(file_name) Then
                Viewer.LoadPicture(file_name)
            End If
        Catch ex As Exception : End Try
    End Sub

    Private Sub Form1_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel
        ' handle mouse whell
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' zoom image
            If (e.Delta > 0) Then
                ' One zoom step per wheel event, whatever the size of Delta. Without Ctrl the
                ' wheel is ignored.
                Me.ZoomInToolStripMenuItem.PerformClick()
            ElseIf (e.Delta < 0) Then
                Me.ZoomOutToolStripMenuItem.PerformClick()
            End If
        End If
    End Sub
#End Region

#Region "paste"

    Private Sub TimerPasteTest_Tick(sender As Object, e As EventArgs) Handles TimerPasteTest.Tick
        ' Clipboard changes made by other programs raise no event here, so this timer polls for
        ' them and keeps Paste up to date.
        myUpdatePasteButton()
    End Sub

#End Region

End Class
