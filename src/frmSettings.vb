Public Class frmSettings

    ''' <summary>
    ''' The viewer whose programs for File > Open with are edited.
    ''' </summary>
    Public Property Viewer As myImageViewer

    ''' <summary>
    ''' Boxes 1, 2 and 3 show entries 0, 1 and 2 of the viewer's program list.
    ''' </summary>
    Public Sub LoadSettings()
        txApp1.Text = Viewer.ExteralApp(0)
        txApp2.Text = Viewer.ExteralApp(1)
        txApp3.Text = Viewer.ExteralApp(2)
    End Sub

    ''' <summary>
    ''' Open with uses the programs at once, and My.Settings keeps them across starts.
    ''' </summary>
    Public Sub SaveSettings()
        Viewer.ExteralApp(0) = txApp1.Text
        Viewer.ExteralApp(1) = txApp2.Text
        Viewer.ExteralApp(2) = txApp3.Text
        My.Settings.App1 = txApp1.Text
        My.Settings.App2 = txApp2.Text
        My.Settings.App3 = txApp3.Text
    End Sub

End Class
