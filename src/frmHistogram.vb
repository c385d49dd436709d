Public Class frmHistogram

    ''' <summary>
    ''' Draws the picture's lightness histogram as bars, 2 pixels a level over the 512-pixel box.
    ''' </summary>
    Public Sub LoadImage(ByVal img As Image)
        Dim histogram As Integer() = myImageActions.GetHistogramBW(img)
        PictureBox1.Image = myImageHelpers.Histogram2Image(histogram, PictureBox1.Size)
    End Sub

End Class
