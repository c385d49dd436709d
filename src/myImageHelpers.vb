Public Class myImageHelpers

    ''' <summary>
    ''' Draws bars scaled so that the largest count fills s.Height, in red. A non-positive size
    ''' returns a 1x1 bitmap, and a Nothing, empty or all-zero histogram a blank bitmap of size s.
    ''' </summary>
    Public Shared Function Histogram2Image(ByVal histogram As Integer(), ByVal s As Size) As System.Drawing.Bitmap
        Dim out As New Bitmap(1, 1)
        If s.Width > 0 And s.Height > 0 Then
            out = New Bitmap(s.Width, s.Height)

            If histogram IsNot Nothing AndAlso histogram.Length > 0 Then
                Dim MaxCount As Integer = 0
                For I As Integer = 0 To histogram.Length - 1
                    Dim Value As Integer = histogram(I)
                    If Value > MaxCount Then
                        MaxCount = Value
                    End If
                Next
                Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(out)
                ' Bar width is s.Width divided by the bin count, so 512 pixels over 256 bins gives
                ' 2.
                Dim Width As Single = s.Width / histogram.Length
                Dim InWidth As Integer = CInt(Width)
                Dim current As Double = 0
                Dim prevX As Single = 0
                Dim R As Single = s.Height / Math.Max(MaxCount, 1)
                For H As Integer = 0 To histogram.Length - 1
                    ' Bars grow upward from the bottom edge, so each top is s.Height minus the
                    ' scaled count.
                    Dim actualCount As Single = histogram(H) * R
                    prevX = current

                    If actualCount = MaxCount * R Then
                        G.FillRectangle(Brushes.Red, prevX, s.Height - actualCount, InWidth, s.Height)
                    Else
                        G.FillRectangle(Brushes.Black, prevX, s.Height - actualCount, InWidth, s.Height)
                    End If
                    current += Width
                Next
                G.Dispose()
            End If
        End If
        Return out
    End Function

End Class
