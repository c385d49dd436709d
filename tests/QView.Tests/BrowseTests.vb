Imports QView

''' <summary>
''' Opening, stepping through the folder and the slideshow.
''' </summary>
Public Class BrowseTests

    ''' <summary>
    ''' A folder listed as c.jpg, a.png, b.bmp: one file of each known extension, and a gif.
    ''' </summary>
    Private Shared Function Folder() As String
        ' The listing puts .jpg before .png before .bmp and leaves .gif out, so this folder lists
        ' as c.jpg, a.png, b.bmp, and x.gif sits outside the listing.
        Dim dir As String = Pictures.NewFolder()
        Pictures.Save(dir, "a.png", 30, 20, Color.Red)
        Pictures.Save(dir, "b.bmp", 30, 20, Color.Green)
        Pictures.Save(dir, "c.jpg", 30, 20, Color.Blue)
        Pictures.Save(dir, "x.gif", 30, 20, Color.White)
        Return dir
    End Function

    <Fact>
    Public Sub OpenShowsThePictureFittedWithTitleAndStatus()
        Dim file As String = Pictures.Save(Pictures.NewFolder(), "open.png", 300, 200, Color.Orange)
        Using f As New Form1
            f.Show()
            ' The second argument handles the dialog that the toolbar click opens: it checks the
            ' dialog's filter against the viewer's, then picks the file.
            Answering(Sub() f.tsbOpen.PerformClick(),
                      Sub(d)
                          Assert.Equal(f.Viewer.Filters, f.OpenFileDialog1.Filter)
                          Choose(file)(d)
                      End Sub)
            ' The title holds the place in the listing and the listing's length, the name, the
            ' zoom and the program name; the folder holds only this file, so it reads 1/1, and the
            ' zoom is 100% because the window fits the picture.
            Assert.Equal("[1/1] open.png 100%  - QView", f.Text)
            Assert.Equal("300 x 200", f.lblDimension.Text)
            ' The size label is the file's length in bytes followed by B.
            Assert.Equal(New FileInfo(file).Length & "B", f.lblFileSize.Text)
            ' The window fits the picture, and the picture fills the box.
            Assert.Equal(New Size(300, 200), f.PictureBox1.Size)
            Assert.Equal(Color.Orange.ToArgb, DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(150, 100).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub NextAndPreviousStepThroughTheFolderAndWrap()
        ' In the listing c.jpg, a.png, b.bmp, Next gives b.bmp, Right wraps to c.jpg, Previous
        ' gives b.bmp, Left gives a.png, and Previous wraps back to c.jpg, place 1 of 3.
        Using f As Form1 = Pictures.Open(Path.Combine(Folder(), "a.png"))
            f.NextFileToolStripMenuItem.PerformClick()
            Assert.Equal("b.bmp", f.Viewer.Picture.FileInfo.Name)
            Pictures.Press(f, Keys.Right)
            Assert.Equal("c.jpg", f.Viewer.Picture.FileInfo.Name)
            f.tsbPrev.PerformClick()
            Assert.Equal("b.bmp", f.Viewer.Picture.FileInfo.Name)
            Pictures.Press(f, Keys.Left)
            f.PreviousFileToolStripMenuItem.PerformClick()
            Assert.Equal("c.jpg", f.Viewer.Picture.FileInfo.Name)
            Assert.StartsWith("[1/3] c.jpg", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeReadShowsAsAnEmptyFrameAndSteppingGoesOn()
        Dim dir As String = Pictures.NewFolder()
        Pictures.Save(dir, "b.bmp", 30, 20, Color.Green)
        ' Two hundred zero bytes make a .png that is no readable picture; the listing a.jpg,
        ' z.png, b.bmp puts it at place 2 of 3.
        File.WriteAllBytes(Path.Combine(dir, "z.png"), New Byte(199) {})
        Using f As Form1 = Pictures.Open(Pictures.Save(dir, "a.jpg", 30, 20, Color.Blue))
            f.NextFileToolStripMenuItem.PerformClick()
            Assert.StartsWith("[2/3] z.png", f.Text)
            ' An unreadable file leaves the dimension label empty, and the box must not keep the
            ' blue of the picture shown before it.
            Assert.Equal("", f.lblDimension.Text)
            Assert.NotEqual(Color.Blue.ToArgb, DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(15, 10).ToArgb)
            ' Info, the histogram, resize and copy have no image to work on, and do nothing.
            Pictures.Press(f, Keys.I)
            f.ShowHistogramToolStripMenuItem.PerformClick()
            f.ResizeToolStripMenuItem.PerformClick()
            f.CopyToolStripMenuItem.PerformClick()
            ' Stepping past the empty frame still reaches b.bmp, the third entry.
            f.NextFileToolStripMenuItem.PerformClick()
            Assert.Equal("b.bmp", f.Viewer.Picture.FileInfo.Name)
        End Using
    End Sub

    <Fact>
    Public Sub ListingKeepsKnownExtensionsInTheirOrder()
        Dim dir As New myDirectory
        dir.Info = New DirectoryInfo(Folder())
        Assert.Equal({"c.jpg", "a.png", "b.bmp"}, dir.Files.ConvertAll(Function(fi) fi.Name).ToArray)
        ' The lookup ignores case, so A.PNG finds a.png at index 1; a file outside the listing and
        ' Nothing both give -1.
        Assert.Equal(1, dir.GetIndexOf(New FileInfo(Path.Combine(dir.Info.FullName, "A.PNG"))))
        Assert.Equal(-1, dir.GetIndexOf(New FileInfo(Path.Combine(dir.Info.FullName, "x.gif"))))
        Assert.Equal(-1, dir.GetIndexOf(Nothing))
    End Sub

    <Fact>
    Public Sub APictureOutsideTheListingStepsAsTheFirst()
        Dim viewer As New myImageViewer
        Dim gif As String = Path.Combine(Folder(), "x.gif")
        ' An unlisted picture steps as if it were entry 0, c.jpg: Next gives entry 1, a.png, and
        ' Previous wraps to the last entry, b.bmp.
        viewer.LoadPicture(gif)
        Assert.True(viewer.ShowNext())
        Assert.Equal("a.png", viewer.Picture.FileInfo.Name)
        viewer.LoadPicture(gif)
        Assert.True(viewer.ShowPrev())
        Assert.Equal("b.bmp", viewer.Picture.FileInfo.Name)
        ' A viewer with no picture has nothing to step through, so ShowNext returns False.
        Assert.False(New myImageViewer().ShowNext())
    End Sub

    <Fact>
    Public Sub AnEditedPictureAsksBeforeMovingOn()
        Using f As Form1 = Pictures.Open(Path.Combine(Folder(), "a.png"))
            ' The flip leaves a.png changed, so leaving it asks first.
            f.FlipHorizontalToolStripMenuItem.PerformClick()
            Dim question As String = ""
            Answering(Sub() f.NextFileToolStripMenuItem.PerformClick(),
                      Sub(d)
                          question = MessageText(d)
                          ' Cancel keeps the changed picture on screen; No then moves on to b.bmp
                          ' without saving.
                          Click("Cancel")(d)
                      End Sub)
            Assert.Equal("Do you want to save changes to a.png?", question)
            Assert.Equal("a.png", f.Viewer.Picture.FileInfo.Name)
            Answering(Sub() f.NextFileToolStripMenuItem.PerformClick(), Click("No"))
            Assert.Equal("b.bmp", f.Viewer.Picture.FileInfo.Name)
        End Using
    End Sub

    <Fact>
    Public Sub SlideshowShowsEachPictureForTheIntervalAndMarksTheTitle()
        Using f As Form1 = Pictures.Open(Path.Combine(Folder(), "a.png"))
            ' P starts the timer; the title marks the slideshow with [>] after the place, and the
            ' toggle button takes the pause image and the stop tooltip.
            Pictures.Press(f, Keys.P)
            Assert.True(f.Timer1.Enabled)
            Assert.StartsWith("[2/3] [>] a.png", f.Text)
            Assert.Equal("Stop Slide Show", f.tsbPlaySlideShow.ToolTipText)
            Assert.Same(f.tsbPause.Image, f.tsbPlaySlideShow.Image)
            ' Each picture stays for the interval (30) plus one tick.
            For i As Integer = 1 To 30
                Pictures.Tick(f.Timer1)
            Next
            Assert.Equal("a.png", f.Viewer.Picture.FileInfo.Name)
            Pictures.Tick(f.Timer1)
            Assert.Equal("b.bmp", f.Viewer.Picture.FileInfo.Name)
            ' Clicking the toggle while the timer runs stops it, restores the play tooltip and
            ' image, and takes [>] out of the title.
            f.tsbPlaySlideShow.PerformClick()
            Assert.False(f.Timer1.Enabled)
            Assert.Equal("Play Slide Show", f.tsbPlaySlideShow.ToolTipText)
            Assert.Same(f.tsbPlay.Image, f.PlaySlideShowToolStripMenuItem.Image)
            Assert.DoesNotContain("[>]", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PlayAndPauseStartAndStopTheSlideshow()
        Using f As Form1 = Pictures.Open(Path.Combine(Folder(), "a.png"))
            f.tsbPlay.PerformClick()
            Assert.True(f.Timer1.Enabled)
            ' Play while already playing and Pause while already paused leave the timer as it is.
            f.PlayToolStripMenuItem.PerformClick()
            Assert.True(f.Timer1.Enabled)
            Assert.Contains("[>]", f.Text)
            f.tsbPause.PerformClick()
            Assert.False(f.Timer1.Enabled)
            f.PauseToolStripMenuItem.PerformClick()
            Assert.False(f.Timer1.Enabled)
            Assert.Equal("Play Slide Show", f.tsbPlaySlideShow.ToolTipText)
        End Using
    End Sub

End Class
