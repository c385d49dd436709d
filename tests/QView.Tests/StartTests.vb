''' <summary>
''' Starts the built program under mono with a freshly saved 60×40 picture as its argument. It then
''' polls the X window tree through xwininfo, up to 100 times at 200 ms apart, for a window titled
''' with that picture. Polling stops early if the program exits, and the program is killed if still
''' running.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub PictureNamedOnTheCommandLineIsShown()
        Dim folder As String = Pictures.NewFolder()
        Dim picture As String = Pictures.Save(folder, "start.png", 60, 40, Color.Orange)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QView.exe")
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & picture & """") With {.UseShellExecute = False})
        Try
            Dim found As Boolean = False
            For i As Integer = 1 To 100
                Dim lister As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                found = lister.StandardOutput.ReadToEnd().Contains("""[1/1] start.png 100%  - QView""")
                lister.WaitForExit()
                If found Or p.HasExited Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.True(found)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

End Class
