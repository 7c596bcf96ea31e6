Imports System.Net.Sockets

<Collection("Terminal")>
Public Class TcpTerminalTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly terminal As Terminal

    Private ReadOnly ui As UiThread

    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
        HID_CP2110_Terminal.Variabili.LogFilePath = folder
        terminal = New Terminal(ui)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        terminal.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Friend Shared Function ReadAvailable(ByVal stream As NetworkStream, ByVal count As Integer) As String
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        stream.ReadTimeout = 10000
        Do While got < count
            Dim n As Integer = stream.Read(buffer, got, count - got)
            If n = 0 Then Exit Do
            got += n
        Loop
        Return Text.Encoding.ASCII.GetString(buffer, 0, got)
    End Function

    <Fact>
    Public Sub Connect_ExchangesTextLogsItAndDisconnectFreesThePort()
        Dim form As HID_CP2110_Terminal.Form1 = terminal.Form
        terminal.Do(Sub() form.m_check_connect.PerformClick())
        Assert.Equal("Connected", terminal.Do(Function() form.m_statusBar.Text))

        Using client As New TcpClient("127.0.0.1", 1470)
            Dim stream As NetworkStream = client.GetStream()
            Threading.Thread.Sleep(300)
            stream.Write(Text.Encoding.ASCII.GetBytes("test00011223344"), 0, 15)
            Threading.Thread.Sleep(300)
            stream.Write(Text.Encoding.ASCII.GetBytes("hello" & vbCr), 0, 6)
            Assert.True(terminal.WaitFor(Function() form.m_hexEditReceive.Text.Contains("hello")))
            Assert.Matches("^CONNECT\r?\nhello\r?\n$", terminal.Do(Function() form.m_hexEditReceive.Text))
            Assert.Equal("CONNECT" & vbCrLf & "hello" & vbCrLf, File.ReadAllText(Path.Combine(folder, "LogFile.txt")))

            terminal.Do(Sub()
                            form.TextBox10.Text = "abc"
                            form.Button2.PerformClick()
                            form.SendCRLFToolStripMenuItem.Checked = False
                            form.Button2.PerformClick()
                            form.ToolStripMenuItem3.PerformClick()
                        End Sub)
            Assert.Equal("abc" & vbCrLf & "abcb", ReadAvailable(stream, 9))
            Assert.EndsWith("abcb", terminal.Do(Function() form.m_hexEditReceive.Text))

            terminal.Do(Sub() form.ClearScreenToolStripMenuItem.PerformClick())
            Assert.Equal("", terminal.Do(Function() form.m_hexEditReceive.Text))

            terminal.Do(Sub() form.m_check_connect.PerformClick())
            Assert.Equal("Not Connected", terminal.Do(Function() form.m_statusBar.Text))
            Assert.Equal("", ReadAvailable(stream, 1))
        End Using
        Dim again As New TcpListener(Net.IPAddress.Loopback, 1470)
        again.Start()
        again.Stop()
    End Sub

    <Fact>
    Public Sub Transmit_WithNoConnectionTellsTheUser()
        Dim form As HID_CP2110_Terminal.Form1 = terminal.Form
        terminal.Do(Sub() form.Button2.PerformClick())
        Assert.Equal("Not connected", HID_CP2110_Terminal.Variabili.LabelToView)
        Assert.True(terminal.Do(Function() Application.OpenForms.OfType(Of HID_CP2110_Terminal.FormNotify)().Any()))
    End Sub
End Class
