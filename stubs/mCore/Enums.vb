' Stand-in for the mCore GSM modem library: the enumerations TeldaRel uses. The numbers are the
' ones the main form's combo boxes map to (fmMainController.LoadAndModem.vb): baud rate and data
' bits are the numbers shown in the lists, parity, flow control, long message and encoding are
' the list positions, stop bits are the list position plus one.

Namespace mCore

    Public Enum BaudRate As Integer
        Baud110 = 110
        Baud300 = 300
        Baud1200 = 1200
        Baud2400 = 2400
        Baud4800 = 4800
        Baud9600 = 9600
        Baud14400 = 14400
        Baud19200 = 19200
        Baud38400 = 38400
        Baud57600 = 57600
        Baud115200 = 115200
        Baud230400 = 230400
        Baud460800 = 460800
        Baud921600 = 921600
    End Enum

    ''' <summary>Data bits per character; the value is the number cboDataBits lists.</summary>
    Public Enum DataBits As Integer
        Four = 4
        Five = 5
        Six = 6
        Seven = 7
        Eight = 8
    End Enum

    Public Enum Parity As Integer
        None = 0
        Odd = 1
        Even = 2
        Mark = 3
        Space = 4
    End Enum

    Public Enum StopBits As Integer
        One = 1
        Two = 2
        OnePointFive = 3
    End Enum

    Public Enum FlowControl As Integer
        None = 0
        Hardware = 1
        XonXoff = 2
    End Enum

    ''' <summary>What SendSMS does with a text longer than one SMS (cboLongMsg order).</summary>
    Public Enum LongMessageOption As Integer
        Truncate = 0
        SimpleSplit = 1
        FormattedSplit = 2
        Concatenate = 3
    End Enum

    ''' <summary>The character set a message is sent in (cboEncoding order).</summary>
    Public Enum MessageEncoding As Integer
        DefaultAlphabet = 0
        ANSI8Bit = 1
        Unicode16Bit = 2
    End Enum

    ''' <summary>The modem storage the inbox is read from.</summary>
    Public Enum MessageMemory As Integer
        SM = 0
        [ME] = 1
    End Enum

    ''' <summary>Which stored messages Inbox.Refresh lists.</summary>
    Public Enum MessageType As Integer
        ReceivedUnread = 0
        ReceivedRead = 1
    End Enum

    ''' <summary>The status a USSD answer carries (the +CUSD result codes of GSM 07.07).</summary>
    Public Enum USSDStatus As Integer
        NoFurtherActionRequired = 0
        FurtherActionRequired = 1
        TerminatedByNetwork = 2
        OtherClientResponded = 3
        OperationNotSupported = 4
        NetworkTimeout = 5
    End Enum

End Namespace
