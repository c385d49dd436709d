<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblDimension = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblIndex = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblFileSize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblZoom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenWithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenW1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenW2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenW3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotateLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlipHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlipVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResizeCanvasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConvertToGrayscaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrightnesAndContrastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwapColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RGB2RBGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RGBBRGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RGBGRBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowHistogramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetWindowPositionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.FullscreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullscreenCropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlaySlideShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CzechToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrançaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortuguêsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindīToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JapanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortDirectoryFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenteredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FillCropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.tsbZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrev = New System.Windows.Forms.ToolStripButton()
        Me.tsbNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlaySlideShow = New System.Windows.Forms.ToolStripButton()
        Me.tsbPlay = New System.Windows.Forms.ToolStripButton()
        Me.tsbPause = New System.Windows.Forms.ToolStripButton()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.LabelGreen = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlTop2 = New System.Windows.Forms.Panel()
        Me.pnlTop1 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerPasteTest = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop2.SuspendLayout()
        Me.pnlTop1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblDimension, Me.lblIndex, Me.lblFileSize, Me.lblZoom, Me.tsLabel})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'lblDimension
        '
        resources.ApplyResources(Me.lblDimension, "lblDimension")
        Me.lblDimension.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblDimension.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.lblDimension.Name = "lblDimension"
        '
        'lblIndex
        '
        Me.lblIndex.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblIndex.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.lblIndex.Name = "lblIndex"
        resources.ApplyResources(Me.lblIndex, "lblIndex")
        '
        'lblFileSize
        '
        resources.ApplyResources(Me.lblFileSize, "lblFileSize")
        Me.lblFileSize.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblFileSize.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.lblFileSize.Name = "lblFileSize"
        '
        'lblZoom
        '
        resources.ApplyResources(Me.lblZoom, "lblZoom")
        Me.lblZoom.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblZoom.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.lblZoom.Name = "lblZoom"
        '
        'tsLabel
        '
        Me.tsLabel.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.tsLabel.Name = "tsLabel"
        resources.ApplyResources(Me.tsLabel, "tsLabel")
        Me.tsLabel.Spring = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ImageToolStripMenuItem, Me.ViewToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.OpenWithToolStripMenuItem, Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.CloseImageToolStripMenuItem, Me.ToolStripMenuItem2, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem8, Me.ScanToolStripMenuItem, Me.ToolStripMenuItem9, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'OpenWithToolStripMenuItem
        '
        Me.OpenWithToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenW1ToolStripMenuItem, Me.OpenW2ToolStripMenuItem, Me.OpenW3ToolStripMenuItem})
        Me.OpenWithToolStripMenuItem.Name = "OpenWithToolStripMenuItem"
        resources.ApplyResources(Me.OpenWithToolStripMenuItem, "OpenWithToolStripMenuItem")
        '
        'OpenW1ToolStripMenuItem
        '
        Me.OpenW1ToolStripMenuItem.Name = "OpenW1ToolStripMenuItem"
        resources.ApplyResources(Me.OpenW1ToolStripMenuItem, "OpenW1ToolStripMenuItem")
        '
        'OpenW2ToolStripMenuItem
        '
        Me.OpenW2ToolStripMenuItem.Name = "OpenW2ToolStripMenuItem"
        resources.ApplyResources(Me.OpenW2ToolStripMenuItem, "OpenW2ToolStripMenuItem")
        '
        'OpenW3ToolStripMenuItem
        '
        Me.OpenW3ToolStripMenuItem.Name = "OpenW3ToolStripMenuItem"
        resources.ApplyResources(Me.OpenW3ToolStripMenuItem, "OpenW3ToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        '
        'CloseImageToolStripMenuItem
        '
        Me.CloseImageToolStripMenuItem.Name = "CloseImageToolStripMenuItem"
        resources.ApplyResources(Me.CloseImageToolStripMenuItem, "CloseImageToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ScanToolStripMenuItem
        '
        resources.ApplyResources(Me.ScanToolStripMenuItem, "ScanToolStripMenuItem")
        Me.ScanToolStripMenuItem.Name = "ScanToolStripMenuItem"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripMenuItem3, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem15, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'UndoToolStripMenuItem
        '
        resources.ApplyResources(Me.UndoToolStripMenuItem, "UndoToolStripMenuItem")
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        '
        'RedoToolStripMenuItem
        '
        resources.ApplyResources(Me.RedoToolStripMenuItem, "RedoToolStripMenuItem")
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'CutToolStripMenuItem
        '
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        '
        'CopyToolStripMenuItem
        '
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        '
        'PasteToolStripMenuItem
        '
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        resources.ApplyResources(Me.ToolStripMenuItem15, "ToolStripMenuItem15")
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem, Me.ToolStripMenuItem5, Me.RotateLeftToolStripMenuItem, Me.RotateRightToolStripMenuItem, Me.FlipHorizontalToolStripMenuItem, Me.FlipVerticalToolStripMenuItem, Me.ToolStripMenuItem6, Me.ResizeToolStripMenuItem, Me.ResizeCanvasToolStripMenuItem, Me.ToolStripMenuItem7, Me.ConvertToGrayscaleToolStripMenuItem, Me.BrightnesAndContrastToolStripMenuItem, Me.InvertColorsToolStripMenuItem, Me.SwapColorsToolStripMenuItem, Me.ToolStripMenuItem10, Me.ShowHistogramToolStripMenuItem})
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        resources.ApplyResources(Me.ImageToolStripMenuItem, "ImageToolStripMenuItem")
        '
        'InfoToolStripMenuItem
        '
        resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'RotateLeftToolStripMenuItem
        '
        Me.RotateLeftToolStripMenuItem.Name = "RotateLeftToolStripMenuItem"
        resources.ApplyResources(Me.RotateLeftToolStripMenuItem, "RotateLeftToolStripMenuItem")
        '
        'RotateRightToolStripMenuItem
        '
        Me.RotateRightToolStripMenuItem.Name = "RotateRightToolStripMenuItem"
        resources.ApplyResources(Me.RotateRightToolStripMenuItem, "RotateRightToolStripMenuItem")
        '
        'FlipHorizontalToolStripMenuItem
        '
        Me.FlipHorizontalToolStripMenuItem.Name = "FlipHorizontalToolStripMenuItem"
        resources.ApplyResources(Me.FlipHorizontalToolStripMenuItem, "FlipHorizontalToolStripMenuItem")
        '
        'FlipVerticalToolStripMenuItem
        '
        Me.FlipVerticalToolStripMenuItem.Name = "FlipVerticalToolStripMenuItem"
        resources.ApplyResources(Me.FlipVerticalToolStripMenuItem, "FlipVerticalToolStripMenuItem")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'ResizeToolStripMenuItem
        '
        Me.ResizeToolStripMenuItem.Name = "ResizeToolStripMenuItem"
        resources.ApplyResources(Me.ResizeToolStripMenuItem, "ResizeToolStripMenuItem")
        '
        'ResizeCanvasToolStripMenuItem
        '
        resources.ApplyResources(Me.ResizeCanvasToolStripMenuItem, "ResizeCanvasToolStripMenuItem")
        Me.ResizeCanvasToolStripMenuItem.Name = "ResizeCanvasToolStripMenuItem"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'ConvertToGrayscaleToolStripMenuItem
        '
        Me.ConvertToGrayscaleToolStripMenuItem.Name = "ConvertToGrayscaleToolStripMenuItem"
        resources.ApplyResources(Me.ConvertToGrayscaleToolStripMenuItem, "ConvertToGrayscaleToolStripMenuItem")
        '
        'BrightnesAndContrastToolStripMenuItem
        '
        resources.ApplyResources(Me.BrightnesAndContrastToolStripMenuItem, "BrightnesAndContrastToolStripMenuItem")
        Me.BrightnesAndContrastToolStripMenuItem.Name = "BrightnesAndContrastToolStripMenuItem"
        '
        'InvertColorsToolStripMenuItem
        '
        Me.InvertColorsToolStripMenuItem.Name = "InvertColorsToolStripMenuItem"
        resources.ApplyResources(Me.InvertColorsToolStripMenuItem, "InvertColorsToolStripMenuItem")
        '
        'SwapColorsToolStripMenuItem
        '
        Me.SwapColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RGB2RBGToolStripMenuItem, Me.RGBBRGToolStripMenuItem, Me.RGBGRBToolStripMenuItem})
        Me.SwapColorsToolStripMenuItem.Name = "SwapColorsToolStripMenuItem"
        resources.ApplyResources(Me.SwapColorsToolStripMenuItem, "SwapColorsToolStripMenuItem")
        '
        'RGB2RBGToolStripMenuItem
        '
        Me.RGB2RBGToolStripMenuItem.Name = "RGB2RBGToolStripMenuItem"
        resources.ApplyResources(Me.RGB2RBGToolStripMenuItem, "RGB2RBGToolStripMenuItem")
        '
        'RGBBRGToolStripMenuItem
        '
        Me.RGBBRGToolStripMenuItem.Name = "RGBBRGToolStripMenuItem"
        resources.ApplyResources(Me.RGBBRGToolStripMenuItem, "RGBBRGToolStripMenuItem")
        '
        'RGBGRBToolStripMenuItem
        '
        Me.RGBGRBToolStripMenuItem.Name = "RGBGRBToolStripMenuItem"
        resources.ApplyResources(Me.RGBGRBToolStripMenuItem, "RGBGRBToolStripMenuItem")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'ShowHistogramToolStripMenuItem
        '
        Me.ShowHistogramToolStripMenuItem.Name = "ShowHistogramToolStripMenuItem"
        resources.ApplyResources(Me.ShowHistogramToolStripMenuItem, "ShowHistogramToolStripMenuItem")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.ResetWindowPositionToolStripMenuItem, Me.ToolStripMenuItem14, Me.FullscreenToolStripMenuItem, Me.FullscreenCropToolStripMenuItem, Me.ToolStripMenuItem11, Me.ZoomInToolStripMenuItem, Me.ZoomOutToolStripMenuItem, Me.NextFileToolStripMenuItem, Me.PreviousFileToolStripMenuItem, Me.ToolStripMenuItem12, Me.PlaySlideShowToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PauseToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'RefreshToolStripMenuItem
        '
        resources.ApplyResources(Me.RefreshToolStripMenuItem, "RefreshToolStripMenuItem")
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        '
        'ResetWindowPositionToolStripMenuItem
        '
        resources.ApplyResources(Me.ResetWindowPositionToolStripMenuItem, "ResetWindowPositionToolStripMenuItem")
        Me.ResetWindowPositionToolStripMenuItem.Name = "ResetWindowPositionToolStripMenuItem"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        resources.ApplyResources(Me.ToolStripMenuItem14, "ToolStripMenuItem14")
        '
        'FullscreenToolStripMenuItem
        '
        resources.ApplyResources(Me.FullscreenToolStripMenuItem, "FullscreenToolStripMenuItem")
        Me.FullscreenToolStripMenuItem.Name = "FullscreenToolStripMenuItem"
        '
        'FullscreenCropToolStripMenuItem
        '
        Me.FullscreenCropToolStripMenuItem.Name = "FullscreenCropToolStripMenuItem"
        resources.ApplyResources(Me.FullscreenCropToolStripMenuItem, "FullscreenCropToolStripMenuItem")
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        '
        'ZoomInToolStripMenuItem
        '
        resources.ApplyResources(Me.ZoomInToolStripMenuItem, "ZoomInToolStripMenuItem")
        Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
        '
        'ZoomOutToolStripMenuItem
        '
        resources.ApplyResources(Me.ZoomOutToolStripMenuItem, "ZoomOutToolStripMenuItem")
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        '
        'NextFileToolStripMenuItem
        '
        resources.ApplyResources(Me.NextFileToolStripMenuItem, "NextFileToolStripMenuItem")
        Me.NextFileToolStripMenuItem.Name = "NextFileToolStripMenuItem"
        '
        'PreviousFileToolStripMenuItem
        '
        resources.ApplyResources(Me.PreviousFileToolStripMenuItem, "PreviousFileToolStripMenuItem")
        Me.PreviousFileToolStripMenuItem.Name = "PreviousFileToolStripMenuItem"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'PlaySlideShowToolStripMenuItem
        '
        resources.ApplyResources(Me.PlaySlideShowToolStripMenuItem, "PlaySlideShowToolStripMenuItem")
        Me.PlaySlideShowToolStripMenuItem.Name = "PlaySlideShowToolStripMenuItem"
        '
        'PlayToolStripMenuItem
        '
        resources.ApplyResources(Me.PlayToolStripMenuItem, "PlayToolStripMenuItem")
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        '
        'PauseToolStripMenuItem
        '
        resources.ApplyResources(Me.PauseToolStripMenuItem, "PauseToolStripMenuItem")
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ToolStripMenuItem13, Me.SortDirectoryFilesToolStripMenuItem, Me.SetWallpaperToolStripMenuItem, Me.ToolStripMenuItem4, Me.MinimizeToolStripMenuItem, Me.AlwaysTopToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CzechToolStripMenuItem, Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.EspañolToolStripMenuItem, Me.FrançaisToolStripMenuItem, Me.PortuguêsToolStripMenuItem, Me.HindīToolStripMenuItem, Me.JapanToolStripMenuItem, Me.中文ToolStripMenuItem})
        resources.ApplyResources(Me.LanguageToolStripMenuItem, "LanguageToolStripMenuItem")
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        '
        'CzechToolStripMenuItem
        '
        resources.ApplyResources(Me.CzechToolStripMenuItem, "CzechToolStripMenuItem")
        Me.CzechToolStripMenuItem.Name = "CzechToolStripMenuItem"
        '
        'DeutschToolStripMenuItem
        '
        resources.ApplyResources(Me.DeutschToolStripMenuItem, "DeutschToolStripMenuItem")
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Checked = True
        Me.EnglishToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.EnglishToolStripMenuItem, "EnglishToolStripMenuItem")
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        '
        'EspañolToolStripMenuItem
        '
        resources.ApplyResources(Me.EspañolToolStripMenuItem, "EspañolToolStripMenuItem")
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        '
        'FrançaisToolStripMenuItem
        '
        resources.ApplyResources(Me.FrançaisToolStripMenuItem, "FrançaisToolStripMenuItem")
        Me.FrançaisToolStripMenuItem.Name = "FrançaisToolStripMenuItem"
        '
        'PortuguêsToolStripMenuItem
        '
        resources.ApplyResources(Me.PortuguêsToolStripMenuItem, "PortuguêsToolStripMenuItem")
        Me.PortuguêsToolStripMenuItem.Name = "PortuguêsToolStripMenuItem"
        '
        'HindīToolStripMenuItem
        '
        resources.ApplyResources(Me.HindīToolStripMenuItem, "HindīToolStripMenuItem")
        Me.HindīToolStripMenuItem.Name = "HindīToolStripMenuItem"
        '
        'JapanToolStripMenuItem
        '
        resources.ApplyResources(Me.JapanToolStripMenuItem, "JapanToolStripMenuItem")
        Me.JapanToolStripMenuItem.Name = "JapanToolStripMenuItem"
        '
        '中文ToolStripMenuItem
        '
        resources.ApplyResources(Me.中文ToolStripMenuItem, "中文ToolStripMenuItem")
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        '
        'SettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.SettingsToolStripMenuItem, "SettingsToolStripMenuItem")
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        resources.ApplyResources(Me.ToolStripMenuItem13, "ToolStripMenuItem13")
        '
        'SortDirectoryFilesToolStripMenuItem
        '
        Me.SortDirectoryFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem, Me.ByNameToolStripMenuItem, Me.ByDateToolStripMenuItem})
        Me.SortDirectoryFilesToolStripMenuItem.Name = "SortDirectoryFilesToolStripMenuItem"
        resources.ApplyResources(Me.SortDirectoryFilesToolStripMenuItem, "SortDirectoryFilesToolStripMenuItem")
        '
        'DefaultToolStripMenuItem
        '
        Me.DefaultToolStripMenuItem.Checked = True
        Me.DefaultToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        resources.ApplyResources(Me.DefaultToolStripMenuItem, "DefaultToolStripMenuItem")
        '
        'ByNameToolStripMenuItem
        '
        resources.ApplyResources(Me.ByNameToolStripMenuItem, "ByNameToolStripMenuItem")
        Me.ByNameToolStripMenuItem.Name = "ByNameToolStripMenuItem"
        '
        'ByDateToolStripMenuItem
        '
        resources.ApplyResources(Me.ByDateToolStripMenuItem, "ByDateToolStripMenuItem")
        Me.ByDateToolStripMenuItem.Name = "ByDateToolStripMenuItem"
        '
        'SetWallpaperToolStripMenuItem
        '
        Me.SetWallpaperToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CenteredToolStripMenuItem, Me.FillToolStripMenuItem, Me.TiledToolStripMenuItem, Me.FillCropToolStripMenuItem})
        Me.SetWallpaperToolStripMenuItem.Name = "SetWallpaperToolStripMenuItem"
        resources.ApplyResources(Me.SetWallpaperToolStripMenuItem, "SetWallpaperToolStripMenuItem")
        '
        'CenteredToolStripMenuItem
        '
        Me.CenteredToolStripMenuItem.Name = "CenteredToolStripMenuItem"
        resources.ApplyResources(Me.CenteredToolStripMenuItem, "CenteredToolStripMenuItem")
        '
        'FillToolStripMenuItem
        '
        Me.FillToolStripMenuItem.Name = "FillToolStripMenuItem"
        resources.ApplyResources(Me.FillToolStripMenuItem, "FillToolStripMenuItem")
        '
        'TiledToolStripMenuItem
        '
        Me.TiledToolStripMenuItem.Name = "TiledToolStripMenuItem"
        resources.ApplyResources(Me.TiledToolStripMenuItem, "TiledToolStripMenuItem")
        '
        'FillCropToolStripMenuItem
        '
        Me.FillCropToolStripMenuItem.Name = "FillCropToolStripMenuItem"
        resources.ApplyResources(Me.FillCropToolStripMenuItem, "FillCropToolStripMenuItem")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        resources.ApplyResources(Me.MinimizeToolStripMenuItem, "MinimizeToolStripMenuItem")
        '
        'AlwaysTopToolStripMenuItem
        '
        Me.AlwaysTopToolStripMenuItem.Name = "AlwaysTopToolStripMenuItem"
        resources.ApplyResources(Me.AlwaysTopToolStripMenuItem, "AlwaysTopToolStripMenuItem")
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbOpen, Me.tsbSave, Me.tsbPrint, Me.ToolStripSeparator1, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.tsbUndo, Me.ToolStripSeparator2, Me.tsbZoomIn, Me.tsbZoomOut, Me.tsbPrev, Me.tsbNext, Me.ToolStripSeparator3, Me.tsbPlaySlideShow, Me.tsbPlay, Me.tsbPause})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'tsbOpen
        '
        Me.tsbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbOpen, "tsbOpen")
        Me.tsbOpen.Name = "tsbOpen"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbSave, "tsbSave")
        Me.tsbSave.Name = "tsbSave"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPrint, "tsbPrint")
        Me.tsbPrint.Name = "tsbPrint"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbCut, "tsbCut")
        Me.tsbCut.Name = "tsbCut"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbCopy, "tsbCopy")
        Me.tsbCopy.Name = "tsbCopy"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPaste, "tsbPaste")
        Me.tsbPaste.Name = "tsbPaste"
        '
        'tsbUndo
        '
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbUndo, "tsbUndo")
        Me.tsbUndo.Name = "tsbUndo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tsbZoomIn
        '
        Me.tsbZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbZoomIn, "tsbZoomIn")
        Me.tsbZoomIn.Name = "tsbZoomIn"
        '
        'tsbZoomOut
        '
        Me.tsbZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbZoomOut, "tsbZoomOut")
        Me.tsbZoomOut.Name = "tsbZoomOut"
        '
        'tsbPrev
        '
        Me.tsbPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPrev, "tsbPrev")
        Me.tsbPrev.Name = "tsbPrev"
        '
        'tsbNext
        '
        Me.tsbNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbNext, "tsbNext")
        Me.tsbNext.Name = "tsbNext"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'tsbPlaySlideShow
        '
        Me.tsbPlaySlideShow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPlaySlideShow, "tsbPlaySlideShow")
        Me.tsbPlaySlideShow.Name = "tsbPlaySlideShow"
        '
        'tsbPlay
        '
        Me.tsbPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPlay, "tsbPlay")
        Me.tsbPlay.Name = "tsbPlay"
        '
        'tsbPause
        '
        Me.tsbPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbPause, "tsbPause")
        Me.tsbPause.Name = "tsbPause"
        '
        'pnlMain
        '
        resources.ApplyResources(Me.pnlMain, "pnlMain")
        Me.pnlMain.BackColor = System.Drawing.Color.DimGray
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.LabelGreen)
        Me.pnlMain.Controls.Add(Me.PictureBox1)
        Me.pnlMain.Name = "pnlMain"
        '
        'LabelGreen
        '
        resources.ApplyResources(Me.LabelGreen, "LabelGreen")
        Me.LabelGreen.BackColor = System.Drawing.Color.Transparent
        Me.LabelGreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelGreen.Name = "LabelGreen"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'pnlTop2
        '
        resources.ApplyResources(Me.pnlTop2, "pnlTop2")
        Me.pnlTop2.Controls.Add(Me.ToolStrip1)
        Me.pnlTop2.Name = "pnlTop2"
        '
        'pnlTop1
        '
        resources.ApplyResources(Me.pnlTop1, "pnlTop1")
        Me.pnlTop1.Controls.Add(Me.MenuStrip1)
        Me.pnlTop1.Name = "pnlTop1"
        '
        'TimerPasteTest
        '
        Me.TimerPasteTest.Enabled = True
        Me.TimerPasteTest.Interval = 200
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlTop2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pnlTop1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop2.ResumeLayout(False)
        Me.pnlTop2.PerformLayout()
        Me.pnlTop1.ResumeLayout(False)
        Me.pnlTop1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RotateLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlipHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlipVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResizeCanvasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConvertToGrayscaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvertColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowHistogramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortDirectoryFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetWallpaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenteredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullscreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelGreen As System.Windows.Forms.Label
    Friend WithEvents ResetWindowPositionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CzechToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JapanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrançaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HindīToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortuguêsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenW1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenW2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenW3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CloseImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BrightnesAndContrastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwapColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RGB2RBGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RGBBRGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RGBGRBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlTop2 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop1 As System.Windows.Forms.Panel
    Friend WithEvents lblDimension As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblIndex As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblZoom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblFileSize As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PlaySlideShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tsbPlaySlideShow As System.Windows.Forms.ToolStripButton
    Friend WithEvents FullscreenCropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FillCropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerPasteTest As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

End Class
