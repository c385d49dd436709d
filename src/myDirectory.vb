''' <summary>
''' Holds a directory and the image files found in it, matched by an extension list that starts as
''' .jpg, .png and .bmp. Setting Info or SortStyle rescans the directory: GetFiles rebuilds the file
''' list with one search pattern per extension, then SortFiles runs on the chosen style. Files and
''' Extensions hand out the live lists, so a change to Extensions takes effect only at the next
''' rescan.
''' </summary>
Public Class myDirectory
    Private _di As System.IO.DirectoryInfo
    Private _Ext As New List(Of String)
    Private _files As New List(Of System.IO.FileInfo)
    Private _SS As eSortOption = eSortOption.[default]
    Public Sub New()
        _Ext.Add(".jpg")
        _Ext.Add(".png")
        _Ext.Add(".bmp")
    End Sub

    Public Property Info() As System.IO.DirectoryInfo
        Get
            Return Me._di
        End Get
        Set(ByVal value As System.IO.DirectoryInfo)
            _files.Clear()
            Me._di = value
            UpdateFiles()
        End Set
    End Property

    Public ReadOnly Property Exist() As Boolean
        Get
            Return (_di IsNot Nothing AndAlso _di.Exists)
        End Get
    End Property

    Private Sub UpdateFiles()
        GetFiles()
        SortFiles()
    End Sub

    Private Sub SortFiles()
        Select Case _SS
            Case eSortOption.byName
            Case eSortOption.byDate

        End Select
    End Sub

    Private Sub GetFiles()
        _files.Clear()
        For Each Ext As String In Me._Ext
            ' Files come out grouped by extension in list order, so every .jpg file precedes any
            ' .png file.
            _files.AddRange(Me._di.GetFiles("*" & Ext))
        Next
    End Sub

    Public ReadOnly Property Extensions() As List(Of String)
        Get
            Return Me._Ext
        End Get
    End Property

    Public ReadOnly Property Files() As List(Of System.IO.FileInfo)
        Get
            Return Me._files
        End Get
    End Property

    Public Property SortStyle() As eSortOption
        Get
            Return _SS
        End Get
        Set(ByVal value As eSortOption)
            _SS = value
            UpdateFiles()
        End Set
    End Property

    ''' <summary>
    ''' Matches on full path, ignoring case; returns -1 for Nothing or for a path not in the current
    ''' list.
    ''' </summary>
    Public Function GetIndexOf(ByVal file As System.IO.FileInfo) As Integer
        If file IsNot Nothing Then
            Dim path As String = file.FullName
            For I As Integer = 0 To _files.Count - 1
                If String.Compare(path, _files(I).FullName, True) = 0 Then
                    Return I
                End If
            Next
        End If
        Return -1
    End Function
End Class
