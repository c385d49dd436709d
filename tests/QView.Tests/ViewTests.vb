Imports QView

''' <summary>
''' Fullscreen, zoom, the window and closing.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Each call makes a new temp folder, so the 400×100 yellow picture is the only one there and
    ''' the title shows it as [1/1].
    ''' </summary>
    Private Shared Function Wide() As String
        Return Pictures.Save(Pictures.NewFolder(), "wide.png", 400, 100, Color.Yellow)
    End Function

    ''' <summary>
    ''' Reads one pixel of the image the box shows as ARGB; a value of 0 is fully transparent, which
    ''' these tests take to mean an empty bar rather than picture.
    ''' </summary>
    Private Shared Function Shown(f As Form1, x As Integer, y As Integer) As Integer
        Return DirectCast(f.PictureBox1.Image, Bitmap).GetPixel(x, y).ToArgb
    End Function

    <Fact>
    Public Sub FullscreenHidesTheBarsAndEscapeBringsThemBack()
        Dim file As String = Wide()
        ' A second picture in the same folder gives Right somewhere to move to while fullscreen.
        Pictures.Save(Path.GetDirectoryName(file), "next.png", 50, 50, Color.Red)
        Using f As Form1 = Pictures.Open(file)
            Pictures.Press(f, Keys.Enter)
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Assert.False(f.pnlTop1.Visible Or f.pnlTop2.Visible Or f.StatusStrip1.Visible)
            ' Neither the next picture nor M takes the window out of fullscreen.
            Pictures.Press(f, Keys.Right)
            Assert.Equal("next.png", f.Viewer.Picture.FileInfo.Name)
            Pictures.Press(f, Keys.M)
            ' Within keeps pumping messages for about three seconds, so False here means the
            ' window never reached Minimized in that time.
            Assert.False(Within(Function() f.WindowState = FormWindowState.Minimized))
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Pictures.Press(f, Keys.Escape)
            ' In fullscreen, Escape only leaves fullscreen; without fullscreen it closes the form,
            ' as the last test shows.
            Assert.False(f.IsDisposed)
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
            Assert.True(f.pnlTop1.Visible And f.pnlTop2.Visible And f.StatusStrip1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CropCoversTheBoxWhereFitLeavesBars()
        Using f As Form1 = Pictures.Open(Wide())
            ' A 700×500 window against a 4:1 picture: fit leaves empty bars above and below, so
            ' the top-middle pixel reads 0 while the centre is yellow.
            f.Size = New Size(700, 500)
            ' Refresh is clicked after each change of size or mode, before any pixels are read.
            f.RefreshToolStripMenuItem.PerformClick()
            Dim box As Size = f.PictureBox1.Size
            Assert.Equal(0, Shown(f, box.Width \ 2, 2))
            Assert.Equal(Color.Yellow.ToArgb, Shown(f, box.Width \ 2, box.Height \ 2))
            ' Ctrl+Enter switches to crop, after which the top-middle and left-middle pixels are
            ' both yellow, so no bars remain on either axis.
            Pictures.Press(f, Keys.Control Or Keys.Enter)
            f.RefreshToolStripMenuItem.PerformClick()
            box = f.PictureBox1.Size
            Assert.Equal(Color.Yellow.ToArgb, Shown(f, box.Width \ 2, 2))
            Assert.Equal(Color.Yellow.ToArgb, Shown(f, 0, box.Height \ 2))
        End Using
    End Sub

    <Fact>
    Public Sub ZoomShowsInTitleAndStatusBar()
        Using f As Form1 = Pictures.Open(Wide())
            f.ZoomInToolStripMenuItem.PerformClick()
            Pictures.Press(f, Keys.Add)
            ' Two zoom-in steps from 100% give 121%, which is 100 × 1.1 × 1.1; one step out then
            ' gives 110%.
            Assert.Equal("121%", f.lblZoom.Text)
            Assert.Equal("[1/1] wide.png 121%  - QView", f.Text)
            f.tsbZoomOut.PerformClick()
            Assert.Equal("110%", f.lblZoom.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomOutStopsOneStepBelowTenPercent()
        Using f As Form1 = Pictures.Open(Wide())
            ' Thirty presses are more than enough to reach the lowest zoom, so the label shows
            ' where zoom settles.
            For i As Integer = 1 To 30
                Pictures.Press(f, Keys.Subtract)
            Next
            Assert.Equal("9%", f.lblZoom.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WindowReturnsToTheCornerAndFitsThePicture()
        Using f As Form1 = Pictures.Open(Wide())
            f.Location = New Point(50, 60)
            f.Size = New Size(700, 500)
            f.ResetWindowPositionToolStripMenuItem.PerformClick()
            Assert.Equal(New Point(0, 0), f.Location)
            ' F7 sizes the box to the picture's own 400×100, so its top-left pixel is picture, not
            ' bar.
            Pictures.Press(f, Keys.F7)
            Assert.Equal(New Size(400, 100), f.PictureBox1.Size)
            f.RefreshToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Yellow.ToArgb, Shown(f, 0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub MinimizeAndAlwaysOnTop()
        Using f As Form1 = Pictures.Open(Wide())
            f.AlwaysTopToolStripMenuItem.PerformClick()
            Assert.True(f.AlwaysTopToolStripMenuItem.Checked And f.TopMost)
            f.AlwaysTopToolStripMenuItem.PerformClick()
            Assert.False(f.AlwaysTopToolStripMenuItem.Checked Or f.TopMost)
            f.MinimizeToolStripMenuItem.PerformClick()
            ' Minimising is carried out by the window manager, so the state is polled rather than
            ' checked at once.
            Assert.True(Within(Function() f.WindowState = FormWindowState.Minimized))
        End Using
    End Sub

    <Fact>
    Public Sub CloseImageEmptiesTheWindowAndExitClosesIt()
        Using f As Form1 = Pictures.Open(Wide())
            f.CloseImageToolStripMenuItem.PerformClick()
            Assert.False(f.Viewer.HasPicture)
            Assert.Equal("QView", f.Text)
            Assert.Equal("", f.lblDimension.Text)
            ' With no picture, the box's pixel 0,0 reads 0, so nothing is drawn there.
            Assert.Equal(0, Shown(f, 0, 0))
            f.ExitToolStripMenuItem.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
        Using f As Form1 = Pictures.Open(Wide())
            Pictures.Press(f, Keys.Escape)
            Assert.True(f.IsDisposed)
        End Using
    End Sub

End Class
