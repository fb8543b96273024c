Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub Start_ShowsTheTrialWindow()
        Assert.Equal("Join Text Files [Demo]", Window.Text)
        Assert.Equal("Join Text Files", Window.lblTITLE.Text)
        Assert.Equal("Merge any text or ascii file types quickly and easily.", Window.lblShortDesc.Text)
        Assert.True(Window.ORDERBUTTON.Visible)
        Assert.Equal("Copyright © Contoso Labs", Window.lblCopyright.Text)
        Assert.Equal("https://www.contoso-utilities.example", Window.lblURL.Text)
        Assert.Equal({".txt", ".csv", ".sql", ".log", ".asc", ".rtf"}, Window.EXT.Items.Cast(Of String)())
        Assert.Equal(".txt", Window.EXT.Text)
        Assert.EndsWith(" - Merge your files!", Window.RESULTS.Items(0).ToString())
        Assert.EndsWith(" - Please upgrade to merge more than 2 files at a time!", Window.RESULTS.Items(1).ToString())
        Assert.Equal("0 files", Window.lblFileCount.Text)
        Assert.Equal("0.00 KB", Window.lSize.Text)
    End Sub

End Class
