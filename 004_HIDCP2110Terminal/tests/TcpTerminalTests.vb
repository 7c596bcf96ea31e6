Imports System.Net.Sockets

''' <summary>
''' Shares the UiThread fixture and its thread with the other "Terminal" test classes.
''' </summary>
<Collection("Terminal")>
Public Class TcpTerminalTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder, which Dispose deletes, so the log file checked
    ''' below starts empty.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly terminal As Terminal

    Private ReadOnly ui As UiThread

    ''' <summary>
    ''' Only the log path is set before the form is shown; the connection type is left at TCP, which
    ''' every Dispose that changes it restores.
    ''' </summary>
    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
        HID_CP2110_Terminal.Variabili.LogFilePath = folder
        terminal = New Terminal(ui)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        terminal.Dispose()
        Directory.Delete(folder, True)
        ' ConnectionType_HidChosenWithOkConnectsTheDevice switches to HID, so TCP is restored for
        ' the tests that follow.
        HID_CP2110_Terminal.Variabili.TipoConnessione = "CONN_MODE=0"
    End Sub

    ''' <summary>
    ''' Reads until count bytes have arrived or the peer closes (Read returns 0), and returns what
    ''' it got. For example, after the terminal disconnects, ReadAvailable(stream, 1) returns "".
    ''' The 10-second timeout turns a silent peer into an IOException instead of a hang.
    ''' </summary>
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

        Using client As New TcpClient("127.0.0.1", CInt(HID_CP2110_Terminal.Variabili.TcpPort))
            Dim stream As NetworkStream = client.GetStream()
            Threading.Thread.Sleep(300)
            stream.Write(Text.Encoding.ASCII.GetBytes("test00011223344"), 0, 15)
            Assert.True(terminal.WaitFor(Function() form.m_hexEditReceive.Text.Contains("CONNECT")))
            ' A received byte E9 is shown as its Latin-1 letter and logged as it came.
            Dim latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
            Dim hello As String = "h" & ChrW(&HE9) & "llo"
            ' Six bytes: h, E9, l, l, o and CR.
            stream.Write(latin1.GetBytes(hello & vbCr), 0, 6)
            Assert.True(terminal.WaitFor(Function() form.m_hexEditReceive.Text.Contains(hello)))
            ' The screen may end lines with CRLF or LF. The log must hold exactly CONNECT and
            ' hello, each followed by CR LF, with E9 unchanged.
            Assert.Matches("^CONNECT\r?\n" & hello & "\r?\n$", terminal.Do(Function() form.m_hexEditReceive.Text))
            Assert.Equal(latin1.GetBytes("CONNECT" & vbCrLf & hello & vbCrLf), File.ReadAllBytes(Path.Combine(folder, "LogFile.txt")))

            ' First "abc" is sent with CRLF (5 bytes), then "abc" without it (3 bytes), then the
            ' menu item sends one more byte, b: 9 bytes in all.
            terminal.Do(Sub()
                            form.TextBox10.Text = "abc"
                            form.Button2.PerformClick()
                            form.SendCRLFToolStripMenuItem.Checked = False
                            form.Button2.PerformClick()
                            form.ToolStripMenuItem3.PerformClick()
                        End Sub)
            Assert.Equal("abc" & vbCrLf & "abcb", ReadAvailable(stream, 9))
            ' The sent text also appears in the receive box.
            Assert.EndsWith("abcb", terminal.Do(Function() form.m_hexEditReceive.Text))

            terminal.Do(Sub() form.ClearScreenToolStripMenuItem.PerformClick())
            Assert.Equal("", terminal.Do(Function() form.m_hexEditReceive.Text))

            terminal.Do(Sub() form.m_check_connect.PerformClick())
            Assert.Equal("Not Connected", terminal.Do(Function() form.m_statusBar.Text))
            ' After the disconnect, the read gets end of stream, so the terminal has closed the
            ' connection.
            Assert.Equal("", ReadAvailable(stream, 1))
        End Using
        ' Start would throw a SocketException if the terminal still held the port.
        Dim again As New TcpListener(Net.IPAddress.Loopback, CInt(HID_CP2110_Terminal.Variabili.TcpPort))
        again.Start()
        again.Stop()
    End Sub

    <Fact>
    Public Sub Transmit_WithNoConnectionTellsTheUser()
        Dim form As HID_CP2110_Terminal.Form1 = terminal.Form
        terminal.Do(Sub() form.Button2.PerformClick())
        ' With no connection, the Transmit button sets this message and opens a FormNotify window.
        Assert.Equal("Not connected", HID_CP2110_Terminal.Variabili.LabelToView)
        Assert.True(terminal.Do(Function() Application.OpenForms.OfType(Of HID_CP2110_Terminal.FormNotify)().Any()))
    End Sub

    <Fact>
    Public Sub ConnectionType_HidChosenWithOkConnectsTheDevice()
        Dim form As HID_CP2110_Terminal.Form1 = terminal.Form
        Dim dialog As HID_CP2110_Terminal.FormConnectionType = terminal.OpenDialog(Of HID_CP2110_Terminal.FormConnectionType)(form.ConnectionTypeToolStripMenuItem)
        terminal.Do(Sub()
                        dialog.RB_Hid.Checked = True
                        dialog.Button1.PerformClick()
                    End Sub)
        ' After OK, the status label shows the new type; it is polled because it changes
        ' asynchronously.
        Assert.True(terminal.WaitFor(Function() form.ToolStripStatusLabel4.Text = "HID"))
        terminal.Do(Sub() form.m_check_connect.PerformClick())
        Assert.Equal("Connected", terminal.Do(Function() form.m_statusBar.Text))
        Assert.True(SLABHIDtoUART.HidUart.Device.IsOpen)
    End Sub
End Class
