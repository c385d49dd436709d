<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txDir = New System.Windows.Forms.TextBox()
        Me.txPath = New System.Windows.Forms.TextBox()
        Me.txResolutionOrg = New System.Windows.Forms.TextBox()
        Me.txColorNum = New System.Windows.Forms.TextBox()
        Me.txCreationDate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txLastDate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txPixelFmt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txResolution = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txbDiskSize = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txbSize = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(297, 349)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&Ok"
        Me.btnOK.UseVisualStyleBackColor = true
        '
        'txName
        '
        Me.txName.Location = New System.Drawing.Point(117, 17)
        Me.txName.Name = "txName"
        Me.txName.ReadOnly = true
        Me.txName.Size = New System.Drawing.Size(255, 20)
        Me.txName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(54, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "File Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(59, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Directory:"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(61, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Full path:"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(13, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Original Resolution:"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(20, 261)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Number of Colors:"
        '
        'txDir
        '
        Me.txDir.Location = New System.Drawing.Point(117, 43)
        Me.txDir.Name = "txDir"
        Me.txDir.ReadOnly = true
        Me.txDir.Size = New System.Drawing.Size(255, 20)
        Me.txDir.TabIndex = 7
        '
        'txPath
        '
        Me.txPath.Location = New System.Drawing.Point(117, 71)
        Me.txPath.Multiline = true
        Me.txPath.Name = "txPath"
        Me.txPath.ReadOnly = true
        Me.txPath.Size = New System.Drawing.Size(255, 51)
        Me.txPath.TabIndex = 8
        '
        'txResolutionOrg
        '
        Me.txResolutionOrg.Location = New System.Drawing.Point(117, 128)
        Me.txResolutionOrg.Name = "txResolutionOrg"
        Me.txResolutionOrg.ReadOnly = true
        Me.txResolutionOrg.Size = New System.Drawing.Size(255, 20)
        Me.txResolutionOrg.TabIndex = 9
        '
        'txColorNum
        '
        Me.txColorNum.Location = New System.Drawing.Point(117, 258)
        Me.txColorNum.Name = "txColorNum"
        Me.txColorNum.ReadOnly = true
        Me.txColorNum.Size = New System.Drawing.Size(255, 20)
        Me.txColorNum.TabIndex = 10
        Me.txColorNum.Text = "Not available"
        '
        'txCreationDate
        '
        Me.txCreationDate.Location = New System.Drawing.Point(117, 284)
        Me.txCreationDate.Name = "txCreationDate"
        Me.txCreationDate.ReadOnly = true
        Me.txCreationDate.Size = New System.Drawing.Size(255, 20)
        Me.txCreationDate.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(36, 287)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Creation Date:"
        '
        'txLastDate
        '
        Me.txLastDate.Location = New System.Drawing.Point(117, 310)
        Me.txLastDate.Name = "txLastDate"
        Me.txLastDate.ReadOnly = true
        Me.txLastDate.Size = New System.Drawing.Size(255, 20)
        Me.txLastDate.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(34, 313)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Last Edit Date:"
        '
        'txPixelFmt
        '
        Me.txPixelFmt.Location = New System.Drawing.Point(117, 232)
        Me.txPixelFmt.Name = "txPixelFmt"
        Me.txPixelFmt.ReadOnly = true
        Me.txPixelFmt.Size = New System.Drawing.Size(255, 20)
        Me.txPixelFmt.TabIndex = 16
        Me.txPixelFmt.Text = "Not available"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(44, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Pixel Format:"
        '
        'txResolution
        '
        Me.txResolution.Location = New System.Drawing.Point(117, 154)
        Me.txResolution.Name = "txResolution"
        Me.txResolution.ReadOnly = true
        Me.txResolution.Size = New System.Drawing.Size(255, 20)
        Me.txResolution.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(51, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Resolution:"
        '
        'txbDiskSize
        '
        Me.txbDiskSize.Location = New System.Drawing.Point(117, 180)
        Me.txbDiskSize.Name = "txbDiskSize"
        Me.txbDiskSize.ReadOnly = true
        Me.txbDiskSize.Size = New System.Drawing.Size(255, 20)
        Me.txbDiskSize.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(38, 183)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Disk File Size:"
        '
        'txbSize
        '
        Me.txbSize.Location = New System.Drawing.Point(117, 206)
        Me.txbSize.Name = "txbSize"
        Me.txbSize.ReadOnly = true
        Me.txbSize.Size = New System.Drawing.Size(255, 20)
        Me.txbSize.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(81, 209)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Size:"
        '
        'frmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 384)
        Me.Controls.Add(Me.txbSize)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txbDiskSize)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txResolution)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txPixelFmt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txLastDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txCreationDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txColorNum)
        Me.Controls.Add(Me.txResolutionOrg)
        Me.Controls.Add(Me.txPath)
        Me.Controls.Add(Me.txDir)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txName)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmInfo"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Information.."
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txDir As System.Windows.Forms.TextBox
    Friend WithEvents txPath As System.Windows.Forms.TextBox
    Friend WithEvents txResolutionOrg As System.Windows.Forms.TextBox
    Friend WithEvents txColorNum As System.Windows.Forms.TextBox
    Friend WithEvents txCreationDate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txLastDate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txPixelFmt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txResolution As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txbDiskSize As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txbSize As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
