''' <summary>
''' Runs joins from the Join button with files, replace rules and separator and case settings, then
''' checks the written output, the log lines and which prompts came. Each join answers the save
''' dialog by file name and queues any overwrite and confirm answers behind it.
''' </summary>
Public Class JoinTests
    Inherits FormTest

    <Fact>
    Public Sub ReplaceRules_AddedFromTwoPrompts_EmptyFindAddsNothing_RemovedAfterYes()
        ' An empty find ends the rule after its first prompt, so no second answer is queued.
        Prompts.Answer("OK", "")
        Window.Button7.PerformClick()
        Assert.Equal(0, Window.R.Items.Count)

        ' A rule takes two prompts, find then replace, and is listed as find ----> replace.
        Prompts.Answer("OK", "cat")
        Prompts.Answer("OK", "dog")
        Window.Button7.PerformClick()
        Assert.Equal({"cat ----> dog"}, Window.R.Items.Cast(Of String)())

        Window.R.SelectedIndex = 0
        Prompts.Answer("Yes")
        Window.Button1.PerformClick()
        Assert.Equal(0, Window.R.Items.Count)
    End Sub

    <Fact>
    Public Sub Join_WithNoFilesOrOne_GivesANoticeAndWritesNothing()
        ' The Notice comes both with no files and with one; only a.txt is in the folder
        ' afterwards, so nothing was written and nothing was opened.
        Prompts.Answer("OK")
        Window.Button6.PerformClick()
        AddFiles({MakeFile("a.txt", "One")})
        Prompts.Answer("OK")
        Window.Button6.PerformClick()

        Assert.Equal({"Notice", "Open", "Notice"}, Prompts.Captions)
        Assert.Equal({"a.txt"}, Directory.GetFiles(Folder).Select(AddressOf Path.GetFileName))
    End Sub

    <Fact>
    Public Sub Join_WritesTheFilesInListOrderWithRuleSeparatorAndCase()
        ' The rule matches Cat and cat alike, and upper case is applied after it: Hello Cat
        ' becomes Hello dog, then HELLO DOG.
        AddFiles({MakeFile("a.txt", "Hello Cat"), MakeFile("b.txt", "cat nap")})
        Prompts.Answer("OK", "CAT")
        Prompts.Answer("OK", "dog")
        Window.Button7.PerformClick()
        Window.RadioButton2.Checked = True
        Window.TSEP.Text = " | "
        Window.chkCaseUpper.Checked = True
        Window.chkOpen.Checked = False
        ' The extension is given without its dot; the save filter adds one.
        Window.EXT.Text = "csv"
        Dim output = Path.Combine(Folder, "out.csv")

        Join(output)

        Assert.Equal(".csv files|*.csv", Window.SaveFileDialog1.Filter)
        Assert.Equal("HELLO DOG | DOG NAP", File.ReadAllText(output))
        Assert.True(LogHas("Writing to: " & output))
        Assert.True(LogHas("Working on: a.txt"))
        Assert.True(LogHas("Working on: b.txt"))
        Assert.True(LogHas("Complete: out.csv"))
    End Sub

    <Fact>
    Public Sub Join_DecliningTheOverwriteLeavesTheOutput_AcceptingReplacesIt()
        AddFiles({MakeFile("a.txt", "One"), MakeFile("b.txt", "Two")})
        Window.chkOpen.Checked = False
        Window.chkCaseLower.Checked = True
        Dim output = MakeFile("out.txt", "old")

        ' The save dialog asks first whether to replace the file, then the program asks.
        Join(output, "OK", "No")
        Assert.Equal("old", File.ReadAllText(output))

        Join(output, "OK", "Yes")
        ' Lower case and the default separator put one and two on their own lines.
        Assert.Equal("one" & vbCrLf & "two", File.ReadAllText(output))
    End Sub

    <Fact>
    Public Sub Join_WithOpenFolderTicked_OpensTheOutputsFolder()
        AddFiles({MakeFile("a.txt", "One"), MakeFile("b.txt", "Two")})

        Join(Path.Combine(Folder, "out.txt"))

        ' The output's folder is opened with a trailing slash.
        Assert.Equal({Folder & "/"}, Opened(1))
    End Sub

    <Fact>
    Public Sub Join_ListClearedWhileJoining_JoinsTheFilesListedAtTheClick()
        AddFiles({MakeFile("a.txt", "One"), MakeFile("b.txt", "Two")})
        Window.chkOpen.Checked = False
        ' The log's repaint lets the Clear button work once the join has begun.
        AddHandler Window.Button6.EnabledChanged, Sub() If Not Window.Button6.Enabled Then Window.BeginInvoke(Sub() Window.Button3.PerformClick())
        Dim output = Path.Combine(Folder, "out.txt")

        ' Yes answers the Clear prompt raised while the join runs; the output still holds both
        ' files.
        Join(output, "Yes")

        Assert.Equal(0, Window.ListBox1.Items.Count)
        Assert.Equal("One" & vbCrLf & "Two", File.ReadAllText(output))
    End Sub

    <Fact>
    Public Sub Join_FileGoneSinceItWasAddedGivesNothingForIt()
        Dim gone = MakeFile("b.txt", "Two")
        AddFiles({MakeFile("a.txt", "One"), gone})
        File.Delete(gone)
        Window.RadioButton3.Checked = True
        Window.chkOpen.Checked = False
        Dim output = Path.Combine(Folder, "out.txt")

        Join(output)

        ' The deleted file adds no text, so the output holds only the first file's.
        Assert.Equal("One", File.ReadAllText(output))
    End Sub

End Class
