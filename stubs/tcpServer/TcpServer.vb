' Stand-in for the third-party tcpServer component, which no registry serves: it holds the settings
' that the terminal's designer gives it and nothing more. The terminal's own TCP/IP code does not go
' through it.

Public Class TcpServer
    Inherits Component

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Public Property IdleTime As Integer
    Public Property IsOpen As Boolean
    Public Property MaxCallbackThreads As Integer
    Public Property MaxSendAttempts As Integer
    Public Property Port As Integer
    Public Property VerifyConnectionInterval As Integer
End Class
