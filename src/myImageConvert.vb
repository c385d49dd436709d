''' <summary>
''' Colour edits for myImage. Each method first redraws the current Image into a fresh bitmap. The
''' edit therefore never touches the image it reads, and the pixels arrive as 32-bit ARGB for
''' LockBits. It then rewrites the blue, green and red bytes of every pixel in a copied byte array.
''' Finally it writes the array back and pushes the bitmap with SetImage.
''' </summary>
Public Class myImageConvert

    Public Shared Sub ToGrayScale(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        Dim tmp As New System.Drawing.Bitmap(I.Width, I.Height)
        Dim Gfx As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(tmp)
        Gfx.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        Gfx.DrawImage(I, 0, 0, I.Width, I.Height)
        Gfx.Flush()
        Gfx.Dispose()

        Dim Col As Integer, Area As New Rectangle(New Point(0, 0), I.Size)
        Dim imgDATA As Imaging.BitmapData = tmp.LockBits(Area, Imaging.ImageLockMode.[ReadWrite], Imaging.PixelFormat.Format32bppArgb)
        ' Four bytes per pixel with no row padding, so a 100x50 image gives 20000 bytes, read as
        ' B, G, R, A.
        Dim Bytes As Integer = imgDATA.Width * imgDATA.Height * 4
        Dim pixels1D(Bytes) As Byte
        Runtime.InteropServices.Marshal.Copy(imgDATA.Scan0, pixels1D, 0, Bytes)
        Dim R, G, B As Byte
        Dim lightness As Double
        For Col = 0 To Bytes - 1 Step 4
            B = pixels1D(Col)
            G = pixels1D(Col + 1)
            R = pixels1D(Col + 2)
            ' Same weights as GetHistogramBW; their sum of 1.05 lets white reach 267.75 before the
            ' clamp.
            lightness = R * 0.45 + G * 0.35 + B * 0.25
            If lightness > 255 Then
                lightness = 255
            End If
            ' CType rounds to the nearest Byte with halves going to even: R = 100, G = 50, B = 20
            ' gives 67.5, stored as 68 in all three channels.
            R = CType(lightness, Byte)
            G = R
            B = R
            ' Byte Col + 3, the alpha, is left as drawn.
            pixels1D(Col) = B
            pixels1D(Col + 1) = G
            pixels1D(Col + 2) = R
        Next
        Runtime.InteropServices.Marshal.Copy(pixels1D, 0, imgDATA.Scan0, Bytes)
        tmp.UnlockBits(imgDATA)

        picture.SetImage(tmp)
    End Sub

    Public Shared Sub ToInverColors(ByVal picture As myImage)
        If picture Is Nothing Then Exit Sub
        Dim I As System.Drawing.Image = picture.Image
        If I Is Nothing Then Exit Sub

        Dim tmp As New System.Drawing.Bitmap(I.Width, I.Height)
        Dim Gfx As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(tmp)
        Gfx.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
        Gfx.DrawImage(I, 0, 0, I.Width, I.Height)
        Gfx.Flush()
        Gfx.Dispose()

        Dim Col As Integer, Area As New Rectangle(New Point(0, 0), I.Size)
        Dim imgDATA As Imaging.BitmapData = tmp.LockBits(Area, Imaging.ImageLockMode.[ReadWrite], Imaging.PixelFormat.Format32bppArgb)
        Dim Bytes As Integer = imgDATA.Width * imgDATA.Height * 4
        Dim pixels1D(Bytes) As Byte

        Runtime.InteropServices.Marshal.Copy(imgDATA.Scan0, pixels1D, 0, Bytes)

        Dim R, G, B As Byte
        For Col = 0 To Bytes - 1 Step 4
            B = pixels1D(Col)
            G = pixels1D(Col + 1)
            R = pixels1D(Col + 2)
            ' Each channel becomes its complement, so (R, G, B) = (10, 200, 255) turns into (245,
            ' 55, 0); alpha stays untouched.
            R = 255 - R
            G = 255 - G
            B = 255 - B
            pixels1D(Col) = B
            pixels1D(Col + 1) = G
            pixels1D(Col + 2) = R
        Next
        Runtime.InteropServices.Marshal.Copy(pixels1D, 0, imgDATA.Scan0, Bytes)
        tmp.UnlockBits(imgDATA)
        
        picture.SetImage(tmp)
    End Sub
End Class
