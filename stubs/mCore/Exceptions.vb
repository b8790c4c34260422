' Stand-in for the mCore GSM modem library: its exceptions. TeldaRel catches them and reads only
' Message; SMSSendException is caught before GeneralException, so it derives from it.

Namespace mCore

    Public Class GeneralException
        Inherits System.Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class SMSSendException
        Inherits GeneralException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class SMSDeleteException
        Inherits GeneralException

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
