''' <summary>
''' Holds facts about one image (pixel size, bit depth, original pixel format, byte count and dates)
''' and turns the byte count into short readable text.
''' </summary>
Public Class myImageInfo
    Public Property Dimensions As Size
    Public Property BPP As Integer
    Public Property FileSize As Integer = 0
    Public Property PixelFormatOriginal As Drawing.Imaging.PixelFormat = Drawing.Imaging.PixelFormat.Format32bppArgb
    Dim cKB As Integer = 1024
    Dim cMB As Integer = cKB * cKB

    Public ReadOnly Property FileSizeText As String
        Get
            Dim r As Integer = FileSize
            Dim suffix As String = "B"
            ' The comparisons are strict and CInt rounds, so exactly 1024 stays "1024B", while
            ' 1536 becomes 1536/1024 = 1.5, which rounds to "2kB".
            If r > cMB Then
                r = CInt(r / cMB)
                suffix = "MB"
            ElseIf r > cKB Then
                r = CInt(r / cKB)
                suffix = "kB"
            End If
            Return r.ToString & suffix
        End Get
    End Property

    Public Property CreationDate As Date
    Public Property LastEditDate As Date
End Class
