''' <summary>
''' Makes the test pictures and drives the program's modal dialogs.
''' </summary>
Friend Module Pictures

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "qview-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Function Save(folder As String, name As String, width As Integer, height As Integer, fill As Color) As String
        Dim file As String = Path.Combine(folder, name)
        Using bmp As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(fill)
            End Using
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' A main form as the program shows it, with the picture loaded.
    ''' </summary>
    Function Open(file As String) As Global.QView.Form1
        Dim f As New Global.QView.Form1
        f.Show()
        f.Viewer.LoadPicture(file)
        Return f
    End Function

    ''' <summary>
    ''' Runs job, and answers each modal dialog it shows with the next of answers.
    ''' </summary>
    Sub Answering(job As Action, ParamArray answers() As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        Dim done As New List(Of Form)
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible AndAlso Not done.Contains(f) AndAlso done.Count < answers.Length Then
                                       done.Add(f)
                                       answers(done.Count - 1)(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the dialog's button whose text, less its '&amp;', is text.
    ''' </summary>
    Function Click(text As String) As Action(Of Form)
        Return Sub(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>
    ''' Answers a file dialog with the file's full path.
    ''' </summary>
    Function Choose(file As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of ComboBox)(f, Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' The text of a message box (Mono's message box form keeps it in msgbox_text).
    ''' </summary>
    Function MessageText(box As Form) As String
        Return CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>
    ''' Raises a key press as the window gets it.
    ''' </summary>
    Sub Press(target As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' One tick of a timer, as its interval gives it.
    ''' </summary>
    Sub Tick(t As Timer)
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Lets the window system answer (a window manager maximises and minimises) until done holds.
    ''' </summary>
    Function Within(done As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 60
            Application.DoEvents()
            If done() Then Return True
            Threading.Thread.Sleep(50)
        Next
        Return done()
    End Function

    Function Find(Of T As Control)(parent As Control, fits As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            Dim hit As T = TryCast(c, T)
            If hit IsNot Nothing AndAlso fits(hit) Then Return hit
            hit = Find(c, fits)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

End Module
