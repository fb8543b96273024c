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

    <Fact>
    Public Sub Reorder_MovesTheSelectedFileOnePlace()
        AddFiles({MakeFile("a.txt", "a"), MakeFile("b.txt", "b")})

        Window.ListBox1.SelectedIndex = 1
        Window.Button4.PerformClick()
        Assert.Equal({"b.txt", "a.txt"}, Names())
        Assert.Equal(0, Window.ListBox1.SelectedIndex)

        Window.Button5.PerformClick()
        Assert.Equal({"a.txt", "b.txt"}, Names())
        Assert.Equal(1, Window.ListBox1.SelectedIndex)
    End Sub

End Class
