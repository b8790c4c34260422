Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Drives the program's windows on the test thread: a WinForms timer answers the modal windows
''' (login, message boxes) that the code under test opens, and the program's startup folder can
''' be pointed at the test output, where data.ini, server.ini and Data/ are copied.
''' </summary>
Friend Module Ui
    ''' <summary>The message boxes closed by the last WhileAnswering, as "caption: text".</summary>
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Runs action while a timer, every 100 ms, closes any message box (recording it in Messages)
    ''' and hands every other open form to answer. After timeoutSeconds it closes every modal
    ''' window, so that nothing waits forever, and the test fails.
    ''' </summary>
    Friend Sub WhileAnswering(answer As Action(Of Form), action As Action, Optional timeoutSeconds As Integer = 30)
        Dim deadline = Date.Now.AddSeconds(timeoutSeconds)
        Dim timedOut = False
        Messages.Clear()
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                        If f.IsDisposed OrElse Not f.Visible Then Continue For
                        If f.GetType().Name = "MessageBoxForm" Then
                            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)
                            Messages.Add(f.Text & ": " & CStr(text))
                            f.Close()
                        ElseIf Date.Now > deadline Then
                            timedOut = True
                            If f.Modal Then f.Close()
                        ElseIf answer IsNot Nothing Then
                            answer(f)
                        End If
                    Next
                End Sub
            t.Start()
            action()
            t.Stop()
        End Using
        Assert.False(timedOut, "a modal window was still open after " & timeoutSeconds & " s")
    End Sub

    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(argc As Integer, <MarshalAs(UnmanagedType.LPArray, ArraySubType:=UnmanagedType.LPStr)> argv As String()) As Integer
    End Function

    ''' <summary>
    ''' Runs action with Application.StartupPath at the test output folder. Mono reads StartupPath
    ''' from the command line's first argument, which under `dotnet test` is the SDK's testhost;
    ''' for the time of action that argument names TeldaRel.exe beside the tests instead.
    ''' </summary>
    Friend Sub FromTestFolder(action As Action)
        Dim original = Environment.GetCommandLineArgs()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TeldaRel.exe")
        mono_runtime_set_main_args(1, {exe})
        Try
            Assert.Equal(Path.GetDirectoryName(exe), Application.StartupPath)
            action()
        Finally
            mono_runtime_set_main_args(original.Length, original)
        End Try
    End Sub
End Module
