''' <summary>
''' Keeps the image being shown and the folder it came from, and moves through that folder's files
''' in a loop. It can also open the current image in an external program. Setting Picture, directly
''' or through LoadPicture, points the directory at the image's folder and raises ImageChanged. A
''' Refresh from the image raises the same event. The enum lists sort choices.
''' </summary>
Public Enum eSortOption
    [default]
    byName
    byDate
End Enum
Public Class myImageViewer
    ' --------------------------------------------------------------- PROPERTIES and FIELDS
    Public Event ImageChanged As EventHandler
    Public Property Filters As String = "All Images|*.jpg;*.jpeg;*.png;*.bmp;*.tga|JPG Images|*.jpg;*.jpeg|PNG Pictures|*.png;|BMP Bitmap|*.bmp|TGA|*.tga|All files (*.*)|*.*"
    Private WithEvents _picture As myImage = Nothing
    Private _dir As New myDirectory
    Private _apps As New List(Of String) From {"mspaint.exe"}
    Public ReadOnly Property Extensions As String()
        Get
            Return {".jpg", ".jpeg", ".png", ".bmp", ".tga"}
        End Get
    End Property

    Public Property Picture As myImage
        Get
            Return _picture
        End Get
        Set(ByVal value As myImage)
            _picture = value
            ' Every assignment, including Nothing, goes through onImageChanged, so listeners are
            ' always told.
            onImageChanged()
        End Set
    End Property
    Public ReadOnly Property Directory As myDirectory
        Get
            Return _dir
        End Get
    End Property
    Public ReadOnly Property HasPicture As Boolean
        Get
            If _picture IsNot Nothing Then Return True
            Return False
        End Get
    End Property

    ' --------------------------------------------------------------- METHODS
    Public Function ShowPrev() As Boolean
        If Not Directory.Exist Then Return False
        Dim l = Directory.Files
        If l.Count <= 0 OrElse Not HasPicture Then Return False
        Dim pi As IO.FileInfo
        Dim index As Integer = Directory.GetIndexOf(_picture.FileInfo)
        ' An image not found in the list counts as index 0, so stepping back wraps to the last
        ' file; with 5 files, index 0 becomes -1 and then 4.
        If index < 0 Then index = 0
        index -= 1
        If index < 0 Then index = l.Count - 1
        pi = l(index)
        LoadPicture(pi.FullName)
        Return True
    End Function
    Public Function ShowNext() As Boolean
        If Not Directory.Exist Then Return False
        Dim l = Directory.Files
        If l.Count <= 0 OrElse Not HasPicture Then Return False
        Dim pi As IO.FileInfo
        Dim index As Integer = Directory.GetIndexOf(_picture.FileInfo)
        ' Stepping past the end wraps to the first file, and an image that isn't found moves to
        ' the second file.
        If index < 0 Then index = 0
        index += 1
        If index >= l.Count Then index = 0
        pi = l(index)
        LoadPicture(pi.FullName)
        Return True
    End Function
    Public Sub LoadPicture(file_name As String)
        Picture = myImage.FromFile(file_name)
    End Sub
    Protected Friend Sub onImageChanged()
        If Me.HasPicture AndAlso Picture.Exist Then
            ' Only an existing image updates the folder, so the next Prev or Next follows the
            ' newly shown file.
            Directory.Info = _picture.FileInfo.Directory
        End If
        RaiseEvent ImageChanged(Me, EventArgs.Empty)
    End Sub
    Private Sub _picture_Refresh(sender As Object, e As EventArgs) Handles _picture.Refresh
        RaiseEvent ImageChanged(Me, EventArgs.Empty)
    End Sub

    ' ============================================================== EXTERN
    Public ReadOnly Property ExteralApp As List(Of String)
        Get
            Return _apps
        End Get
    End Property
    Public Sub OpenApp(index As Integer)
        If HasPicture AndAlso index >= 0 And index < _apps.Count AndAlso Picture.FileInfo IsNot Nothing Then
            Dim app As String = _apps(index)
            ' The quotes keep a path that contains spaces together as one argument.
            Dim args As String = """" & Picture.FileInfo.FullName & """"
            Dim p As New ProcessStartInfo(app, args)
            Try
                ' Start failures are ignored, and the returned process handle is disposed at once
                ' because it isn't kept.
                Process.Start(p)?.Dispose()
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
