Imports TeldaRel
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

    ''' <summary>Runs action answering Yes to each message box it opens; gives how many were asked.</summary>
    Friend Function AnsweringYes(action As Action) As Integer
        Dim asked As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm").ToList()
                        asked.Add(f)
                        f.DialogResult = DialogResult.Yes
                    Next
                End Sub
            t.Start()
            action()
            t.Stop()
        End Using
        Return asked.Count
    End Function
End Module

''' <summary>
''' Starts the main window as the program does (Load reads data.ini beside the tests, so the
''' database is Data/dbALL.MDB there) and answers the login with the given passwords in turn.
''' </summary>
Friend Module MainWindow
    Friend Function Open(fresh As Boolean, ParamArray passwords() As String) As fmMainController
        Dim dataFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        If fresh Then
            For Each f In Directory.GetFiles(dataFolder, "dbALL.MDB*")
                File.Delete(f)
            Next
        End If
        Dim tries As New Queue(Of String)(passwords)
        Dim main As New fmMainController()
        Ui.FromTestFolder(
            Sub() Ui.WhileAnswering(
                Sub(f)
                    Dim login = TryCast(f, fmLogin)
                    Dim boxOpen = Application.OpenForms.Cast(Of Form)().Any(Function(o) o.Visible AndAlso o.GetType().Name = "MessageBoxForm")
                    If login IsNot Nothing AndAlso tries.Count > 0 AndAlso Not boxOpen Then
                        login.txtPassword.Text = tries.Dequeue()
                        login.BeginInvoke(New MethodInvoker(AddressOf login.OK_Button.PerformClick))
                    End If
                End Sub,
                AddressOf main.Show))
        Return main
    End Function

    Friend Sub Close(main As fmMainController)
        If main.IsDisposed Then Return
        Constanta.cblCanceld = True
        main.Close()
        main.Dispose()
        Constanta.cblCanceld = False
    End Sub
End Module
