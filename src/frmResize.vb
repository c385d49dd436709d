''' <summary>
''' A dialog for choosing a new image size relative to an original size, entered either in pixels or
''' as percentages, with an optional lock on the original aspect ratio. The caller sets OldSize,
''' which also resets NewSize. Every NewSize assignment refreshes the summary text box and rewrites
''' the width and height boxes through Update_Values and SetValues. Typing in either box computes a
''' fresh NewSize. The flags keep SetValues' own text writes from re-entering the TextChanged
''' handlers and keep the box being typed in from being overwritten. OK closes the dialog with
''' DialogResult.OK only when both dimensions are positive.
''' </summary>
Public Class frmResize
    Private _old_size As Size = New Size
    Private _new_size As Size = New Size
    ''' <summary>
    ''' _updating is set while SetValues writes to the boxes; _editingW and _editingH mark which box
    ''' the user is currently typing in.
    ''' </summary>
    Private _updating As Boolean = False, _editingW As Boolean = False, _editingH As Boolean = False

    Private Sub frmResize_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Property OldSize() As Size
        Get
            Return Me._old_size
        End Get
        Set(ByVal value As Size)
            _old_size = value
            ' Assigning OldSize also resets NewSize, so a caller that wants a different starting
            ' NewSize must set it after OldSize.
            Me.NewSize = value
            'Update original size textbox
            txbOldSize.Text = value.Width & " x " & value.Height & " Pixels".PadRight(11) & "(" & myImage.GetRatioString(value) & ")"
        End Set
    End Property

    Public Property NewSize() As Size
        Get
            Return Me._new_size
        End Get
        Set(value As Size)
            _new_size = value
            txbNewSize.Text = value.Width & " x " & value.Height & " Pixels".PadRight(11) & "(" & myImage.GetRatioString(value) & ")"
            ' This refreshes the width and height boxes in the current unit, which raises their
            ' TextChanged handlers under the _updating guard.
            Me.Update_Values()
        End Set
    End Property

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' A zero or negative dimension keeps the dialog open instead of returning OK.
        If Me.NewSize.Width <= 0 Or Me.NewSize.Height <= 0 Then
            MsgBox("Size cannot be 0!", vbExclamation + vbOKOnly, "Warning")
        Else
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnHalf_Click(sender As Object, e As EventArgs) Handles btnHalf.Click
        Dim size As Size = Me.NewSize
        ' Dividing an Integer by 2 with / yields a Double, which is rounded back to Integer using
        ' round-half-to-even: 5 becomes 2 and 7 becomes 4.
        size.Width = size.Width / 2
        size.Height = size.Height / 2
        Me.NewSize = size
    End Sub

    Private Sub btnDouble_Click(sender As Object, e As EventArgs) Handles btnDouble.Click
        Dim size As Size = Me.NewSize
        size.Width = size.Width * 2
        size.Height = size.Height * 2
        Me.NewSize = size
    End Sub

    Private Sub chbRatio_CheckedChanged(sender As Object, e As EventArgs) Handles chbRatio.CheckedChanged

    End Sub

    Private Sub rbUnit_CheckedChanged(sender As Object, e As EventArgs) Handles rbPixels.CheckedChanged, rbPercent.CheckedChanged
        ' Switching units only redisplays the same NewSize in the other unit; the size itself does
        ' not change.
        Me.Update_Values()
    End Sub

    Private Sub txbWidth_TextChanged(sender As Object, e As EventArgs) Handles txbWidth.TextChanged
        ' Edits are ignored while SetValues is writing, or before an original size is known,
        ' because the ratio and percentage math needs OldSize.
        If Not Me._updating And Not Me.OldSize.IsEmpty Then
            Me._editingW = True
            Dim width As String = txbWidth.Text, height As String = txbHeight.Text
            If IsNumeric(width) Then
                If rbPixels.Checked Then 'User_Edit side
                    ' Assigning the text to an Integer rounds any fraction, so "12.5" becomes 12.
                    Dim new_w As Integer = width, new_h As Double = 0
                    If chbRatio.Checked Then 'Calculate height with aspect ratio
                        ' For an 800x600 original the ratio is 1.333, so a width of 400 gives a
                        ' height of 300.
                        Dim ratio As Double = Me.OldSize.Width / Me.OldSize.Height
                        new_h = new_w / ratio
                        Me.NewSize = New Size(new_w, new_h)
                    Else 'Leave height unchanged, just update values
                        Me.NewSize = New Size(new_w, Me.NewSize.Height)
                    End If
                ElseIf rbPercent.Checked Then 'User_Edit side
                    If IsNumeric(height) Then
                        ' In percent mode both boxes must hold numbers, even when the ratio lock
                        ' will overwrite the other value.
                        Dim new_w As Double = width, new_h As Double = height
                        If chbRatio.Checked Then 'Calculate height with aspect ratio
                            ' With the ratio locked, the same percentage applies to both sides, so
                            ' 50 yields half of each original dimension.
                            new_h = new_w
                            Me.NewSize = Me.GetPercentSize(new_w, new_h)
                        Else 'Leave height unchanged, just update values
                            Me.NewSize = Me.GetPercentSize(new_w, new_h)
                        End If
                    End If
                End If
            End If
            ' Clearing the flag lets later NewSize updates write to the width box again.
            Me._editingW = False
        End If
    End Sub

    Private Sub txbHeight_TextChanged(sender As Object, e As EventArgs) Handles txbHeight.TextChanged
        If Not Me._updating And Not Me.OldSize.IsEmpty Then
            Me._editingH = True
            Dim width As String = txbWidth.Text, height As String = txbHeight.Text
            If IsNumeric(height) Then
                If rbPixels.Checked Then  'User_Edit side
                    Dim new_h As Integer = height, new_w As Double = 0
                    If chbRatio.Checked Then 'Calculate width with aspect ratio
                        ' For an 800x600 original, a height of 300 gives a width of 300 × 1.333 =
                        ' 400.
                        Dim ratio As Double = Me.OldSize.Width / Me.OldSize.Height
                        new_w = new_h * ratio
                        Me.NewSize = New Size(new_w, new_h)
                    Else 'Leave width unchanged, just update values
                        Me.NewSize = New Size(Me.NewSize.Width, new_h)
                    End If
                ElseIf rbPercent.Checked Then 'User_Edit side
                    If IsNumeric(width) Then
                        Dim new_w As Double = width, new_h As Double = height
                        If chbRatio.Checked Then  'Calculate width with aspect ratio
                            new_w = new_h
                            Me.NewSize = Me.GetPercentSize(new_w, new_h)
                        Else 'Leave width unchanged, just update values
                            Me.NewSize = Me.GetPercentSize(new_w, new_h)
                        End If
                    End If
                End If
            End If
            Me._editingH = False
        End If
    End Sub

    Private Sub Update_Values()
        Dim new_w As Double, new_h As Double, new_size As Size = Me.NewSize
        If rbPixels.Checked Then
            SetValues(new_size.Width.ToString, new_size.Height.ToString)
        ElseIf rbPercent.Checked Then
            ToPercent(Me.OldSize, new_size, new_w, new_h)
            SetValues(new_w.ToString, new_h.ToString)
        End If
    End Sub

    Private Sub SetValues(ByVal width As String, ByVal height As String)
        ' Raised while writing so that the TextChanged handlers triggered by these writes return
        ' without recomputing NewSize.
        Me._updating = True
        If Not Me._editingW Then
            txbWidth.Text = width
        End If
        If Not Me._editingH Then
            txbHeight.Text = height
        End If
        Me._updating = False
    End Sub

    ''' <summary>
    ''' Each side is new divided by old, times 100: with an old width of 800 and a new width of 400
    ''' the result is 50. A zero original dimension yields 0 rather than dividing by zero.
    ''' </summary>
    Private Sub ToPercent(ByVal old_size As Size, ByVal new_size As Size, ByRef width As Double, ByRef height As Double)
        If old_size.Width = 0 Then
            width = 0
        Else
            width = (new_size.Width / old_size.Width) * 100
        End If
        If old_size.Height = 0 Then
            height = 0
        Else
            height = (new_size.Height / old_size.Height) * 100
        End If
    End Sub

    Private Sub frmResize_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape acts like the Cancel button and closes the dialog with DialogResult.Cancel.
            Me.btnCancel.PerformClick()
        End If
    End Sub

    Private Function GetPercentSize(ByVal width As Double, ByVal height As Double) As Size
        Dim size As New SizeF
        size.Width = Me.OldSize.Width * width / 100
        size.Height = Me.OldSize.Height * height / 100
        ' ToSize truncates, so 50% of 333 pixels (166.5) becomes 166.
        Return size.ToSize
    End Function
End Class
