' Stand-in for the image and file-drop members of My.Computer.Clipboard. Under Mono the X11
' clipboard drops images: after Clipboard.SetImage, GetImage gives Nothing. The picture goes on the
' clipboard as PNG bytes under a format of its own. When another program holds the clipboard,
' Mono's ContainsFileDropList answers True even for plain text while GetFileDropList gives Nothing;
' a file list copied there comes through as text, one URI a line (text/uri-list). So the file list
' is the real clipboard's own where the program set one, else the local paths of the file:// lines
' of the clipboard's text.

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
            Return GetPng() IsNot Nothing
        End Function

        Public Function GetImage() As Image
            Dim data As Byte() = GetPng()
            If data Is Nothing Then Return Nothing
            Return New Bitmap(New System.IO.MemoryStream(data))
        End Function

        ' Mono reads every format that it knows of from the program that holds the clipboard, and
        ' deserializes this one. A program that answers every format asked of it (xclip) gives its
        ' own bytes here, which are not the program's picture: they count as no image, and the
        ' format is no longer deserialized, as before the first SetImage, so that the text and file
        ' list can be read. SetImage makes it deserialized again.
        Private Function GetPng() As Byte()
            Try
                Return TryCast(Windows.Forms.Clipboard.GetData(PngFormat), Byte())
            Catch ex As Runtime.Serialization.SerializationException
                GetType(DataFormats.Format).GetField("is_serializable", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(DataFormats.GetFormat(PngFormat), False)
                Return Nothing
            End Try
        End Function

        Public Function ContainsFileDropList() As Boolean
            Return GetFileDropList.Count > 0
        End Function

        Public Function GetFileDropList() As System.Collections.Specialized.StringCollection
            Dim list As System.Collections.Specialized.StringCollection = Windows.Forms.Clipboard.GetFileDropList
            If list IsNot Nothing AndAlso list.Count > 0 Then Return list
            list = New System.Collections.Specialized.StringCollection
            For Each line As String In (Windows.Forms.Clipboard.GetText & "").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If line.StartsWith("file://") Then list.Add(New Uri(line).LocalPath)
            Next
            Return list
        End Function
    End Class
End Namespace
