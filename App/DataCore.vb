''' <summary>
''' Keeps connection status codes and the server and database names shared across the program; the
''' dialog's OK handler sets the names.
''' </summary>
Module ConnectionConstants
    Public Enum ConnectionStatus As Integer
        Failed = &H80000001
        Closed = &H80000000
        Connecting = &H80000002
        Connected = &H80000003
        TimedOut = &H80000004
    End Enum
End Module
Module ConnectionStrings
    Public ServerName As String
    Public DatabaseName As String
End Module
