' Stand-in for the image members of My.Computer.Clipboard. Under Mono the X11 clipboard drops
' images: after Clipboard.SetImage, GetImage gives Nothing. The picture goes on the clipboard as
' PNG bytes under a format of its own, and the file-drop members go to the real clipboard.

Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly _clipboard As New ClipboardStandIn

        Public Shadows ReadOnly Property Clipboard As ClipboardStandIn
            Get
                Return _clipboard
            End Get
        End Property
    End Class

    Friend Class ClipboardStandIn

        Private Const PngFormat As String = "PNG"

        Public Sub SetImage(ByVal image As Image)
            Using data As New System.IO.MemoryStream
                image.Save(data, Imaging.ImageFormat.Png)
                Windows.Forms.Clipboard.SetData(PngFormat, data.ToArray)
            End Using
        End Sub

        Public Function ContainsImage() As Boolean
            Return Windows.Forms.Clipboard.ContainsData(PngFormat)
        End Function

        Public Function GetImage() As Image
            Dim data As Byte() = TryCast(Windows.Forms.Clipboard.GetData(PngFormat), Byte())
            If data Is Nothing Then Return Nothing
            Return New Bitmap(New System.IO.MemoryStream(data))
        End Function

        Public Function ContainsFileDropList() As Boolean
            Return Windows.Forms.Clipboard.ContainsFileDropList
        End Function

        Public Function GetFileDropList() As System.Collections.Specialized.StringCollection
            Return Windows.Forms.Clipboard.GetFileDropList
        End Function
    End Class
End Namespace
