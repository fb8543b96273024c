<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does, through its default instance, with an emptied
''' folder for the files that a test picks and joins, where the file dialogs start. Mono's file
''' dialog can hang when it leaves a folder while it still makes thumbnails of its images, so no
''' test puts an image there. Each test ends with every queued answer used and no unexpected prompt.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Friend ReadOnly Window As Join_Text_Files.Main
    Friend ReadOnly Prompts As New Prompts()
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "JoinTextFiles.Tests")
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Protected Sub New()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Folder)
        ' The stand-in xdg-open notes what the program opens in the folder.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Stubs) Then
            Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Path.Combine(Folder, "xdg-open.log"))
        Window = Join_Text_Files.My.MyProject.Forms.Main
        Window.OpenFileDialog1.InitialDirectory = Folder
        Window.SaveFileDialog1.InitialDirectory = Folder
        Window.Show()
        Application.DoEvents()
    End Sub

    Protected Function MakeFile(name As String, text As String) As String
        Dim p = Path.Combine(Folder, name)
        File.WriteAllText(p, text)
        Return p
    End Function

    ' Picks the files at once in the open dialog, then gives the answers to the prompts that follow.
    Protected Sub AddFiles(paths As String(), ParamArray answers() As String)
        Prompts.Answer("Open", String.Join(" ", paths.Select(Function(p) """" & Path.GetFileName(p) & """")))
        For Each a In answers
            Prompts.Answer(a)
        Next
        Window.Button2.PerformClick()
    End Sub

    ' Names the output in the save dialog, then gives the answers to the prompts that follow.
    Protected Sub Join(output As String, ParamArray answers() As String)
        Prompts.Answer("Save", Path.GetFileName(output))
        For Each a In answers
            Prompts.Answer(a)
        Next
        Window.Button6.PerformClick()
    End Sub

    Protected Function Names() As String()
        Return Window.ListBox1.Items.Cast(Of Object)().Select(Function(i) Trim(Split(i.ToString(), "<>")(0))).ToArray()
    End Function

    ' What xdg-open was asked to open, once it has been asked count times or five seconds have gone.
    Protected Function Opened(count As Integer) As String()
        Dim log = Environment.GetEnvironmentVariable("XDG_OPEN_LOG")
        For i = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return If(File.Exists(log), File.ReadAllLines(log), {})
    End Function

    Protected Function LogHas(text As String) As Boolean
        Return Window.RESULTS.Items.Cast(Of Object)().Any(Function(i) i.ToString().EndsWith(" - " & text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim pending = Prompts.Pending
        Dim unexpected = Prompts.Captions.Where(Function(c) c.StartsWith("unexpected ")).ToList()
        Prompts.Dispose()
        Join_Text_Files.My.MyProject.Forms.Main = Nothing
        Assert.Equal(0, pending)
        Assert.Empty(unexpected)
    End Sub
End Class
