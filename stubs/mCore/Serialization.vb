' Stand-in for the mCore GSM modem library: namespace mCore.Serialization. fmMainController.LoadAndModem.vb
' imports it but uses nothing from it; this one type only makes the namespace exist.

Namespace mCore.Serialization

    ''' <summary>Marks the namespace; TeldaRel uses no member of it.</summary>
    Public NotInheritable Class SerializationNamespace
        Private Sub New()
        End Sub
    End Class

End Namespace
