''' <summary>
''' Values shared by every form: the connection string and data folder set at start-up,
''' the settings read from tbGSettings and the application's title.
''' </summary>
Public Module Constanta
    Public cConStr As String = ""
    Public cDataPath As String = ""
    Public cCountryCode As String = ""
    Public cUnsubcode As String = ""
    Public cblCanceld As Boolean = False
    Public stAppName As String = "TeldaRel"
End Module
