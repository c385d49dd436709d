''' <summary>
''' Wraps one image file with an undo history. FromFile reads the file's dates, size and pixels into
''' an unchanged original. Each edit pushes a new bitmap through SetImage, and Image returns the
''' newest edit or, with no edits, the original. GoBack pops and disposes the newest edit. Both
''' SetImage and GoBack raise Refresh so a viewer can redraw. isChanged and GetHistory are both read
''' from the stack's depth.
''' </summary>
Public Class myImage
    Public Event Refresh As EventHandler

    Private _inf As New myImageInfo
    Private _fi As System.IO.FileInfo = Nothing
    Private _img_org As System.Drawing.Image = Nothing
    ''' <summary>
    ''' Edits, newest on top; _img_org is kept outside this stack, so GoBack cannot reach or dispose
    ''' it.
    ''' </summary>
    Private _img As New Stack(Of System.Drawing.Bitmap)

    Public ReadOnly Property Info() As myImageInfo
        Get
            Return _inf
        End Get
    End Property

    Public ReadOnly Property Image() As System.Drawing.Image
        Get
            If _img.Count > 0 Then
                Return _img.Peek
            Else
                Return _img_org
            End If
        End Get
    End Property

    Public ReadOnly Property FileInfo() As System.IO.FileInfo
        Get
            Return _fi
        End Get
    End Property

    Public ReadOnly Property Exist() As Boolean
        Get
            Return (_fi IsNot Nothing)
        End Get
    End Property

    Public ReadOnly Property isChanged() As Boolean
        Get
            Return (_img.Count > 0)
        End Get
    End Property

    Public Sub SetInfo(ByVal info As System.IO.FileInfo)
        _fi = info
    End Sub

    Public Sub SetImage(ByVal img As System.Drawing.Bitmap)
        ' The pushed bitmap is now held by this object, and GoBack disposes it when the edit is
        ' undone.
        _img.Push(img)
        RaiseEvent Refresh(Me, EventArgs.Empty)
    End Sub

    Public Function GetHistory() As Integer
        Return _img.Count
    End Function

    Public Function GoBack() As Boolean
        If GetHistory() > 0 Then
            _img.Pop().Dispose()
            RaiseEvent Refresh(Me, EventArgs.Empty)
            Return True
        End If
        Return False
    End Function

    Public Shared Function FromFile(ByVal file_name As String) As myImage
        Dim out As New myImage
        ' Any exception, such as reading Length of a missing file, is caught, and the object comes
        ' back with only the fields set before it.
        Try
            Dim fi As System.IO.FileInfo = New System.IO.FileInfo(file_name)
            out._fi = fi
            out._inf.CreationDate = fi.CreationTime
            out._inf.LastEditDate = fi.LastWriteTime
            out._inf.FileSize = fi.Length

            If fi.Exists Then
                out._img_org = System.Drawing.Image.FromFile(fi.FullName)
                out._inf.Dimensions = out._img_org.Size
                out._inf.PixelFormatOriginal = out._img_org.PixelFormat
            End If
        Catch ex As Exception

        End Try

        Return out
    End Function

    Public Shared Function GetRatioString(ByVal s As System.Drawing.Size) As String
        Dim out As Size = GetRatio(s)
        Return out.Width & ":" & out.Height
    End Function

    ''' <summary>
    ''' Finds the smallest whole-number ratio by trying heights 1, 2, 3 and so on until height times
    ''' W/H is whole: 1920x1080 gives 1.777..., first whole at H = 9 with W = 16, so 16:9. The loop
    ''' stops at H = s.Height at the latest, where W equals s.Width. A height of 0 skips the loop
    ''' and returns the size unchanged.
    ''' </summary>
    Public Shared Function GetRatio(ByVal s As System.Drawing.Size) As System.Drawing.Size
        Dim ratio As Double
        Dim W As Double = s.Width
        Dim H As Double = s.Height
        If H > 0 Then
            ratio = W / H
            For H = 1 To s.Height
                ' Rounding drops the ratio's floating-point error, so 754x565 ends at 754:565.
                W = Math.Round(H * ratio, 9)
                Dim WInt As Integer = CInt(W)
                If W - WInt = 0 Then
                    Exit For
                End If
            Next
        End If
        ' ToSize truncates, which changes nothing here because W and H are both whole when the
        ' loop exits.
        Return New System.Drawing.SizeF(W, H).ToSize
    End Function

End Class
