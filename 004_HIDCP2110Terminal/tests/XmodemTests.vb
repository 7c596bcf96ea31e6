Imports System.Net.Sockets

''' <summary>
''' Shares the single UI thread with the other terminal tests.
''' </summary>
<Collection("Terminal")>
Public Class XmodemTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Not ReadOnly: each test creates the terminal itself, because the GNT and FIW tests must set
    ''' Variabili before Form1 is shown.
    ''' </summary>
    Private terminal As Terminal
    ''' <summary>
    ''' 300 bytes holding every value from 0 to 255 and then 0 to 43. 300 is not a multiple of 128,
    ''' so the last block is padded.
    ''' </summary>
    Private ReadOnly data() As Byte = Enumerable.Range(0, 300).Select(Function(i) CByte(i Mod 256)).ToArray()

    Private ReadOnly ui As UiThread

    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
        ' Cleared so that WaitForResult cannot match a result left by an earlier test.
        HID_CP2110_Terminal.Variabili.LabelToView = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        terminal.Dispose()
        Directory.Delete(folder, True)
        HID_CP2110_Terminal.Variabili.tipoFunzionamento = ""
        HID_CP2110_Terminal.Variabili.pathRicevoFile = ""
        HID_CP2110_Terminal.Variabili.LocalFile = ""
    End Sub

    Private Function Connect() As TcpClient
        HID_CP2110_Terminal.Variabili.LogFilePath = folder
        terminal = New Terminal(ui)
        terminal.Do(Sub() terminal.Form.m_check_connect.PerformClick())
        Dim client As New TcpClient("127.0.0.1", CInt(HID_CP2110_Terminal.Variabili.TcpPort))
        Threading.Thread.Sleep(300)
        Return client
    End Function

    Private Function Padded() As Byte()
        ' 300 + 84 = 384 bytes, three full blocks padded with 1A, matching what travels over
        ' XMODEM.
        Return data.Concat(Enumerable.Repeat(CByte(&H1A), 84)).ToArray()
    End Function

    Private Sub StartUpload()
        Dim file As String = Path.Combine(folder, "up.bin")
        IO.File.WriteAllBytes(file, data)
        terminal.Do(Sub() terminal.Form.SendFileXmodem(file))
    End Sub

    Private Sub WaitForResult(ByVal result As String)
        ' The WaitFor result is ignored, so on a timeout the assertion reports the label's actual
        ' text.
        terminal.WaitFor(Function() HID_CP2110_Terminal.Variabili.LabelToView = result)
        Assert.Equal(result, HID_CP2110_Terminal.Variabili.LabelToView)
    End Sub

    <Fact>
    Public Sub Upload_EveryByteValueArrivesIntact()
        Using client As TcpClient = Connect()
            StartUpload()
            Assert.Equal(Padded(), XmodemPeer.Receive(client.GetStream()))
            WaitForResult("Transfer completed")
        End Using
    End Sub

    <Fact>
    Public Sub Download_BadPacketsAreNakedAndTheFileArrivesIntact()
        Using client As TcpClient = Connect()
            Dim file As String = Path.Combine(folder, "down.bin")
            terminal.Do(Sub() terminal.Form.ReceiveFileXmodem(file))
            ' Two bad copies of block 1 go first, one with its checksum off by one and one with
            ' complement 255 instead of 254; the terminal must NAK each before the good blocks are
            ' sent.
            XmodemPeer.Send(client.GetStream(), data, XmodemPeer.Packet(1, data, checksumOffset:=1), XmodemPeer.Packet(1, data, complement:=255))
            WaitForResult("Transfer completed")
            Assert.Equal(Padded(), IO.File.ReadAllBytes(file))
        End Using
    End Sub

    <Fact>
    Public Sub Upload_AFileThatCannotBeReadLeavesNoTransferRunning()
        Using client As TcpClient = Connect()
            ' The missing file's FileNotFoundException comes straight out of SendFileXmodem, and
            ' it is caught on the UI thread.
            Assert.IsType(Of FileNotFoundException)(terminal.Do(Function() Record.Exception(Sub() terminal.Form.SendFileXmodem(Path.Combine(folder, "gone.bin")))))
            ' With no transfer running, received text goes to the screen again.
            client.GetStream().Write(Text.Encoding.ASCII.GetBytes("hello"), 0, 5)
            Assert.True(terminal.WaitFor(Function() terminal.Form.m_hexEditReceive.Text.Contains("hello")))
        End Using
    End Sub

    <Fact>
    Public Sub Upload_CanFromTheReceiverAborts()
        Using client As TcpClient = Connect()
            StartUpload()
            ' Two CAN bytes from the receiver.
            client.GetStream().Write({&H18, &H18}, 0, 2)
            WaitForResult("Transfer cancelled by the receiver")
        End Using
    End Sub

    <Fact>
    Public Sub GntStart_SendsTheCommandThenReceivesTheFile()
        Dim file As String = Path.Combine(folder, "gnt.bin")
        ' There is no connect click here: with GNT set before the form is shown, the terminal
        ' accepts the client, sends the 8-byte command "<000>GNT", and then receives the file into
        ' pathRicevoFile.
        HID_CP2110_Terminal.Variabili.tipoFunzionamento = "GNT"
        HID_CP2110_Terminal.Variabili.pathRicevoFile = file
        terminal = New Terminal(ui)
        Using client As New TcpClient("127.0.0.1", CInt(HID_CP2110_Terminal.Variabili.TcpPort))
            Assert.Equal("<000>GNT", TcpTerminalTests.ReadAvailable(client.GetStream(), 8))
            XmodemPeer.Send(client.GetStream(), data)
            WaitForResult("Transfer completed")
            Assert.Equal(Padded(), IO.File.ReadAllBytes(file))
        End Using
    End Sub

    <Fact>
    Public Sub FiwStart_SendsTheCommandThenUploadsTheFile()
        Dim file As String = Path.Combine(folder, "fiw.bin")
        IO.File.WriteAllBytes(file, data)
        HID_CP2110_Terminal.Variabili.tipoFunzionamento = "FIW"
        ' In FIW mode, the terminal sends "<000>FIW" and then uploads LocalFile over XMODEM.
        HID_CP2110_Terminal.Variabili.LocalFile = file
        terminal = New Terminal(ui)
        Using client As New TcpClient("127.0.0.1", CInt(HID_CP2110_Terminal.Variabili.TcpPort))
            Assert.Equal("<000>FIW", TcpTerminalTests.ReadAvailable(client.GetStream(), 8))
            Assert.Equal(Padded(), XmodemPeer.Receive(client.GetStream()))
            WaitForResult("Transfer completed")
        End Using
    End Sub
End Class
