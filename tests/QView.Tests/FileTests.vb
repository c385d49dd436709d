Imports QView

''' <summary>
''' Saving, printing, the clipboard and the outside programs.
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' A main form with a red picture, flipped so it is not saved.
    ''' </summary>
    Private Shared Function Edited(ByRef folder As String) As Form1
        ' ByRef hands the new folder back, so each test can name files beside a.png.
        folder = Pictures.NewFolder()
        Dim f As Form1 = Pictures.Open(Pictures.Save(folder, "a.png", 30, 20, Color.Red))
        ' The flip leaves the picture changed, which the save paths and the save question need.
        f.FlipHorizontalToolStripMenuItem.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub SaveAsWritesTheFormatItsExtensionNamesAndShowsTheFile()
        Dim folder As String = Nothing
        Using f As Form1 = Edited(folder)
            Dim target As String = Path.Combine(folder, "b.jpg")
            ' Choosing b.jpg in the Save As dialog writes JPEG, the format that the extension
            ' names, at the picture's 30 x 20 size.
            Answering(Sub() f.SaveAsToolStripMenuItem.PerformClick(), Choose(target))
            Using saved As Image = Image.FromFile(target)
                Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, saved.RawFormat.Guid)
                Assert.Equal(New Size(30, 20), saved.Size)
            End Using
            Assert.Equal("b.jpg", f.Viewer.Picture.FileInfo.Name)
            ' The viewer now shows the saved file; with .jpg listed before .png, b.jpg is place 1
            ' of 2 beside a.png.
            Assert.Equal("[1/2] b.jpg 100%  - QView", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndTheToolbarGoThroughSaveAsAndCancelWritesNothing()
        Dim folder As String = Nothing
        Using f As Form1 = Edited(folder)
            ' Save on a changed picture goes through the Save As dialog, and the .bmp name gives a
            ' BMP file.
            Answering(Sub() f.SaveToolStripMenuItem.PerformClick(), Choose(Path.Combine(folder, "c.bmp")))
            Using saved As Image = Image.FromFile(Path.Combine(folder, "c.bmp"))
                Assert.Equal(Imaging.ImageFormat.Bmp.Guid, saved.RawFormat.Guid)
            End Using
            f.FlipVerticalToolStripMenuItem.PerformClick()
            ' After a second flip, Cancel in the dialog from the toolbar Save writes nothing: the
            ' folder keeps its two files, a.png and c.bmp, and the picture stays changed.
            Answering(Sub() f.tsbSave.PerformClick(), Click("Cancel"))
            Assert.Equal(2, Directory.GetFiles(folder).Length)
            Assert.True(f.Viewer.Picture.isChanged)
        End Using
    End Sub

    <Fact>
    Public Sub YesToTheSaveQuestionSavesThenMovesOn()
        Dim folder As String = Nothing
        Using f As Form1 = Edited(folder)
            Pictures.Save(folder, "z.bmp", 10, 10, Color.Blue)
            ' Yes to the save question opens Save As, which picks b.png; after the save the viewer
            ' moves on, so b.png is written, the picture is no longer changed and b.png is not the
            ' file shown.
            Answering(Sub() f.NextFileToolStripMenuItem.PerformClick(), Click("Yes"), Choose(Path.Combine(folder, "b.png")))
            Assert.True(File.Exists(Path.Combine(folder, "b.png")))
            Assert.False(f.Viewer.Picture.isChanged)
            Assert.NotEqual("b.png", f.Viewer.Picture.FileInfo.Name)
        End Using
    End Sub

    <Fact>
    Public Sub CopyThenPasteBringsThePictureBack()
        Dim folder As String = Nothing
        Using f As Form1 = Edited(folder)
            ' Copy puts the flipped picture on the clipboard before Close empties the window.
            f.tsbCopy.PerformClick()
            f.CloseImageToolStripMenuItem.PerformClick()
            ' A tick of the paste timer refreshes whether paste is enabled, from what the
            ' clipboard holds.
            Pictures.Tick(f.TimerPasteTest)
            Assert.True(f.tsbPaste.Enabled)
            f.tsbPaste.PerformClick()
            ' A pasted picture has no file behind it.
            Assert.False(f.Viewer.Picture.Exist)
            Assert.Equal(New Size(30, 20), f.Viewer.Picture.Image.Size)
            Assert.Equal(Color.Red.ToArgb, DirectCast(f.Viewer.Picture.Image, Bitmap).GetPixel(5, 5).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub CutLeavesTheWindowEmptyWithThePictureOnTheClipboard()
        Dim folder As String = Nothing
        Using f As Form1 = Edited(folder)
            ' Putting text on the clipboard first means the later paste can find a picture only if
            ' Cut put it there.
            Clipboard.SetText("nothing")
            f.tsbCut.PerformClick()
            ' Cut empties the viewer and leaves only the program name in the title.
            Assert.False(f.Viewer.HasPicture)
            Assert.Equal("QView", f.Text)
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal(New Size(30, 20), f.Viewer.Picture.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub PasteOpensTheFirstKnownPictureOfACopiedList()
        Dim folder As String = Pictures.NewFolder()
        Dim list As New Specialized.StringCollection
        ' The list starts with a missing file and a .gif, which paste passes over; first.PNG is
        ' the first existing file with a known extension, upper case included.
        list.Add(Path.Combine(folder, "missing.png"))
        list.Add(Pictures.Save(folder, "notes.gif", 5, 5, Color.White))
        list.Add(Pictures.Save(folder, "first.PNG", 5, 5, Color.White))
        list.Add(Pictures.Save(folder, "second.png", 5, 5, Color.White))
        Using f As New Form1
            f.Show()
            Clipboard.SetText("no picture")
            Pictures.Tick(f.TimerPasteTest)
            Assert.False(f.PasteToolStripMenuItem.Enabled)
            Clipboard.SetFileDropList(list)
            Pictures.Tick(f.TimerPasteTest)
            Assert.True(f.PasteToolStripMenuItem.Enabled)
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("first.PNG", f.Viewer.Picture.FileInfo.Name)
            ' A list that another program copied comes as text, one file:// URI a line.
            File.WriteAllText(Path.Combine(folder, "notes.txt"), "no picture")
            Clipboard.SetText("file://" & Path.Combine(folder, "notes.txt") & vbCrLf & "file://" & Path.Combine(folder, "second.png") & vbCrLf)
            Pictures.Tick(f.TimerPasteTest)
            Assert.True(f.PasteToolStripMenuItem.Enabled)
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("second.png", f.Viewer.Picture.FileInfo.Name)
        End Using
    End Sub

    <Fact>
    Public Sub PrintFitsThePictureToThePageMargins()
        Using f As Form1 = Pictures.Open(Pictures.Save(Pictures.NewFolder(), "tall.png", 20, 60, Color.Red))
            Dim preview As New Printing.PreviewPrintController
            Answering(Sub() f.tsbPrint.PerformClick(),
                      Sub(d)
                          ' Swapping in a preview controller inside the print dialog, before OK,
                          ' makes the page render to an image instead of going to a printer.
                          f.PrintDocument1.PrintController = preview
                          Click("OK")(d)
                      End Sub)
            Dim page As Bitmap = DirectCast(preview.GetPreviewPageInfo()(0).Image, Bitmap)
            ' The 20 x 60 picture spans the height between the margins, keeps its shape and is
            ' centred between the left and right margins.
            Dim m As Printing.Margins = f.PrintDocument1.DefaultPageSettings.Margins
            Dim height As Integer = page.Height - m.Top - m.Bottom
            ' The picture spans the height between the margins, so its width is a third of that
            ' height; for example, an 850 x 1100 page with 100 margins gives 900 high, 300 wide
            ' and left = 100 + (850 - 200 - 300) \ 2 = 275.
            Dim width As Integer = height * 20 \ 60
            Dim left As Integer = m.Left + (page.Width - m.Left - m.Right - width) \ 2
            Dim middle As Integer = page.Height \ 2
            ' Each check sits 12 pixels inside or outside an edge, so small rounding at the edges
            ' does not change the result.
            Assert.Equal(Color.Red.ToArgb, page.GetPixel(left + 12, m.Top + 12).ToArgb)
            Assert.Equal(Color.Red.ToArgb, page.GetPixel(left + width - 12, m.Top + height - 12).ToArgb)
            Assert.Equal(Color.White.ToArgb, page.GetPixel(left + width \ 2, m.Top - 12).ToArgb)
            Assert.Equal(Color.White.ToArgb, page.GetPixel(left - 12, middle).ToArgb)
            Assert.Equal(Color.White.ToArgb, page.GetPixel(left + width + 12, middle).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub OpenWithStartsTheProgramWithThePicture()
        Dim folder As String = Pictures.NewFolder()
        Dim program As String = Path.Combine(folder, "program.sh")
        ' The script writes its first argument to program.sh.out, which shows exactly which path
        ' the viewer passed.
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & program & ".out""" & vbLf)
        Process.Start("chmod", "+x """ & program & """").WaitForExit()
        ' The space in the name checks that the path reaches the program as one argument.
        Dim picture As String = Pictures.Save(folder, "with space.png", 5, 5, Color.White)
        Using f As New Form1
            f.Show()
            ' Entry 2 is the program in the third settings box; the menu item is clicked once
            ' before any picture is loaded and once after.
            f.Viewer.ExteralApp(2) = program
            f.OpenW3ToolStripMenuItem.PerformClick()
            f.Viewer.LoadPicture(picture)
            f.Viewer.OpenApp(3)
            ' OpenApp with 3 and with -1 must return without an exception.
            f.Viewer.OpenApp(-1)
            f.OpenW3ToolStripMenuItem.PerformClick()
        End Using
        ' The program runs beside the test, so the test waits for its output file and pauses
        ' briefly before reading it, letting the write finish.
        Assert.True(Within(Function() File.Exists(program & ".out")))
        Threading.Thread.Sleep(200)
        Assert.Equal(picture & vbLf, File.ReadAllText(program & ".out"))
    End Sub

End Class
