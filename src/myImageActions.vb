''' <summary>
''' Geometric edits and pixel statistics for myImage. Each edit reads the current Image and draws it
''' through a Graphics transform into a new bitmap. It then pushes that bitmap with SetImage, so the
''' edit can be undone and Refresh is raised. A Nothing picture or image returns with no change. The
''' statistics functions lock a Bitmap as 32-bit ARGB, copy its pixels into an array and count them.
''' They then copy the array back before unlocking.
''' </summary>
Public Class myImageActions

    Public Shared Sub RotateLeft(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        ' A quarter turn swaps width and height, so a 640x480 image becomes 480x640.
        Dim B As New System.Drawing.Bitmap(I.Height, I.Width)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
        G.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        ' GDI+'s y axis points down, so -90 turns counter-clockwise. The rotation applies first,
        ' then the shift. (x, y) maps to (y, Width - x), so the old top edge lands on the left.
        G.TranslateTransform(0, I.Width)
        G.RotateTransform(-90)
        G.DrawImage(I, 0, 0, I.Width, I.Height)
        G.Dispose()
        picture.SetImage(B)
    End Sub

    Public Shared Sub RotateRight(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        ' Swapped dimensions as in RotateLeft; only the shift and the turn direction differ.
        Dim B As New System.Drawing.Bitmap(I.Height, I.Width)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
        G.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        ' Here 90 turns clockwise: (x, y) maps to (Height - y, x), so the old top edge lands on
        ' the right.
        G.TranslateTransform(I.Height, 0)
        G.RotateTransform(90)
        G.DrawImage(I, 0, 0, I.Width, I.Height)
        G.Dispose()
        picture.SetImage(B)
    End Sub

    Public Shared Sub FlipHorizontal(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        Dim B As New System.Drawing.Bitmap(I.Width, I.Height)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
        G.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        ' With the scale applied first and the shift after, x maps to Width - x, so column 0 of a
        ' 640-wide image lands at x = 640, the right edge.
        G.TranslateTransform(I.Width, 0)
        G.ScaleTransform(-1.0F, 1.0F)
        G.DrawImage(I, 0, 0, I.Width, I.Height)
        G.Dispose()
        picture.SetImage(B)
    End Sub

    Public Shared Sub FlipVertical(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        Dim B As New System.Drawing.Bitmap(I.Width, I.Height)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
        G.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        ' Same scheme vertically: y maps to Height - y, so the top row lands at the bottom.
        G.TranslateTransform(0, I.Height)
        G.ScaleTransform(1.0F, -1.0F)
        G.DrawImage(I, 0, 0, I.Width, I.Height)
        G.Dispose()
        picture.SetImage(B)
    End Sub

    ''' <summary>
    ''' Stretches to new_size with no regard for aspect ratio; a zero or negative side makes the
    ''' Bitmap constructor throw.
    ''' </summary>
    Public Shared Sub ResizeImage(ByVal picture As myImage, ByVal new_size As Size)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub
        Dim B As New System.Drawing.Bitmap(new_size.Width, new_size.Height)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
        G.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        G.DrawImage(I, 0, 0, new_size.Width, new_size.Height)
        G.Flush()
        G.Dispose()
        picture.SetImage(B)
    End Sub

    ''' <summary>
    ''' Returns the number of distinct RGB values. Alpha is ignored.
    ''' </summary>
    Public Shared Function GetImageColors(ByVal image As Bitmap) As Integer
        Dim ColorsCount As Integer = 0, I As Integer, J As Integer
        ' One flag per possible 24-bit RGB value, indexed by the value itself; a VB upper bound of
        ' 2^24 gives 2^24 + 1 slots.
        Dim ColorsTable((2 ^ 24)) As Integer
        Dim Area As New Rectangle(New Point(0, 0), image.Size)

        ' Locking as Format32bppArgb converts any source format, so each pixel reads as one
        ' Integer laid out as &HAARRGGBB, and rows carry no padding.
        Dim imgDATA As Imaging.BitmapData = image.LockBits(Area, _
            Imaging.ImageLockMode.[ReadWrite], _
            Imaging.PixelFormat.Format32bppArgb)

        Dim n As UInt32 = CType(imgDATA.Width * imgDATA.Height, UInt32)
        Dim p(n) As Integer

        Runtime.InteropServices.Marshal.Copy(imgDATA.Scan0, p, 0, n)

        For J = 0 To n - 1
            ' Masking drops alpha, so &HFF102030 and &H80102030 both map to slot &H102030.
            I = p(J) And &HFFFFFF
            ' Setting rather than adding keeps each slot at 0 or 1, so the sum below counts
            ' distinct colours.
            ColorsTable(I) = 1
        Next

        Runtime.InteropServices.Marshal.Copy(p, 0, imgDATA.Scan0, n)
        image.UnlockBits(imgDATA)

        For J = 0 To ColorsTable.Length - 1
            ColorsCount += ColorsTable(J)
        Next
        Return ColorsCount
    End Function

    Public Shared Function GetHistogram(ByVal image As Bitmap) As Integer()
        Dim I As Integer, J As Integer
        ' Same layout as in GetImageColors, but each slot counts the pixels of that RGB value.
        Dim Histogram((2 ^ 24)) As Integer
        Dim Area As New Rectangle(New Point(0, 0), image.Size)

        Dim imgDATA As Imaging.BitmapData = image.LockBits(Area, _
              Imaging.ImageLockMode.[ReadWrite], _
              Imaging.PixelFormat.Format32bppArgb)

        Dim n As UInt32 = CType(imgDATA.Width * imgDATA.Height, UInt32)
        Dim p(n) As Integer

        Runtime.InteropServices.Marshal.Copy(imgDATA.Scan0, p, 0, n)

        For J = 0 To n - 1
            I = p(J) And &HFFFFFF
            Histogram(I) += 1
        Next

        Runtime.InteropServices.Marshal.Copy(p, 0, imgDATA.Scan0, n)
        image.UnlockBits(imgDATA)

        Return Histogram
    End Function

    Public Shared Function GetHistogramBW(ByVal image As Bitmap) As Integer()
        Dim J As Integer
        ' Slots 0 to 256; the clamp below keeps every index within 0 to 255.
        Dim Histogram((2 ^ 8)) As Integer
        Dim Area As New Rectangle(New Point(0, 0), image.Size)

        Dim imgDATA As Imaging.BitmapData = image.LockBits(Area, _
              Imaging.ImageLockMode.[ReadWrite], _
               Imaging.PixelFormat.Format32bppArgb)

        ' The buffer here is bytes, four per pixel, in memory order B, G, R, A.
        Dim n As UInt32 = CType(imgDATA.Width * imgDATA.Height * 4, UInt32)
        Dim p(n) As Byte

        Runtime.InteropServices.Marshal.Copy(imgDATA.Scan0, p, 0, n)
        Dim R, G, B As Byte
        Dim lightness As Double
        For J = 0 To n - 1 Step 4
            B = p(J)
            G = p(J + 1)
            R = p(J + 2)
            ' The weights sum to 1.05, so white gives 267.75 and needs the clamp; R = 100, G = 50,
            ' B = 20 gives 67.5.
            lightness = R * 0.45 + G * 0.35 + B * 0.25
            If lightness > 255 Then
                lightness = 255
            End If
            ' The Double index is rounded to the nearest Integer with halves going to even, so
            ' 67.5 counts in slot 68.
            Histogram(lightness) += 1
        Next

        Runtime.InteropServices.Marshal.Copy(p, 0, imgDATA.Scan0, n)
        image.UnlockBits(imgDATA)

        Return Histogram
    End Function
End Class
