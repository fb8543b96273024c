''' <summary>
''' Drives the file list through its buttons and checks the listed names, the count label and the
''' size label after each step, in a fresh window with an empty list.
''' </summary>
Public Class FileListTests
    Inherits FormTest

    <Fact>
    Public Sub AddFiles_ListsEachPickByName_TheTrialRefusesAThird()
        ' Three picks draw one Notice, answered OK, and only the first two are kept.
        AddFiles({MakeFile("a.txt", "a"), MakeFile("b.txt", "b"), MakeFile("c.txt", "c")}, "OK")

        Assert.Equal({"Open", "Notice"}, Prompts.Captions)
        Assert.Equal({"a.txt", "b.txt"}, Names())
        Assert.Equal("2 files", Window.lblFileCount.Text)
    End Sub

    <Fact>
    Public Sub AddFiles_BinaryLookingFileAnsweredNoIsSkipped()
        ' The upper-case extension still draws the Binary prompt; 1024 one-byte characters show as
        ' 1.00 KB, so a KB here is 1024 bytes.
        AddFiles({MakeFile("setup.EXE", "x"), MakeFile("notes.txt", New String("n"c, 1024))}, "No")

        Assert.Equal({"Open", "Binary"}, Prompts.Captions)
        Assert.Equal({"notes.txt"}, Names())
        Assert.Equal("1 files", Window.lblFileCount.Text)
        Assert.Equal("1.00 KB", Window.lSize.Text)
    End Sub

    <Fact>
    Public Sub Remove_NeedsASelectedFileAndAYes()
        AddFiles({MakeFile("a.txt", "a"), MakeFile("b.txt", "b")})
        ' With nothing selected, this click removes nothing and shows no prompt, since an
        ' unanswered prompt would be noted as unexpected.
        Window.Button8.PerformClick()
        Assert.Equal({"a.txt", "b.txt"}, Names())

        Window.ListBox1.SelectedIndex = 0
        Prompts.Answer("Yes")
        Window.Button8.PerformClick()

        Assert.Equal({"Open", "Remove"}, Prompts.Captions)
        Assert.Equal({"b.txt"}, Names())
        Assert.Equal("1 files", Window.lblFileCount.Text)
    End Sub

    <Fact>
    Public Sub Clear_AsksOnlyWhenThereAreFiles()
        ' On an empty list the click shows no prompt, as the captions asserted below confirm.
        Window.Button3.PerformClick()
        AddFiles({MakeFile("a.txt", "a"), MakeFile("b.txt", "b")})

        Prompts.Answer("Yes")
        Window.Button3.PerformClick()

        Assert.Equal({"Open", "Clear"}, Prompts.Captions)
        Assert.Empty(Names())
        Assert.Equal("0 files", Window.lblFileCount.Text)
    End Sub

    <Fact>
    Public Sub CustomSeparator_ShowsItsBoxAndCountsOnceForEachGap()
        AddFiles({MakeFile("a.txt", New String("a"c, 1024)), MakeFile("b.txt", New String("b"c, 1024))})
        Assert.Equal("2.00 KB", Window.lSize.Text)
        Assert.False(Window.TSEP.Visible)

        Window.RadioButton2.Checked = True
        ' A 512-character separator fills the one gap between two files: 1024 + 1024 + 512 = 2560
        ' bytes, shown as 2.50 KB.
        Window.TSEP.Text = New String("-"c, 512)

        Assert.True(Window.TSEP.Visible)
        Assert.Equal("2.50 KB", Window.lSize.Text)
    End Sub

    <Fact>
    Public Sub Reorder_MovesTheSelectedFileOnePlace()
        AddFiles({MakeFile("a.txt", "a"), MakeFile("b.txt", "b")})

        Window.ListBox1.SelectedIndex = 1
        ' Button4 moves the selected file up and Button5 moves it down, and the selection follows
        ' the file.
        Window.Button4.PerformClick()
        Assert.Equal({"b.txt", "a.txt"}, Names())
        Assert.Equal(0, Window.ListBox1.SelectedIndex)

        Window.Button5.PerformClick()
        Assert.Equal({"a.txt", "b.txt"}, Names())
        Assert.Equal(1, Window.ListBox1.SelectedIndex)
    End Sub

End Class
