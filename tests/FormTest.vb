Imports System.IO

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays out the paths as the README's start does, on a fresh copy of data/: /sharew~1 links to the
''' copy and the working folder's C: links to /. Then shows the main form that the program makes.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly Copy As String = Path.Combine(Path.GetTempPath(), "nosound-data")
    Protected Shared ReadOnly Destination As String = Path.Combine(Path.GetTempPath(), "nosound-out")
    Friend ReadOnly Form As Form1
    Private Answerer As New Timer
    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Protected Sub New()
        Dim data As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../data"))
        Run("rm -rf '" & Copy & "' '" & Destination & "' && mkdir '" & Destination & "' && cp -RL --preserve=mode '" & data & "' '" & Copy &
            "' && ln -sfn '" & Copy & "' /sharew~1 && ln -sfn / C:")
        Dim program As Object = NoSound.My.MyProject.Application
        program.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(program, Nothing)
        Form = CType(program.GetType().GetProperty("MainForm", Hidden).GetValue(program), Form1)
        Form.Show()
        Application.DoEvents()
        Answer()
    End Sub

    Protected Shared Sub Run(command As String)
        Using shell As Process = Process.Start(New ProcessStartInfo("sh", "-c """ & command & """") With {.UseShellExecute = False})
            shell.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Answers in turn the dialogs that the next click opens: an InputBox gets its reply typed in
    ''' and OK pressed, a MsgBox gets the button whose caption is the reply pressed, and a dialog
    ''' past the replies is closed. Returns the prompts and messages that they showed.
    ''' </summary>
    Protected Function Answer(ParamArray replies As String()) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(replies)
        Dim answered As New HashSet(Of Form)
        Answerer.Dispose()
        Answerer = New Timer With {.Interval = 50}
        AddHandler Answerer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If dialog Is Form OrElse Not answered.Add(dialog) Then Continue For
                    Dim reply As String = If(pending.Count > 0, pending.Dequeue(), Nothing)
                    Dim entry As TextBox = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
                    If entry Is Nothing Then
                        shown.Add(CStr(dialog.GetType().GetField("msgbox_text", Hidden).GetValue(dialog)))
                    Else
                        shown.Add(dialog.Controls.OfType(Of Label).First().Text)
                        entry.Text = reply
                        If reply IsNot Nothing Then reply = "OK"
                    End If
                    If reply Is Nothing Then
                        dialog.Close()
                    Else
                        dialog.Controls.OfType(Of Button).First(Function(b) b.Text = reply).PerformClick()
                    End If
                Next
            End Sub
        Answerer.Start()
        Return shown
    End Function

    ''' <summary>Waits up to ten seconds for a file that a started process writes.</summary>
    Protected Shared Function Arrives(file As String) As Boolean
        For tries As Integer = 1 To 100
            If IO.File.Exists(file) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        Form.Dispose()
    End Sub
End Class
