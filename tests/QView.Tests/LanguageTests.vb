Imports QView

Public Class LanguageTests

    <Fact>
    Public Sub CzechAndBackToEnglish()
        Using f As New Form1
            f.Show()
            ' Czech swaps the menu texts and the toolbar tooltips, and Undo stays disabled with no
            ' picture open.
            f.CzechToolStripMenuItem.PerformClick()
            Assert.Equal("&Soubor", f.FileToolStripMenuItem.Text)
            Assert.Equal("&Otevřít...", f.OpenToolStripMenuItem.Text)
            Assert.Equal("Otevřít", f.tsbOpen.ToolTipText)
            Assert.False(f.UndoToolStripMenuItem.Enabled)
            ' English puts the English texts back.
            f.EnglishToolStripMenuItem.PerformClick()
            Assert.Equal("&File", f.FileToolStripMenuItem.Text)
            Assert.Equal("&Open...", f.OpenToolStripMenuItem.Text)
            Assert.Equal("Open", f.tsbOpen.ToolTipText)
        End Using
    End Sub

End Class
