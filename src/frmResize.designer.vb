<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResize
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
        Me.chbRatio = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txbWidth = New System.Windows.Forms.TextBox()
        Me.txbHeight = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbPercent = New System.Windows.Forms.RadioButton()
        Me.rbInches = New System.Windows.Forms.RadioButton()
        Me.rbCm = New System.Windows.Forms.RadioButton()
        Me.rbPixels = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnDouble = New System.Windows.Forms.Button()
        Me.btnHalf = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txbNewSize = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txbOldSize = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chbRatio
        '
        Me.chbRatio.AutoSize = True
        Me.chbRatio.Checked = True
        Me.chbRatio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbRatio.Location = New System.Drawing.Point(17, 23)
        Me.chbRatio.Name = "chbRatio"
        Me.chbRatio.Size = New System.Drawing.Size(124, 17)
        Me.chbRatio.TabIndex = 0
        Me.chbRatio.Text = "Maintain aspect ratio"
        Me.chbRatio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Width"
        '
        'txbWidth
        '
        Me.txbWidth.Location = New System.Drawing.Point(54, 19)
        Me.txbWidth.Name = "txbWidth"
        Me.txbWidth.Size = New System.Drawing.Size(100, 20)
        Me.txbWidth.TabIndex = 2
        Me.txbWidth.Text = "123345"
        '
        'txbHeight
        '
        Me.txbHeight.Location = New System.Drawing.Point(54, 45)
        Me.txbHeight.Name = "txbHeight"
        Me.txbHeight.Size = New System.Drawing.Size(100, 20)
        Me.txbHeight.TabIndex = 4
        Me.txbHeight.Text = "123345"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Height"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbPercent)
        Me.GroupBox2.Controls.Add(Me.rbInches)
        Me.GroupBox2.Controls.Add(Me.rbCm)
        Me.GroupBox2.Controls.Add(Me.rbPixels)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txbHeight)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txbWidth)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 91)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 130)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "New Size (Pixels)"
        '
        'rbPercent
        '
        Me.rbPercent.AutoSize = True
        Me.rbPercent.Location = New System.Drawing.Point(49, 101)
        Me.rbPercent.Name = "rbPercent"
        Me.rbPercent.Size = New System.Drawing.Size(62, 17)
        Me.rbPercent.TabIndex = 9
        Me.rbPercent.Text = "Percent"
        Me.rbPercent.UseVisualStyleBackColor = True
        '
        'rbInches
        '
        Me.rbInches.AutoSize = True
        Me.rbInches.Enabled = False
        Me.rbInches.Location = New System.Drawing.Point(111, 101)
        Me.rbInches.Name = "rbInches"
        Me.rbInches.Size = New System.Drawing.Size(56, 17)
        Me.rbInches.TabIndex = 8
        Me.rbInches.Text = "inches"
        Me.rbInches.UseVisualStyleBackColor = True
        '
        'rbCm
        '
        Me.rbCm.AutoSize = True
        Me.rbCm.Enabled = False
        Me.rbCm.Location = New System.Drawing.Point(111, 78)
        Me.rbCm.Name = "rbCm"
        Me.rbCm.Size = New System.Drawing.Size(39, 17)
        Me.rbCm.TabIndex = 7
        Me.rbCm.Text = "cm"
        Me.rbCm.UseVisualStyleBackColor = True
        '
        'rbPixels
        '
        Me.rbPixels.AutoSize = True
        Me.rbPixels.Checked = True
        Me.rbPixels.Location = New System.Drawing.Point(49, 78)
        Me.rbPixels.Name = "rbPixels"
        Me.rbPixels.Size = New System.Drawing.Size(52, 17)
        Me.rbPixels.TabIndex = 6
        Me.rbPixels.TabStop = True
        Me.rbPixels.Text = "Pixels"
        Me.rbPixels.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Units:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnDouble)
        Me.GroupBox3.Controls.Add(Me.btnHalf)
        Me.GroupBox3.Controls.Add(Me.chbRatio)
        Me.GroupBox3.Location = New System.Drawing.Point(193, 91)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(175, 130)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        '
        'btnDouble
        '
        Me.btnDouble.Location = New System.Drawing.Point(90, 99)
        Me.btnDouble.Name = "btnDouble"
        Me.btnDouble.Size = New System.Drawing.Size(75, 20)
        Me.btnDouble.TabIndex = 2
        Me.btnDouble.Text = "Double"
        Me.btnDouble.UseVisualStyleBackColor = True
        '
        'btnHalf
        '
        Me.btnHalf.Location = New System.Drawing.Point(10, 99)
        Me.btnHalf.Name = "btnHalf"
        Me.btnHalf.Size = New System.Drawing.Size(75, 20)
        Me.btnHalf.TabIndex = 1
        Me.btnHalf.Text = "Half"
        Me.btnHalf.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txbNewSize)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txbOldSize)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(273, 78)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Size"
        '
        'txbNewSize
        '
        Me.txbNewSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txbNewSize.Location = New System.Drawing.Point(65, 48)
        Me.txbNewSize.Name = "txbNewSize"
        Me.txbNewSize.ReadOnly = True
        Me.txbNewSize.Size = New System.Drawing.Size(201, 13)
        Me.txbNewSize.TabIndex = 4
        Me.txbNewSize.Text = "22000 x 22000 pixels"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "New Size:"
        '
        'txbOldSize
        '
        Me.txbOldSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txbOldSize.Location = New System.Drawing.Point(65, 23)
        Me.txbOldSize.Name = "txbOldSize"
        Me.txbOldSize.ReadOnly = True
        Me.txbOldSize.Size = New System.Drawing.Size(201, 13)
        Me.txbOldSize.TabIndex = 2
        Me.txbOldSize.Text = "22000 x 22000 pixels"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Old Size:"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(210, 235)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 10
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(291, 235)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmResize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 270)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResize"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Resize"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chbRatio As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbWidth As System.Windows.Forms.TextBox
    Friend WithEvents txbHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txbNewSize As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbOldSize As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rbInches As System.Windows.Forms.RadioButton
    Friend WithEvents rbCm As System.Windows.Forms.RadioButton
    Friend WithEvents rbPixels As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDouble As System.Windows.Forms.Button
    Friend WithEvents btnHalf As System.Windows.Forms.Button

End Class
