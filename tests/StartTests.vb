''' <summary>
''' Checks the window as it first opens, the log's cap and order, that the size label is drawn, and
''' that both ordering controls open the same page.
''' </summary>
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
        ' Newest lines go on top, so the upgrade line at index 1 was logged before Merge your
        ' files!
        Assert.EndsWith(" - Merge your files!", Window.RESULTS.Items(0).ToString())
        Assert.EndsWith(" - Please upgrade to merge more than 2 files at a time!", Window.RESULTS.Items(1).ToString())
        Assert.Equal("0 files", Window.lblFileCount.Text)
        Assert.Equal("0.00 KB", Window.lSize.Text)
    End Sub

    <Fact>
    Public Sub Log_PutsTheNewestLineOnTopAndKeeps1000()
        ' The two startup lines plus 999 make 1001, one over the cap, so the oldest startup line
        ' is dropped and Merge your files! sinks to index 999.
        For i = 1 To 999
            Window.Say("line " & i)
        Next

        Assert.Equal(1000, Window.RESULTS.Items.Count)
        Assert.EndsWith(" - line 999", Window.RESULTS.Items(0).ToString())
        Assert.EndsWith(" - Merge your files!", Window.RESULTS.Items(999).ToString())
    End Sub

    <Fact>
    Public Sub EstimatedSize_IsPainted()
        Dim label = Window.lSize
        Using image As New Drawing.Bitmap(label.Width, label.Height)
            label.DrawToBitmap(image, New Drawing.Rectangle(Drawing.Point.Empty, label.Size))
            ' Any pixel under half brightness shows that the size text was drawn, not only set.
            Dim dark = From x In Enumerable.Range(0, image.Width), y In Enumerable.Range(0, image.Height)
                       Where image.GetPixel(x, y).GetBrightness() < 0.5
            Assert.NotEmpty(dark)
        End Using
    End Sub

    <Fact>
    Public Sub BuyItNowAndTheWebAddress_OpenTheOrderingPage()
        Window.ORDERBUTTON.PerformClick()
        ' A label has no PerformClick: this raises its Click event as a click of the mouse does.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Window.lblURL, {EventArgs.Empty})

        ' Neither click opens the label's own text; both open this one address.
        Dim order = "http://www.contoso.example/order/join-text-files"
        Assert.Equal({order, order}, Opened(2))
    End Sub

End Class
