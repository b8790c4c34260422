' Stand-in for the mCore GSM modem library: the event data of SMS.NewMessageReceived and
' SMS.NewUSSDReceived.

Namespace mCore

    ''' <summary>Data of SMS.NewMessageReceived. TeldaRel's handler reads nothing from it.</summary>
    Public Class NewMessageReceivedEventArgs
        Inherits System.EventArgs
    End Class

    ''' <summary>Data of SMS.NewUSSDReceived: the network's answer text and its status.</summary>
    Public Class NewUSSDReceivedEventArgs
        Inherits System.EventArgs

        Private ReadOnly _message As String
        Private ReadOnly _status As USSDStatus

        Public Sub New(ByVal message As String, ByVal status As USSDStatus)
            _message = message
            _status = status
        End Sub

        Public ReadOnly Property Message() As String
            Get
                Return _message
            End Get
        End Property

        Public ReadOnly Property Status() As USSDStatus
            Get
                Return _status
            End Get
        End Property
    End Class

End Namespace
