' Stand-in for the TeldaRel HTTP SMS gateway (the sms.php servers that SendTeldaRel and SendWebSMS
' in fmMainController.Gateway.vb call; they can't be had here). A console program listening on
' 127.0.0.1 at the port given on its command line. It answers
'   GET .../sms.php?id=&pw=&dnr=&snr=&msg=[&split=][&flash=]
' asked directly or through it as an HTTP proxy (absolute URI in the request line), checks that
' id, pw, dnr and msg are there and not empty, appends each accepted message to a log file, and
' answers one line: "<n>,OK" with a running n, or a line starting with "-" saying what is wrong.
'
'   mono SmsGateway.exe PORT [LOGFILE]     (LOGFILE defaults to sms.log beside SmsGateway.exe)
'
' Log lines, tab-separated and URL-decoded: date time, n, id, dnr, snr, msg (line breaks in msg
' written as \n), split, flash.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace SmsGateway

    Public Module Gateway

        Private ReadOnly LogLock As New Object()
        Private _logFile As String
        Private _lastId As Integer

        Public Function Main(ByVal args As String()) As Integer
            Dim port As Integer
            If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) OrElse port < 1 OrElse port > 65535 Then
                Console.Error.WriteLine("usage: SmsGateway PORT [LOGFILE]")
                Return 2
            End If
            _logFile = If(args.Length >= 2, Path.GetFullPath(args(1)), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sms.log"))
            _lastId = If(File.Exists(_logFile), File.ReadAllLines(_logFile).Length, 0)

            Dim listener As New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            Console.WriteLine("SMS gateway stand-in on http://127.0.0.1:" & port & "/sms.php, log " & _logFile)
            While True
                Dim client As TcpClient = listener.AcceptTcpClient()
                ThreadPool.QueueUserWorkItem(Sub(state) Serve(client))
            End While
            Return 0
        End Function

        ''' <summary>Reads one request from the client, answers it, and closes the connection.</summary>
        Private Sub Serve(ByVal client As TcpClient)
            Try
                Using client
                    client.ReceiveTimeout = 10000
                    client.SendTimeout = 10000
                    Dim stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, New UTF8Encoding(False), False)
                    Dim requestLine As String = reader.ReadLine()
                    If requestLine Is Nothing Then Return
                    ' The headers are read and ignored.
                    Dim header As String = reader.ReadLine()
                    While header IsNot Nothing AndAlso header <> ""
                        header = reader.ReadLine()
                    End While
                    Dim status As Integer = 200
                    Dim answer As String = Handle(requestLine, status)
                    Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & requestLine & " -> " & answer)
                    Reply(stream, status, answer)
                End Using
            Catch ex As Exception
                Console.Error.WriteLine("error: " & ex.Message)
            End Try
        End Sub

        ''' <summary>The one-line answer to a request line; status is set for requests that aren't sms.php.</summary>
        Private Function Handle(ByVal requestLine As String, ByRef status As Integer) As String
            Dim parts As String() = requestLine.Split(" "c)
            If parts.Length < 2 Then
                status = 400
                Return "-bad request"
            End If
            If parts(0) <> "GET" Then
                status = 405
                Return "-only GET is served"
            End If
            Dim target As String = parts(1)
            ' As a proxy the target is an absolute URI: keep its path and query.
            Dim scheme As Integer = target.IndexOf("://", StringComparison.Ordinal)
            If scheme >= 0 Then
                Dim slash As Integer = target.IndexOf("/"c, scheme + 3)
                target = If(slash < 0, "/", target.Substring(slash))
            End If
            Dim q As Integer = target.IndexOf("?"c)
            Dim pathPart As String = If(q < 0, target, target.Substring(0, q))
            Dim query As String = If(q < 0, "", target.Substring(q + 1))
            If Not pathPart.EndsWith("/sms.php", StringComparison.OrdinalIgnoreCase) Then
                status = 404
                Return "-not found: " & pathPart
            End If

            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each pair As String In query.Split("&"c)
                If pair = "" Then Continue For
                Dim eq As Integer = pair.IndexOf("="c)
                Dim key As String = Decode(If(eq < 0, pair, pair.Substring(0, eq)))
                values(key) = If(eq < 0, "", Decode(pair.Substring(eq + 1)))
            Next

            Dim missing As New List(Of String)
            For Each name As String In New String() {"id", "pw", "dnr", "msg"}
                If Not values.ContainsKey(name) OrElse values(name) = "" Then missing.Add(name)
            Next
            If missing.Count > 0 Then Return "-missing " & String.Join(", ", missing)

            Dim n As Integer
            SyncLock LogLock
                _lastId += 1
                n = _lastId
                Dim line As String = String.Join(vbTab, New String() {
                    DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), n.ToString(), values("id"), values("dnr"),
                    Value(values, "snr"), OneLine(values("msg")), Value(values, "split"), Value(values, "flash")})
                File.AppendAllText(_logFile, line & vbLf, New UTF8Encoding(False))
            End SyncLock
            Return n.ToString() & ",OK"
        End Function

        Private Function Value(ByVal values As Dictionary(Of String, String), ByVal name As String) As String
            Dim v As String = Nothing
            Return If(values.TryGetValue(name, v), OneLine(v), "")
        End Function

        Private Function OneLine(ByVal text As String) As String
            Return text.Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n").Replace(vbTab, " ")
        End Function

        ''' <summary>URL-decodes as a PHP server reads $_GET: "+" is a space, %XX are UTF-8 bytes.</summary>
        Private Function Decode(ByVal text As String) As String
            Return Uri.UnescapeDataString(text.Replace("+"c, " "c))
        End Function

        Private Sub Reply(ByVal stream As Stream, ByVal status As Integer, ByVal answer As String)
            Dim body As Byte() = Encoding.UTF8.GetBytes(answer & vbCrLf)
            Dim reason As String = If(status = 200, "OK", If(status = 404, "Not Found", If(status = 405, "Method Not Allowed", "Bad Request")))
            Dim head As String = "HTTP/1.1 " & status & " " & reason & vbCrLf &
                "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                "Content-Length: " & body.Length & vbCrLf &
                "Connection: close" & vbCrLf & vbCrLf
            Dim headBytes As Byte() = Encoding.ASCII.GetBytes(head)
            stream.Write(headBytes, 0, headBytes.Length)
            stream.Write(body, 0, body.Length)
            stream.Flush()
        End Sub

    End Module

End Namespace
