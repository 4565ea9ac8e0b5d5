Imports System.IO

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays out the paths as the README's start does, on a fresh copy of data/: /sharew~1 links to the
''' copy and the working folder's C: links to /. Then opens Form1 as the program shows it.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly Copy As String = Path.Combine(Path.GetTempPath(), "nosound-data")
    Friend ReadOnly Form As New Form1
    Private ReadOnly Answerer As New Timer With {.Interval = 50}

    Protected Sub New()
        Dim data As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../data"))
        Run("rm -rf '" & Copy & "' && cp -RL --preserve=mode '" & data & "' '" & Copy & "' && ln -sfn '" & Copy & "' /sharew~1 && ln -sfn / C:")
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected Shared Sub Run(command As String)
        Using shell As Process = Process.Start(New ProcessStartInfo("sh", "-c """ & command & """") With {.UseShellExecute = False})
            shell.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Answers in turn the dialogs that the next click opens: an InputBox gets its reply typed in
    ''' and OK pressed, a MsgBox gets the button whose caption is the reply pressed. Returns the
    ''' prompts and messages that they showed.
    ''' </summary>
    Protected Function Answer(ParamArray replies As String()) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(replies)
        Dim answered As New HashSet(Of Form)
        AddHandler Answerer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If dialog Is Form OrElse answered.Contains(dialog) OrElse pending.Count = 0 Then Continue For
                    answered.Add(dialog)
                    Dim reply As String = pending.Dequeue()
                    Dim entry As TextBox = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
                    If entry Is Nothing Then
                        shown.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                    Else
                        shown.Add(dialog.Controls.OfType(Of Label).First().Text)
                        entry.Text = reply
                        reply = "OK"
                    End If
                    dialog.Controls.OfType(Of Button).First(Function(b) b.Text = reply).PerformClick()
                Next
            End Sub
        Answerer.Start()
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        Form.Dispose()
    End Sub
End Class
