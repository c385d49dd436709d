Imports QView

''' <summary>
''' The dialogs that Form1 opens: Settings, Histogram and About.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub SettingsChangeTheProgramsAtOnceAndKeepThem()
        Dim f As New Form1
        f.Show()
        ' The handler gets the settings dialog, which shows program 0 in its first box; it changes
        ' the second box and presses OK.
        Answering(Sub() f.SettingsToolStripMenuItem.PerformClick(),
                  Sub(d)
                      Dim settings As frmSettings = DirectCast(d, frmSettings)
                      Assert.Equal(f.Viewer.ExteralApp(0), settings.txApp1.Text)
                      settings.txApp2.Text = "gimp"
                      settings.btnOK.PerformClick()
                  End Sub)
        f.Close()
        ' OK sets the viewer's program 1 at once and writes the same text to the saved settings as
        ' App2.
        Assert.Equal("gimp", f.Viewer.ExteralApp(1))
        Assert.Equal("gimp", Global.QView.My.MySettings.Default.App2)
    End Sub

    <Fact>
    Public Sub HistogramShowsTheBarOfThePicturesGreyLevel()
        ' A grey of 100 in every channel fills the picture with one lightness level, 105.
        Dim f As Form1 = Pictures.Open(Pictures.Save(Pictures.NewFolder(), "grey.png", 20, 10, Color.FromArgb(100, 100, 100)))
        Dim shown As Bitmap = Nothing
        Answering(Sub() f.ShowHistogramToolStripMenuItem.PerformClick(),
                  Sub(d)
                      shown = DirectCast(DirectCast(d, frmHistogram).PictureBox1.Image, Bitmap)
                      DirectCast(d, frmHistogram).btnOK.PerformClick()
                  End Sub)
        f.Close()
        ' Grey 100 has lightness 105, the bar at x = 105 * 512 / 257, the highest, so red.
        Assert.Equal(512, shown.Width)
        Assert.Equal(Color.Red.ToArgb, shown.GetPixel(210, shown.Height - 1).ToArgb)
        Assert.Equal(0, shown.GetPixel(100, shown.Height - 1).A)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Dim f As New Form1
        f.Show()
        Dim title As String = "", version As String = ""
        Answering(Sub() f.AboutToolStripMenuItem.PerformClick(),
                  Sub(d)
                      ' The labels are read before OK closes the dialog.
                      title = DirectCast(d, AboutBox1).lblTitle.Text
                      version = DirectCast(d, AboutBox1).lblVersion.Text
                      DirectCast(d, AboutBox1).btnOK.PerformClick()
                  End Sub)
        f.Close()
        ' The title and the version come from the application's assembly information.
        Assert.Equal("QView", title)
        Assert.Equal("Version 1.0.0.0", version)
    End Sub

End Class
