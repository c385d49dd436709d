Imports QView

''' <summary>
''' Image > Info and Image > Resize, and the size rules they rest on.
''' </summary>
Public Class InfoResizeTests

    <Fact>
    Public Sub InfoShowsThePicturesFacts()
        Dim file As String = Pictures.Save(Pictures.NewFolder(), "info.png", 300, 200, Color.Teal)
        Using f As Form1 = Pictures.Open(file)
            Dim info As frmInfo = Nothing
            Answering(Sub() Pictures.Press(f, Keys.I),
                      Sub(d)
                          info = DirectCast(d, frmInfo)
                          Pictures.Press(d, Keys.Escape)
                      End Sub)
            Assert.False(info.Visible)
            Assert.Equal("info.png", info.txName.Text)
            Assert.Equal(Path.GetDirectoryName(file), info.txDir.Text)
            ' 60000 pixels is far under one megapixel and shows as 0MPx; 300 : 200 reduces to 3:2.
            Assert.Equal("300 x 200  (0MPx)  (3:2)", info.txResolutionOrg.Text)
            ' 300 x 200 x 3 bytes = 180000, shown in kB.
            Assert.Equal("176kB", info.txbSize.Text)
            Assert.Equal(New FileInfo(file).Length & "B", info.txbDiskSize.Text)
            ' The teal fill gives one colour, and the picture loaded from the PNG is 32-bit ARGB.
            Assert.Equal("1", info.txColorNum.Text)
            Assert.Equal("Format32bppArgb", info.txPixelFmt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileSizeTextRoundsAtEachUnit()
        Dim info As New myImageInfo
        ' 1024 bytes stay in B, since a unit applies only above 1024 of the one below; 1536 and
        ' 2560 are 1.5 and 2.5 kB, and both round to the even 2; 1048576 stays 1024kB, and one
        ' byte over 3 MB shows as 3MB.
        For Each pair In {Tuple.Create(1024, "1024B"), Tuple.Create(1536, "2kB"), Tuple.Create(2560, "2kB"), Tuple.Create(1048576, "1024kB"), Tuple.Create(3 * 1048576 + 1, "3MB")}
            info.FileSize = pair.Item1
            Assert.Equal(pair.Item2, info.FileSizeText)
        Next
    End Sub

    <Fact>
    Public Sub RatioIsTheSmallestWholePair()
        ' Each side is divided by the sides' greatest common divisor: 200 for 800 x 600, 120 for
        ' 1920 x 1080 and 1 for 754 x 565, which stays as it is; a zero side leaves the size
        ' unchanged.
        Assert.Equal("4:3", myImage.GetRatioString(New Size(800, 600)))
        Assert.Equal("16:9", myImage.GetRatioString(New Size(1920, 1080)))
        Assert.Equal("754:565", myImage.GetRatioString(New Size(754, 565)))
        Assert.Equal(New Size(7, 0), myImage.GetRatio(New Size(7, 0)))
    End Sub

    <Fact>
    Public Sub ResizeScalesThePicture()
        Using f As Form1 = Pictures.Open(Pictures.Save(Pictures.NewFolder(), "big.png", 300, 200, Color.Teal))
            Answering(Sub() f.ResizeToolStripMenuItem.PerformClick(),
                      Sub(d)
                          Dim resize As frmResize = DirectCast(d, frmResize)
                          Assert.Equal("300", resize.txbWidth.Text)
                          ' With the ratio kept, width 150 halves the size, so the height box
                          ' follows to 100; OK then scales the picture as one history step.
                          resize.txbWidth.Text = "150"
                          Assert.Equal("100", resize.txbHeight.Text)
                          resize.btnOk.PerformClick()
                      End Sub)
            Assert.Equal(New Size(150, 100), f.Viewer.Picture.Image.Size)
            Assert.Equal(1, f.Viewer.Picture.GetHistory)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeKeepsOrFreesTheRatioInPixelsAndPercent()
        Using r As New frmResize
            r.OldSize = New Size(800, 600)
            ' From 800 x 600, width 400 brings height 300; with the ratio off, height 500 stands
            ' on its own.
            r.txbWidth.Text = "400"
            Assert.Equal(New Size(400, 300), r.NewSize)
            r.chbRatio.Checked = False
            r.txbHeight.Text = "500"
            Assert.Equal(New Size(400, 500), r.NewSize)
            ' In percent the boxes show the same size: 400 of 800 is 50, and a height of 25 is 150
            ' of 600.
            r.rbPercent.Checked = True
            Assert.Equal("50", r.txbWidth.Text)
            r.txbHeight.Text = "25"
            Assert.Equal(New Size(400, 150), r.NewSize)
            r.chbRatio.Checked = True
            ' With the ratio back on, 33.3% applies to both sides, 266.4 and 199.8, which are
            ' truncated to 266 and 199.
            r.txbWidth.Text = "33.3"
            ' Percent sizes are truncated: 800 at 33.3% is 266.4.
            Assert.Equal(New Size(266, 199), r.NewSize)
        End Using
    End Sub

    <Fact>
    Public Sub HalfAndDoubleRoundHalvesToEven()
        Using r As New frmResize
            r.Show()
            r.OldSize = New Size(5, 7)
            ' Half of 5 x 7 is 2.5 x 3.5, which rounds to the even 2 x 4; Double works on that new
            ' size, giving 4 x 8, not on the old one.
            r.btnHalf.PerformClick()
            Assert.Equal(New Size(2, 4), r.NewSize)
            r.btnDouble.PerformClick()
            Assert.Equal(New Size(4, 8), r.NewSize)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeRefusesAZeroSize()
        Using r As New frmResize
            r.Show()
            r.OldSize = New Size(1, 1)
            ' Half of 1 is 0.5, which rounds to the even 0, so OK warns and the dialog result does
            ' not become OK.
            r.btnHalf.PerformClick()
            Dim warning As String = ""
            Answering(Sub() r.btnOk.PerformClick(),
                      Sub(d)
                          warning = MessageText(d)
                          Click("OK")(d)
                      End Sub)
            Assert.Equal("Size cannot be 0!", warning)
            Assert.NotEqual(DialogResult.OK, r.DialogResult)
        End Using
    End Sub

End Class
