' Stand-in for the third-party Winsock2005DLL component, which no registry serves: it holds the
' settings that the terminal's designer gives it and nothing more. The terminal's own TCP/IP code
' does not go through it.

Public Enum WinsockIPTypes
    WinsockIPType_IPv4
    WinsockIPType_IPv6
End Enum

Public Enum WinsockProtocols
    WinsockProtocol_TCP
    WinsockProtocol_UDP
End Enum

Public Class Winsock
    Inherits Component

    Public Property BufferSize As Integer
    Public Property IPType As WinsockIPTypes
    Public Property LegacySupport As Boolean
    Public Property LocalPort As Integer
    Public Property MaxPendingConnections As Integer
    Public Property Protocol As WinsockProtocols
    Public Property RemotePort As Integer
    Public Property RemoteServer As String = ""
    Public Property SynchronizingObject As ISynchronizeInvoke
End Class
