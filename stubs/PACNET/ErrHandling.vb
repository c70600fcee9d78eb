' Stands in for the controller maker's PACNET library: the error codes of this replacement.
Public Enum ErrCode As UInteger
    PortNotOpen = &H10
    PortOpenFailed = &H11
    ReplyTimeout = &H1A
End Enum

Public Class ErrHandling
    Friend Shared LastError As ErrCode

    Public Shared Function GetLastError() As UInteger
        Return LastError
    End Function
End Class
