''' <summary>
''' Shows details of one myImage in a dialog: file name and folder, original and current resolution,
''' disk size, estimated memory size, dates, color count and pixel format. A caller fills the fields
''' through LoadFromPicture, and Escape or the OK button closes the form.
''' </summary>
Public Class frmInfo

    ''' <summary>
    ''' Unit thresholds for scaling the memory estimate; cMB is 1,048,576.
    ''' </summary>
    Private cKB As Int32 = 1024, cMB As Int32 = cKB * cKB


    Private Sub frmInfo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub


    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub


    Public Sub LoadFromPicture(ByVal pic As myImage)

        ' Without FileInfo, the three file fields are left unchanged.
        If pic.FileInfo IsNot Nothing Then
            txName.Text = pic.FileInfo.Name
            txDir.Text = pic.FileInfo.DirectoryName
            txPath.Text = pic.FileInfo.FullName
        End If

        txResolutionOrg.Text = Size2String(pic.Info.Dimensions)
        txResolution.Text = Size2String(pic.Image.Size)

        ' Estimates three bytes per pixel, so 2000 x 1500 gives 9,000,000.
        Dim pixelCount As Int32 = pic.Image.Size.Width * pic.Image.Size.Height * 3

        txbDiskSize.Text = pic.Info.FileSizeText

        Dim ts As String = "B"

        ' 9,000,000 exceeds cMB, so it becomes about 8.58, which the Int32 assignment rounds to 9,
        ' shown as "9MB".
        If pixelCount > cMB Then
            pixelCount /= cMB
            ts = "MB"
        ElseIf pixelCount > cKB Then
            pixelCount /= cKB
            ts = "kB"
        End If



        txbSize.Text = pixelCount.ToString & ts


        txCreationDate.Text = pic.Info.CreationDate.ToLongDateString
        txLastDate.Text = pic.Info.LastEditDate.ToLongDateString

        ' strangely enough, the thing that takes the longest is determining the number
        ' of colors.
        txColorNum.Text = myImageActions.GetImageColors(pic.Image)
        txPixelFmt.Text = pic.Info.PixelFormatOriginal.ToString



    End Sub


    Private Function Size2String(ByVal size As System.Drawing.Size) As String
        Dim ss As String = ""
        ' Megapixels are rounded to a whole number, so 4000 x 3000 gives 12.
        Dim MP As UInt64 = size.Width * size.Height / 1000000
        Dim ratio As String = myImage.GetRatioString(size)

        ss = size.Width & " x " & size.Height & "  (" & MP & "MPx)  (" & ratio & ")"

        Return ss
    End Function

    Private Sub frmInfo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txDir_TextChanged(sender As Object, e As System.EventArgs) Handles txDir.TextChanged

    End Sub

End Class
