' Stand-in for the mCore GSM modem library: the SMS object (a GSM modem on a serial port), its
' licence settings, and its inbox. There is no device here. Connect succeeds once a port name is
' set; identity and signal values are fixed stand-in values; SendSMS appends each message to
' modem/sent.log beside the program and answers "<n>,OK" with a running n; the inbox is the files
' dropped in modem/inbox/ (first line the sender's number, the rest the text, the file's write time
' the time stamp); SendUSSD answers through NewUSSDReceived.

Imports System.IO
Imports System.Text
Imports System.Threading

Namespace mCore

    ''' <summary>The library's own licence values; set by the program, checked by nobody here.</summary>
    Public Class License
        Public Property Company As String = ""
        Public Property LicenseType As String = ""
        Public Property Key As String = ""
    End Class

    Public Class SMS

        Private _connected As Boolean
        Private _lastId As Integer = -1
        Private ReadOnly _license As New License()

        Public Event NewMessageReceived As EventHandler(Of NewMessageReceivedEventArgs)
        Public Event NewUSSDReceived As EventHandler(Of NewUSSDReceivedEventArgs)

        ''' <summary>The folder that plays the modem: modem/ beside the program.</summary>
        Friend Shared ReadOnly Property ModemFolder() As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "modem")
            End Get
        End Property

        Public ReadOnly Property License() As License
            Get
                Return _license
            End Get
        End Property

        ' Serial port settings.
        Public Property Port As String = ""
        Public Property BaudRate As BaudRate = BaudRate.Baud115200
        Public Property DataBits As DataBits = DataBits.Eight
        Public Property Parity As Parity = Parity.None
        Public Property StopBits As StopBits = StopBits.One
        Public Property FlowControl As FlowControl = FlowControl.None

        ' Modem settings (times in milliseconds).
        Public Property PIN As String = ""
        Public Property DisableCheckPIN As Boolean
        Public Property SendDelay As Integer = 1000
        Public Property SendRetry As Integer = 3
        Public Property Timeout As Integer = 5000
        Public Property ReadIntervalTimeout As Integer = 100
        Public Property DelayAfterPIN As Integer
        Public Property SMSC As String = "+15555550100"
        Public Property MessageMemory As MessageMemory = MessageMemory.SM
        Public Property NewMessageIndication As Boolean
        Public Property AutoDeleteNewMessage As Boolean
        Public Property NewUSSDIndication As Boolean

        ' Message settings used by SendSMS.
        Public Property DeliveryReport As Boolean
        Public Property Validity As String = "24H"
        Public Property LongMessage As LongMessageOption = LongMessageOption.Concatenate
        Public Property Encoding As MessageEncoding = MessageEncoding.DefaultAlphabet

        ''' <summary>Opens the modem: succeeds once Port is set.</summary>
        Public Function Connect() As Boolean
            If String.IsNullOrEmpty(Port) OrElse Port.Trim() = "" Then
                Throw New GeneralException("No port set: choose the port the modem is on.")
            End If
            Directory.CreateDirectory(Path.Combine(ModemFolder, "inbox"))
            _connected = True
            Return True
        End Function

        ''' <summary>Closes the modem; does nothing when it is not connected.</summary>
        Public Sub Disconnect()
            _connected = False
        End Sub

        Public ReadOnly Property IsConnected() As Boolean
            Get
                Return _connected
            End Get
        End Property

        ' Identity and signal: fixed stand-in values.
        Public ReadOnly Property Manufacturer() As String
            Get
                Return "Stand-in"
            End Get
        End Property

        Public ReadOnly Property Model() As String
            Get
                Return "Stand-in GSM modem"
            End Get
        End Property

        Public ReadOnly Property Revision() As String
            Get
                Return "1.0"
            End Get
        End Property

        Public ReadOnly Property IMEI() As String
            Get
                Return "000000000000000"
            End Get
        End Property

        Public ReadOnly Property IMSI() As String
            Get
                Return "001010000000000"
            End Get
        End Property

        ''' <summary>Battery charge in percent.</summary>
        Public ReadOnly Property BatteryLevel() As Integer
            Get
                Return 100
            End Get
        End Property

        ''' <summary>Signal strength in percent (0..100).</summary>
        Public ReadOnly Property SignalStrength() As Integer
            Get
                Return 75
            End Get
        End Property

        Public ReadOnly Property Network() As String
            Get
                Return "Stand-in network"
            End Get
        End Property

        ''' <summary>The messages stored in the modem (the files in modem/inbox/).</summary>
        Public ReadOnly Property Inbox() As Inbox
            Get
                Return New Inbox(Path.Combine(ModemFolder, "inbox"))
            End Get
        End Property

        ''' <summary>
        ''' Sends one message: appends a line to modem/sent.log (running number, time, number, alert
        ''' flag, text with line breaks written as \n) and answers "&lt;n&gt;,OK". A number without
        ''' any digit throws SMSSendException.
        ''' </summary>
        Public Function SendSMS(ByVal PhoneNumber As String, ByVal Message As String, ByVal Alert As Boolean) As String
            If Not _connected Then
                Throw New GeneralException("The modem is not connected.")
            End If
            If PhoneNumber Is Nothing OrElse Not PhoneNumber.Any(AddressOf Char.IsDigit) Then
                Throw New SMSSendException("Invalid phone number: '" & PhoneNumber & "'")
            End If
            Directory.CreateDirectory(ModemFolder)
            Dim logFile As String = Path.Combine(ModemFolder, "sent.log")
            If _lastId < 0 Then
                _lastId = If(File.Exists(logFile), File.ReadAllLines(logFile).Length, 0)
            End If
            _lastId += 1
            Dim text As String = If(Message, "").Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
            Dim line As String = String.Join(vbTab, New String() {
                _lastId.ToString(), DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), PhoneNumber,
                Alert.ToString(), text})
            File.AppendAllText(logFile, line & vbLf, New UTF8Encoding(False))
            Return _lastId.ToString() & ",OK"
        End Function

        ''' <summary>
        ''' Sends a USSD code. The answer comes back through NewUSSDReceived, after the call has
        ''' returned when there is a UI thread to post it to.
        ''' </summary>
        Public Function SendUSSD(ByVal Command As String) As Boolean
            If Not _connected Then
                Throw New GeneralException("The modem is not connected.")
            End If
            Dim args As New NewUSSDReceivedEventArgs("Stand-in modem: answer to " & Command, USSDStatus.NoFurtherActionRequired)
            Dim context As SynchronizationContext = SynchronizationContext.Current
            If context Is Nothing Then
                RaiseEvent NewUSSDReceived(Me, args)
            Else
                context.Post(Sub(state) RaiseEvent NewUSSDReceived(Me, args), Nothing)
            End If
            Return True
        End Function

    End Class

    ''' <summary>The stored messages: a snapshot of modem/inbox/, oldest first, indexed from 1.</summary>
    Public Class Inbox

        Private ReadOnly _folder As String
        Private _messages As New List(Of Message)

        Friend Sub New(ByVal folder As String)
            _folder = folder
        End Sub

        ''' <summary>Lists the files of modem/inbox/ again. The stand-in keeps no read/unread state.</summary>
        Public Sub Refresh(ByVal Type As MessageType, ByVal ReadNow As Boolean)
            _messages = New List(Of Message)
            If Not Directory.Exists(_folder) Then Return
            Dim files = New DirectoryInfo(_folder).GetFiles().
                OrderBy(Function(f) f.LastWriteTime).ThenBy(Function(f) f.Name, StringComparer.Ordinal)
            For Each f As FileInfo In files
                _messages.Add(New Message(f.FullName))
            Next
        End Sub

        Public Function Count() As Integer
            Return _messages.Count
        End Function

        ''' <summary>The message at Index, counted from 1.</summary>
        Public Function Message(ByVal Index As Integer) As Message
            Return _messages(Index - 1)
        End Function

    End Class

    ''' <summary>One received message: one file in modem/inbox/.</summary>
    Public Class Message

        Private ReadOnly _file As String
        Private ReadOnly _phone As String
        Private ReadOnly _text As String
        Private ReadOnly _timeStamp As DateTime

        Friend Sub New(ByVal file As String)
            _file = file
            Dim content As String = System.IO.File.ReadAllText(file, System.Text.Encoding.UTF8).Replace(vbCrLf, vbLf)
            Dim nl As Integer = content.IndexOf(vbLf, StringComparison.Ordinal)
            If nl < 0 Then
                _phone = content.Trim()
                _text = ""
            Else
                _phone = content.Substring(0, nl).Trim()
                _text = content.Substring(nl + 1).TrimEnd(ChrW(10), ChrW(13))
            End If
            Dim t As DateTime = System.IO.File.GetLastWriteTime(file)
            _timeStamp = New DateTime(t.Year, t.Month, t.Day, t.Hour, t.Minute, t.Second)
        End Sub

        Public ReadOnly Property Phone() As String
            Get
                Return _phone
            End Get
        End Property

        Public ReadOnly Property Text() As String
            Get
                Return _text
            End Get
        End Property

        ''' <summary>When the message arrived (the file's write time, whole seconds).</summary>
        Public ReadOnly Property TimeStamp() As DateTime
            Get
                Return _timeStamp
            End Get
        End Property

        ''' <summary>Removes the message from the modem (deletes its file).</summary>
        Public Sub Delete()
            Try
                System.IO.File.Delete(_file)
            Catch ex As Exception
                Throw New SMSDeleteException("Could not delete message: " & ex.Message, ex)
            End Try
        End Sub

    End Class

End Namespace
