' Wraps one accepted TCP connection. A background thread reads bytes, decodes them with
' Form1.Latin1 and raises dataReceived once per read, while SendMessage writes strings back over
' the same stream. The client is closed by Close or when reading ends.
Imports System.Net.Sockets
Imports System.IO
Imports System.Threading

''' <summary>
''' Reading starts in the constructor, after the parent form's handler is attached to dataReceived,
''' so no data is raised before it can be received. The client is closed when reading ends.
''' </summary>
Public Class ConnectedClient

    Private mClient As TcpClient
    Private mUsername As String
    Private mParentForm As Form1
    Private readThread As Thread
    Private Const MESSAGE_DELIMITER As Char = ControlChars.Lf
    Private Const MESSAGE_DELIMITER1 As Char = ControlChars.Cr
    Public Event dataReceived(ByVal sender As ConnectedClient, _
              ByVal e As String)

    Public Sub New(ByVal client As TcpClient, ByVal parentForm As Form1)
        mParentForm = parentForm
        mClient = client
        AddHandler dataReceived, AddressOf parentForm.messageReceived
        readThread = New Thread(AddressOf Me.doRead)
        ' A background thread does not keep the process running after the form closes.
        readThread.IsBackground = True
        readThread.Start()
    End Sub

    Public Property Username() As String
        Get
            Return mUsername
        End Get
        Set(ByVal value As String)
            mUsername = value
        End Set
    End Property


    Private Sub doRead()
        Dim size As Integer
        Dim buffer() As Byte = New Byte(8192) {}

        Try
            While True
                ' Read blocks until data arrives; a return of 0 means the peer closed the
                ' connection, which ends the loop.
                size = mClient.GetStream.Read(buffer, 0, 8192)

                If size > 0 Then
                    Dim msg As String = Form1.Latin1.GetString(buffer, 0, size)

                    If msg.Contains("test00011223344") Then msg = "CONNECT" & vbCrLf

                    ' The event is raised on the reader thread, so handlers run off the UI thread.
                    RaiseEvent dataReceived(Me, msg)

                Else
                    Exit While
                End If
            End While
        Catch ex As Exception
        End Try
        mClient.Close()
    End Sub
    Public Sub SendMessage(ByVal msg As String)
        Try
            ' Locking the stream keeps writes from two callers from interleaving.
            SyncLock mClient.GetStream
                Dim nw As New StreamWriter(mClient.GetStream, Form1.Latin1)
                nw.Write(msg)
                ' The writer is flushed but not disposed, because disposing a StreamWriter would
                ' also close the network stream.
                nw.Flush()
            End SyncLock
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Public Sub Close()
        mClient.Close()
    End Sub
End Class
