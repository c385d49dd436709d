Imports QView

''' <summary>
''' The edits, their history and the pixel work they rest on.
''' </summary>
Public Class EditTests

    ''' <summary>
    ''' A white picture with one red pixel at its top-left.
    ''' </summary>
    Private Shared Function Marked(width As Integer, height As Integer) As String
        ' Marking only (0, 0) lets each test see where a flip or a turn carries the top-left
        ' corner.
        Dim file As String = Path.Combine(Pictures.NewFolder(), "marked.png")
        Using bmp As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
            End Using
            bmp.SetPixel(0, 0, Color.Red)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Function Red(img As Image, x As Integer, y As Integer) As Boolean
        Return DirectCast(img, Bitmap).GetPixel(x, y).ToArgb = Color.Red.ToArgb
    End Function

    <Fact>
    Public Sub AnEditIsANewUnsavedStep()
        Using f As Form1 = Pictures.Open(Marked(4, 2))
            ' H flips the picture left to right, so in the 4 x 2 picture the red pixel moves from
            ' (0, 0) to (3, 0).
            Pictures.Press(f, Keys.H)
            ' Its character follows, and drops down no menu (Help's mnemonic is H).
            Assert.False(f.PreProcessMessage(Message.Create(f.Handle, &H102, New IntPtr(AscW("h"c)), IntPtr.Zero)))
            Assert.False(f.HelpToolStripMenuItem.DropDown.Visible)
            Assert.True(Red(f.Viewer.Picture.Image, 3, 0))
            ' The flip is one history step, and the title marks the picture as changed with * and
            ' [not saved].
            Assert.Equal(1, f.Viewer.Picture.GetHistory)
            Assert.StartsWith("[1/1] *marked.png", f.Text)
            Assert.EndsWith(" [not saved]", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RotateLeftAndRightTurnTheRightWay()
        Using f As Form1 = Pictures.Open(Marked(4, 2))
            ' Turning left makes the 4 x 2 picture 2 x 4 and carries the top-left corner to the
            ' bottom-left, (0, 3).
            f.RotateLeftToolStripMenuItem.PerformClick()
            Assert.Equal(New Size(2, 4), f.Viewer.Picture.Image.Size)
            Assert.True(Red(f.Viewer.Picture.Image, 0, 3))
            f.UndoToolStripMenuItem.PerformClick()
            ' After the undo, R turns right, carrying the top-left corner to the top-right of the
            ' 2-wide result, (1, 0).
            Pictures.Press(f, Keys.R)
            Assert.True(Red(f.Viewer.Picture.Image, 1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub UndoStepsBackThroughTheHistory()
        Using f As Form1 = Pictures.Open(Marked(4, 2))
            Assert.False(f.UndoToolStripMenuItem.Enabled)
            ' Flipping both ways carries red to (3, 1); each undo takes back one flip, first to
            ' (3, 0), then to (0, 0).
            f.FlipHorizontalToolStripMenuItem.PerformClick()
            f.FlipVerticalToolStripMenuItem.PerformClick()
            Assert.True(f.tsbUndo.Enabled)
            Assert.True(Red(f.Viewer.Picture.Image, 3, 1))
            f.tsbUndo.PerformClick()
            Assert.True(Red(f.Viewer.Picture.Image, 3, 0))
            f.UndoToolStripMenuItem.PerformClick()
            Assert.True(Red(f.Viewer.Picture.Image, 0, 0))
            ' With the history empty, both undo controls are disabled, GoBack returns False and
            ' the title loses its change marks.
            Assert.False(f.UndoToolStripMenuItem.Enabled)
            Assert.False(f.tsbUndo.Enabled)
            Assert.False(f.Viewer.Picture.GoBack())
            Assert.Equal("[1/1] marked.png 100%  - QView", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GreyAndInvertWorkOnEachPixel()
        Dim pic As New myImage
        Dim bmp As New Bitmap(3, 1)
        bmp.SetPixel(0, 0, Color.FromArgb(100, 100, 100))
        bmp.SetPixel(1, 0, Color.White)
        bmp.SetPixel(2, 0, Color.FromArgb(10, 20, 30))
        pic.SetImage(bmp)
        myImageConvert.ToGrayScale(pic)
        Dim grey As Bitmap = DirectCast(pic.Image, Bitmap)
        ' The weights sum to 1.05, and white is clamped to 255.
        Assert.Equal(Color.FromArgb(105, 105, 105).ToArgb, grey.GetPixel(0, 0).ToArgb)
        Assert.Equal(Color.White.ToArgb, grey.GetPixel(1, 0).ToArgb)
        ' Stepping back restores the unchanged pixels, so the invert works on (10, 20, 30) and
        ' gives 255 minus each part, (245, 235, 225).
        pic.GoBack()
        myImageConvert.ToInverColors(pic)
        Assert.Equal(Color.FromArgb(245, 235, 225).ToArgb, DirectCast(pic.Image, Bitmap).GetPixel(2, 0).ToArgb)
        Assert.Equal(2, pic.GetHistory)
        ' A missing image and an empty picture must pass through both operations without an
        ' exception, which would fail the test.
        myImageActions.RotateLeft(Nothing)
        myImageConvert.ToGrayScale(New myImage)
    End Sub

    <Fact>
    Public Sub ColourCountCountsEachColourOnce()
        Dim bmp As New Bitmap(4, 4)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Blue)
        End Using
        ' A picture cleared to one colour counts 1.
        Assert.Equal(1, myImageActions.GetImageColors(bmp))
        ' Alpha is ignored, so a see-through blue is the same colour.
        bmp.SetPixel(0, 0, Color.FromArgb(128, Color.Blue))
        bmp.SetPixel(1, 0, Color.Red)
        Assert.Equal(2, myImageActions.GetImageColors(bmp))
    End Sub

    <Fact>
    Public Sub HistogramBarIsOneLevelWide()
        ' A bound of 256 gives 257 entries, one for each level from 0 to 256.
        Dim histogram(256) As Integer
        histogram(105) = 7
        histogram(10) = 1
        ' Level 105 holds the highest count, 7, so its bar is full height.
        Dim img As Bitmap = myImageHelpers.Histogram2Image(histogram, New Size(514, 100))
        ' 514 pixels over 257 levels: level 105 is x = 210 and 211, full height, the highest in red.
        Assert.Equal(Color.Red.ToArgb, img.GetPixel(210, 0).ToArgb)
        Assert.Equal(Color.Red.ToArgb, img.GetPixel(211, 99).ToArgb)
        Assert.Equal(0, img.GetPixel(212, 99).A)
        Assert.Equal(0, img.GetPixel(209, 99).A)
        ' Level 10 has a seventh of the height.
        Assert.Equal(Color.Black.ToArgb, img.GetPixel(20, 90).ToArgb)
        ' A seventh of 100 is about 14 pixels, so the bar at x = 20 reaches up past y = 90 but not
        ' to y = 80.
        Assert.Equal(0, img.GetPixel(20, 80).A)
        ' A zero width still gives a 1 x 1 image.
        Assert.Equal(New Size(1, 1), myImageHelpers.Histogram2Image(histogram, New Size(0, 5)).Size)
    End Sub

End Class
