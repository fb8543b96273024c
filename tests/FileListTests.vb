Public Class FileListTests
    Inherits FormTest

    <Fact>
    Public Sub AddFiles_BinaryLookingFileAnsweredNoIsSkipped()
        AddFiles({MakeFile("pic.PNG", "x"), MakeFile("notes.txt", New String("n"c, 1024))}, "No")

        Assert.Equal({"Open", "Binary"}, Prompts.Captions)
        Assert.Equal({"notes.txt"}, Names())
        Assert.Equal("1 files", Window.lblFileCount.Text)
        Assert.Equal("1.00 KB", Window.lSize.Text)
    End Sub

End Class
