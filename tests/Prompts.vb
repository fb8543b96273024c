''' <summary>
''' Answers the program's modal windows (MsgBox, InputBox, the open and save dialogs) from a timer,
''' in the order queued: the topmost window other than the main one gets the next answer, which
''' types its text, if any, into the window's first text field and clicks the named button. A
''' window that no answer waits for is noted as unexpected and closed.
''' </summary>
Friend Class Prompts
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of String())
    Private WithEvents ticker As New Timer With {.Interval = 50}
    Private answered As Form
    Private answeredTicks As Integer
    Private waited As Integer
    Public ReadOnly Captions As New List(Of String)

    Public Sub New()
        ticker.Start()
    End Sub

    Public Sub Answer(button As String, Optional text As String = Nothing)
        answers.Enqueue({button, text})
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Sub ticker_Tick(sender As Object, e As EventArgs) Handles ticker.Tick
        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso TypeOf f IsNot Join_Text_Files.Main)
        ' A window stays answered while it closes; one still open after that, or shown again, takes
        ' the next answer.
        answeredTicks += 1
        If top Is answered AndAlso answeredTicks < 10 Then Return
        If top Is Nothing Then
            answered = Nothing
            Return
        End If
        Dim controls = All(top).ToList()
        Dim button As Button = Nothing
        If answers.Count > 0 Then
            button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answers.Peek()(0))
        End If
        ' A window may show before its buttons are made. One that waits for no answer, or that has
        ' not got the answer's button after five seconds, is closed.
        If button Is Nothing Then
            waited += 1
            If answers.Count > 0 AndAlso waited < 100 Then Return
            waited = 0
            answered = top
            Captions.Add("unexpected " & top.Text)
            top.Close()
        Else
            waited = 0
            Dim a = answers.Dequeue()
            If top IsNot answered Then Captions.Add(top.Text)
            answered = top
            answeredTicks = 0
            If a(1) IsNot Nothing Then
                controls.First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)).Text = a(1)
            End If
            ' The click comes after the tick, so that the timer also answers a prompt that it opens;
            ' the window's time to close counts from the click.
            top.BeginInvoke(New Action(Sub()
                                           answeredTicks = 0
                                           button.PerformClick()
                                       End Sub))
        End If
    End Sub

    Private Shared Iterator Function All(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each k In All(c)
                Yield k
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class
