Imports System.ComponentModel
Imports System.Threading
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-created container for the device information text boxes filled in by ConnectHid.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents statusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RB_Hex As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Ascii As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Polls the open HID device for received bytes; ConnectHid starts it and CloseHid stops it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Runs the XMODEM upload (BackgroundWorker1_DoWork); BackgroundWorker2 runs the download.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Terminal display: received text, local echo and nothing else is appended here, and Clear
    ''' Screen empties it.
    ''' </summary>
    Friend WithEvents m_hexEditReceive As System.Windows.Forms.RichTextBox
    Friend WithEvents EchoCRonly As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When checked, ShowReceived turns each lone CR into CR LF before showing and logging the
    ''' text.
    ''' </summary>
    Friend WithEvents IncomingCRtoCRLF As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetLogFileNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogfilesFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_sendXmodem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_receiveXmodem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' When checked, SendText also appends the sent text to the terminal display.
    ''' </summary>
    Friend WithEvents local_echo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_LogFile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Menu item that both toggles the connection and shows its state through its Checked mark.
    ''' </summary>
    Friend WithEvents m_check_connect As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Lists the serial numbers of the devices found; ConnectHid opens the device whose list index
    ''' is selected.
    ''' </summary>
    Friend WithEvents m_comboDeviceList As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferProtocolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TransferProtocolToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents m_product As System.Windows.Forms.TextBox
    Friend WithEvents m_manufacturer As System.Windows.Forms.TextBox
    Friend WithEvents m_version As System.Windows.Forms.TextBox
    Friend WithEvents m_partNumber As System.Windows.Forms.TextBox
    Friend WithEvents m_path As System.Windows.Forms.TextBox
    Friend WithEvents m_serial As System.Windows.Forms.TextBox
    Friend WithEvents m_pid As System.Windows.Forms.TextBox
    Friend WithEvents m_vid As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents InfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConnectionTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_statusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Winsock1 As Winsock2005DLL.Winsock
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Counts blocks during an upload and 0-100 during a download; the maximum is set before each
    ''' transfer starts.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Terminal As System.Windows.Forms.Panel
    Friend WithEvents Panel_HIDE As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendCRLFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tcpServer1 As tcpServer.TcpServer


    ''' <summary>
    ''' True while the TCP listener runs; m_check_connect_Click uses it to choose start or stop, and
    ''' ConnectionTypeToolStripMenuItem_Click refuses to change the connection type while it is set.
    ''' </summary>
    Private fg_connect_tcpServer1 As Boolean
    'INIZIO VARIABILI PER TCP_SERVER
    Private listener As TcpListener
    ''' <summary>
    ''' Background thread running doListen; StopTcpServer waits up to 2 seconds for it to end.
    ''' </summary>
    Private listenThread As Thread
    ''' <summary>
    ''' Every accepted client, kept so StopTcpServer can close them all; access is under SyncLock
    ''' because doListen adds to it from its own thread.
    ''' </summary>
    Private clients As List(Of ConnectedClient)

    'FINE VARIABILI PER TCP_SERVER


    'DEMO

    Private demoThread As Thread

    'XMODEM
    Public Const SOH As Byte = &H1      'Start Of Header
    ''' <summary>
    ''' Sent by the sender after the last block in place of a new SOH. The receiver must answer it
    ''' with ACK to end the transfer.
    ''' </summary>
    Public Const EOT As Byte = &H4      'End Of Transmission
    ''' <summary>
    ''' Sent by the receiver when a block checks out, so the sender can move on to the next block
    ''' number.
    ''' </summary>
    Public Const ACK As Byte = &H6      'ACKnowlege
    ''' <summary>
    ''' In checksum-mode XMODEM, the receiver sends NAK both to start the transfer and to ask for
    ''' the last block again after a bad checksum or block number.
    ''' </summary>
    Public Const NAK As Byte = &H15     'Negative AcKnowlege
    ''' <summary>
    ''' Under XMODEM convention, either side may abort the transfer by sending this byte, usually
    ''' more than once so a single corrupted byte does not go unnoticed.
    ''' </summary>
    Public Const CAN As Byte = &H18     'CANcel
    ''' <summary>
    ''' Under XMODEM convention, a short final block is padded out to 128 bytes with this value, so
    ''' the receiver may see trailing 0x1A bytes after the real file data.
    ''' </summary>
    Public Const CTRLZ As Byte = &H1A       'ctrl+z

    ''' <summary>
    ''' Size of one checksum-mode XMODEM packet: SOH, block number, its one's complement, 128 data
    ''' bytes and a one-byte checksum, so 1 + 1 + 1 + 128 + 1 = 132. Changing it breaks framing with
    ''' any standard XMODEM peer.
    ''' </summary>
    Public Const BUFFER_XMODEM_loader As Byte = 132
    ''' <summary>
    ''' Data bytes per packet after removing the 4 framing bytes: 132 - 4 = 128. The expression must
    ''' stay within Byte range, so BUFFER_XMODEM_loader must stay at 4 or above.
    ''' </summary>
    Public Const BYTE_RX_XMODEM_loader As Byte = (BUFFER_XMODEM_loader - 4)
    ''' <summary>
    ''' Declared as Byte, so any retry limit set here cannot exceed 255.
    ''' </summary>
    Public Const MAXRETRANS As Byte = 100
    ''' <summary>
    ''' Command text that RunStartMode writes for the CMD_FIW start, after the upload has been
    ''' started.
    ''' </summary>
    Public Const StrUPDATE_FIRMWARE As String = "<000>FIW"

    'Flag Closing Thread
    Private fg_exit As Boolean

    ''' <summary>
    ''' Retry count for the block being sent; BackgroundWorker1_DoWork resets it per block and gives
    ''' up at MAXRETRANS.
    ''' </summary>
    Public FlagNak As Integer
    ''' <summary>
    ''' While True, messageReceived puts each incoming byte into rxQueue for the running transfer
    ''' instead of showing it; StartXmodem sets it and BackgroundWorker_RunWorkerCompleted clears
    ''' it.
    ''' </summary>
    Public InizioTrasmettoFile As Boolean

    'XMODEM

    'function kb pressed
    Private cntComandi As Integer


    Private DeviceArrivedEvent As System.EventHandler
    Private DeviceRemovedEvent As System.EventHandler

    ' The currently connected client.
    Private connClient As ConnectedClient
    ' The message delimiter.
    Private Const MESSAGE_DELIMITER As Char = ControlChars.Lf
    Private Const MESSAGE_DELIMITER1 As Char = ControlChars.Cr

    'Buffer for incoming data
    Private sBuilder As String
    'INIZIO TERMINALE

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Creates the client list before any connection can start, since StartTcpServer,
        ' StopTcpServer and doListen lock on it.
        Me.Text = NomeProgramma
        clients = New List(Of ConnectedClient)
        TransferProtocolToolStripComboBox.Items.Add("Xmodem")
        TransferProtocolToolStripComboBox.SelectedItem = transferProtocol
        ShowStatusLabels()
        ' The device list is filled before the change notification is registered, so the combo box
        ' is already populated when the first notification arrives.
        RefreshDeviceList()
        RegisterDeviceChange()
    End Sub

    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Runs on Shown rather than Load, so the file dialogs it may open have a visible owner
        ' window.
        StartModeFiles()
    End Sub

    ''' <summary>
    ''' The status labels: UART settings, transfer protocol, connection and log file.
    ''' </summary>
    Private Sub ShowStatusLabels()
        ' With, say, m_edit_baudrate "115200", m_comboDataBits "8", m_comboParity "None" and
        ' m_comboStopBits "1", this shows "115200 8N1", because only the first letter of the
        ' parity is kept.
        ToolStripStatusLabel2.Text = m_edit_baudrate & " " & m_comboDataBits & Microsoft.VisualBasic.Left(m_comboParity, 1) & m_comboStopBits
        ToolStripStatusLabel3.Text = transferProtocol
        ' "CONN_MODE=0" selects the TCP server; any other value means the HID connection,
        ' throughout this form.
        If TipoConnessione = "CONN_MODE=0" Then
            ToolStripStatusLabel4.Text = "TCP/IP " & TcpAddress & ":" & TcpPort
        Else
            ToolStripStatusLabel4.Text = "HID"
        End If
        If LogToFileToolStripMenuItem.Checked Then
            m_LogFile.Text = LogFileName
        Else
            m_LogFile.Text = "off"
        End If
    End Sub

    ''' <summary>
    ''' Keeps the menu check mark and the status label in agreement, green for connected and red
    ''' otherwise.
    ''' </summary>
    Private Sub ShowConnectState(ByVal connected As Boolean)
        m_check_connect.Checked = connected
        If connected Then
            m_statusBar.Text = "Connected"
            m_statusBar.BackColor = System.Drawing.Color.Green
        Else
            m_statusBar.Text = "Not Connected"
            m_statusBar.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub m_check_connect_Click(sender As Object, e As System.EventArgs) Handles m_check_connect.Click
        ' A single menu item toggles the connection: for TCP the listener's running flag decides
        ' whether to start or stop it.
        If TipoConnessione = "CONN_MODE=0" Then
            If fg_connect_tcpServer1 Then
                StopTcpServer()
            Else
                StartTcpServer()
            End If
            ' The state shown is read back after the attempt, so a failed start still shows Not
            ' Connected.
            ShowConnectState(fg_connect_tcpServer1)
        Else
            ' A nonzero m_hidUart marks an open device; CloseHid and a failed open both set it
            ' back to 0.
            If m_hidUart <> 0 Then
                CloseHid()
            Else
                ConnectHid()
                ' A pending start mode runs only when the open succeeded; on TCP it runs instead
                ' when doListen accepts a client.
                If m_hidUart <> 0 AndAlso tipoFunzionamento <> "" Then RunStartMode()
            End If
            ShowConnectState(m_hidUart <> 0)
        End If
    End Sub

    Private Sub StartTcpServer()
        Try
            ' An invalid address or port, or a port already in use, throws here; the error is
            ' shown and the server stays off, so fg_connect_tcpServer1 remains False.
            listener = New TcpListener(Net.IPAddress.Parse(TcpAddress), CInt(TcpPort))
            listener.Start()
        Catch ex As Exception
            Notify(ex.Message)
            Exit Sub
        End Try
        ' fg_exit must be cleared before the thread starts, or a previous StopTcpServer would end
        ' the new loop at once.
        fg_exit = False
        listenThread = New Thread(AddressOf doListen)
        listenThread.IsBackground = True
        listenThread.Start()
        fg_connect_tcpServer1 = True
    End Sub

    Private Sub StopTcpServer()
        ' The exit flag is set before the listener stops, so the exception that ends the blocked
        ' AcceptTcpClient in doListen lands on a loop that is already told to quit.
        fg_exit = True
        fg_connect_tcpServer1 = False
        If listener IsNot Nothing Then listener.Stop()
        ' The wait is bounded to 2 seconds so closing the form cannot hang on the listening
        ' thread.
        If listenThread IsNot Nothing Then listenThread.Join(2000)
        SyncLock clients
            For Each client As ConnectedClient In clients
                client.Close()
            Next
            clients.Clear()
        End SyncLock
        ' Clearing the current client makes IsConnected False for TCP, so sends and transfers are
        ' refused until a new client connects.
        connClient = Nothing
    End Sub

    ''' <summary>
    ''' Runs on listenThread: each accepted client becomes the current one. Stopping the listener
    ''' ends the wait with an exception, which ends the thread.
    ''' </summary>
    Private Sub doListen()
        ' The empty Catch is how the thread ends: listener.Stop makes AcceptTcpClient throw.
        Try
            While Not fg_exit
                ' Blocks until a client connects; each new client replaces connClient, so later
                ' sends go to the most recent one.
                Dim client As New ConnectedClient(listener.AcceptTcpClient(), Me)
                SyncLock clients
                    clients.Add(client)
                End SyncLock
                connClient = client
                ' RunStartMode touches controls and starts a BackgroundWorker, so it is marshalled
                ' to the UI thread instead of running on this listening thread.
                If tipoFunzionamento <> "" Then Me.BeginInvoke(New MethodInvoker(AddressOf RunStartMode))
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the client's read thread.
    ''' </summary>
    Friend Sub messageReceived(ByVal sender As ConnectedClient, ByVal message As String)
        ' During a transfer nothing reaches the screen: each character becomes one byte in
        ' rxQueue. For text from Timer1_Tick, which is decoded with Latin1, every character is
        ' 0-255, so CByte keeps the original byte.
        If InizioTrasmettoFile Then
            For Each ch As Char In message
                rxQueue.Add(CByte(AscW(ch)))
            Next
            Exit Sub
        End If
        ' Controls may only be touched on the UI thread, and this method also runs on client read
        ' threads, so the display is updated through BeginInvoke.
        Me.BeginInvoke(New MethodInvoker(Sub() ShowReceived(message)))
    End Sub

    Private Sub ShowReceived(ByVal message As String)
        ' The pattern matches a CR that is not followed by LF, so "a\rb\r\n" becomes "a\r\nb\r\n"
        ' and existing CR LF pairs are not doubled.
        If IncomingCRtoCRLF.Checked Then message = System.Text.RegularExpressions.Regex.Replace(message, "\r(?!\n)", vbCrLf)
        m_hexEditReceive.AppendText(message)
        If LogToFileToolStripMenuItem.Checked Then
            Try
                ' The log gets the same text as the screen, after the CR conversion; Latin1 writes
                ' each character back as the byte it came from.
                IO.File.AppendAllText(LogFileFullName(), message, Latin1)
            Catch ex As Exception
                Notify(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refuses to send when neither a TCP client nor a HID device is open, because WriteBytes would
    ''' otherwise use a missing client.
    ''' </summary>
    Private Sub SendText(ByVal message As String)
        If Not IsConnected() Then
            Notify("Not connected")
            Exit Sub
        End If
        WriteText(message)
        ' Echo happens only after the write, and only on this path, not for bytes sent during a
        ' transfer.
        If local_echo.Checked Then m_hexEditReceive.AppendText(message)
    End Sub

    ''' <summary>
    ''' The message reaches FormNotify through LabelToView, which is set before the form is created;
    ''' the notice is modeless and owned by this form, so it does not block the caller.
    ''' </summary>
    Private Sub Notify(ByVal message As String)
        LabelToView = message
        Dim notice As New FormNotify()
        notice.Show(Me)
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        If SendCRLFToolStripMenuItem.Checked Then
            ' When Send CR LF is checked the line ending is appended here; otherwise the text goes
            ' out exactly as typed.
            SendText(TextBox10.Text & vbCrLf)
        Else
            SendText(TextBox10.Text)
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        SendText("b")
    End Sub

    Private Sub ClearScreenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ClearScreenToolStripMenuItem.Click
        m_hexEditReceive.Clear()
    End Sub

    Private Function LogFileFolder() As String
        ' An empty LogFilePath means the log lives next to the executable.
        If LogFilePath = "" Then Return Application.StartupPath
        Return LogFilePath
    End Function

    Private Function LogFileFullName() As String
        Return IO.Path.Combine(LogFileFolder(), LogFileName)
    End Function

    Private Sub LogToFileToolStripMenuItem_CheckedChanged(sender As Object, e As System.EventArgs) Handles LogToFileToolStripMenuItem.CheckedChanged
        ShowStatusLabels()
    End Sub

    Private Sub SetLogFileNameToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SetLogFileNameToolStripMenuItem.Click
        SaveFileDialog1.InitialDirectory = LogFileFolder()
        SaveFileDialog1.FileName = LogFileName
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            ' Path and name are both taken from the chosen file, so LogFileFullName points exactly
            ' at it afterwards.
            LogFilePath = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            LogFileName = IO.Path.GetFileName(SaveFileDialog1.FileName)
            ShowStatusLabels()
        End If
    End Sub

    Private Sub ShowLogfilesFolderToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ShowLogfilesFolderToolStripMenuItem.Click
        Try
            ' Passing a folder to Process.Start opens it in the Windows shell; a missing folder
            ' throws and is reported instead.
            Process.Start(LogFileFolder())
        Catch ex As Exception
            Notify(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Setting the abort flag makes a running transfer send CAN and stop at its next check,
        ' instead of writing to a device that is about to close.
        fg_abort_xmodem = True
        If m_hidUart <> 0 Then CloseHid()
        ' Unregisters only when RegisterDeviceChange obtained a handle; it leaves IntPtr.Zero when
        ' registration failed.
        If m_hNotifyDevNode <> IntPtr.Zero Then Win32.UnregisterDeviceNotification(m_hNotifyDevNode)
        StopTcpServer()
    End Sub

    'FINE TERMINALE
    'INIZIO XMODEM

    ' Bytes received while a transfer runs: they go to the transfer, not to the screen.
    Private rxQueue As New System.Collections.Concurrent.BlockingCollection(Of Byte)

    ' Text and bytes map one to one, so every byte value 0-255 passes unchanged.
    Friend Shared ReadOnly Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)

    Private Sub WriteText(ByVal message As String)
        ' Latin1 maps each character 0-255 to the same byte, so text and binary data share one
        ' write path.
        WriteBytes(Latin1.GetBytes(message))
    End Sub

    ''' <summary>
    ''' HID takes priority when a device is open; otherwise the current TCP client gets the bytes as
    ''' a Latin1 string. Callers check IsConnected first, so one of the two exists.
    ''' </summary>
    Private Sub WriteBytes(ByVal data() As Byte)
        If m_hidUart <> 0 Then
            Dim numBytesWritten As UInteger
            HidUart_Write(m_hidUart, data, CUInt(data.Length), numBytesWritten)
        Else
            connClient.SendMessage(Latin1.GetString(data))
        End If
    End Sub

    ''' <summary>
    ''' Next received byte, or -1 when none comes within the time (ms).
    ''' </summary>
    Private Function ReadByteXmodem(ByVal milliseconds As Integer) As Integer
        ' Returning Integer keeps the timeout value -1 apart from every byte value 0-255.
        Dim b As Byte
        If rxQueue.TryTake(b, milliseconds) Then Return b
        Return -1
    End Function

    ''' <summary>
    ''' Drops every byte already queued without waiting, so stale data is not read as an answer.
    ''' </summary>
    Private Sub PurgeXmodem()
        Dim b As Byte
        Do While rxQueue.TryTake(b)
        Loop
    End Sub

    Private Sub m_sendXmodem_Click(sender As Object, e As System.EventArgs) Handles m_sendXmodem.Click
        ' Cancelling the dialog starts nothing.
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then SendFileXmodem(OpenFileDialog1.FileName)
    End Sub

    Private Sub m_receiveXmodem_Click(sender As Object, e As System.EventArgs) Handles m_receiveXmodem.Click
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then ReceiveFileXmodem(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Starts the upload of a file on BackgroundWorker1.
    ''' </summary>
    Friend Sub SendFileXmodem(ByVal fileName As String)
        ' The file is read before StartXmodem, so a read error throws here before any transfer
        ' state is set.
        Dim data() As Byte = IO.File.ReadAllBytes(fileName)
        If Not StartXmodem() Then Exit Sub
        fileByteReader = data
        ' One progress step per 128-byte block, rounded up: a 300-byte file gives (300 + 127) \
        ' 128 = 3. An empty file gives 0 blocks, so the maximum is held at 1.
        ToolStripProgressBar1.Maximum = Math.Max(1, (fileByteReader.Length + BYTE_RX_XMODEM_loader - 1) \ BYTE_RX_XMODEM_loader)
        BackgroundWorker1.WorkerReportsProgress = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Starts the download into a file on BackgroundWorker2.
    ''' </summary>
    Friend Sub ReceiveFileXmodem(ByVal fileName As String)
        ' The file name travels to the worker as its argument; the file is created there, not
        ' here.
        If Not StartXmodem() Then Exit Sub
        ' The block count of a download is not known in advance, so the bar runs 0-100.
        ToolStripProgressBar1.Maximum = 100
        BackgroundWorker2.WorkerReportsProgress = True
        BackgroundWorker2.RunWorkerAsync(fileName)
    End Sub

    Private Function StartXmodem() As Boolean
        If Not IsConnected() Then
            Notify("Not connected")
            Return False
        End If
        ' A second transfer is refused silently while one runs, because both would read the same
        ' rxQueue.
        If InizioTrasmettoFile Then Return False
        ' Bytes queued by a previous transfer are dropped before the new one begins.
        PurgeXmodem()
        fg_abort_xmodem = False
        ToolStripProgressBar1.Value = 0
        ' From here on every received byte goes to rxQueue, so the worker can read the receiver's
        ' answers.
        InizioTrasmettoFile = True
        Return True
    End Function

    ''' <summary>
    ''' Checksum XMODEM sender: waits for the receiver's NAK, sends each 128-byte block until it is
    ''' ACKed, then EOT until it is ACKed.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Holds a received byte, or -1 after a timeout.
        Dim c As Integer
        ' Wait for the receiver's NAK
        timeout_rx = 0
        Do
            If fg_abort_xmodem Then
                e.Result = "Transfer aborted"
                Exit Sub
            End If
            ' Each wait lasts TIMEOUT_loader * 100 ms, so the sender gives up after MAXRETRANS
            ' silent periods.
            c = ReadByteXmodem(TIMEOUT_loader * 100)
            If c = CAN Then
                e.Result = "Transfer cancelled by the receiver"
                Exit Sub
            End If
            If c = -1 Then timeout_rx += 1
            If timeout_rx >= MAXRETRANS Then
                e.Result = "No answer from the receiver"
                Exit Sub
            End If
        Loop Until c = NAK
        ' Receivers may repeat NAK while waiting; extra copies are dropped so none is taken as the
        ' answer to block 1.
        PurgeXmodem()

        ' Same rounding as the progress maximum: 129 bytes give 2 blocks, the second holding 1
        ' data byte and 127 CTRLZ pads. An empty file sends no block and goes straight to EOT.
        Dim blocks As Integer = (fileByteReader.Length + BYTE_RX_XMODEM_loader - 1) \ BYTE_RX_XMODEM_loader
        For block As Integer = 0 To blocks - 1
            xbuff(0) = SOH
            ' Block numbers start at 1 and wrap: the 256th block (block = 255) is numbered 256 And
            ' &HFF = 0.
            xbuff(1) = CByte((block + 1) And &HFF)
            ' The complement field makes the two numbers sum to 255, e.g. 1 and 254, which the
            ' receiver checks.
            xbuff(2) = CByte(255 - xbuff(1))
            Dim sum As Integer = 0
            For i As Integer = 0 To BYTE_RX_XMODEM_loader - 1
                Dim index As Integer = block * BYTE_RX_XMODEM_loader + i
                ' Past the end of the file, the rest of the last block is filled with CTRLZ.
                If index < fileByteReader.Length Then xbuff(3 + i) = fileByteReader(index) Else xbuff(3 + i) = CTRLZ
                sum += xbuff(3 + i)
            Next
            ' The checksum is the sum of the 128 data bytes kept to its low 8 bits: bytes summing
            ' to 300 give 300 And &HFF = 44.
            xbuff(BUFFER_XMODEM_loader - 1) = CByte(sum And &HFF)

            ' The retry count starts fresh for each block.
            FlagNak = 0
            Do
                If fg_abort_xmodem Then
                    ' Two CANs tell the receiver the transfer is aborted before the worker stops.
                    WriteBytes({CAN, CAN})
                    e.Result = "Transfer aborted"
                    Exit Sub
                End If
                ' The whole 132-byte packet is resent on each pass until it is ACKed.
                WriteBytes(xbuff)
                c = ReadByteXmodem(TIMEOUT_loader * 100)
                If c = CAN Then
                    e.Result = "Transfer cancelled by the receiver"
                    Exit Sub
                End If
                ' Any answer other than ACK counts as a retry, whether NAK, another byte or a
                ' timeout.
                If c <> ACK Then FlagNak += 1
                If FlagNak >= MAXRETRANS Then
                    WriteBytes({CAN, CAN})
                    e.Result = "Transfer failed"
                    Exit Sub
                End If
            Loop Until c = ACK
            ' Progress is the number of blocks ACKed so far, matching the maximum set in
            ' SendFileXmodem.
            BackgroundWorker1.ReportProgress(block + 1)
        Next

        ' EOT is repeated until the receiver ACKs it, at most MAXRETRANS times.
        For retry As Integer = 1 To MAXRETRANS
            WriteBytes({EOT})
            If ReadByteXmodem(TIMEOUT_loader * 100) = ACK Then
                e.Result = "Transfer completed"
                Exit Sub
            End If
        Next
        e.Result = "Transfer failed"
    End Sub

    ''' <summary>
    ''' Checksum XMODEM receiver: NAK starts the transfer (again each TIMEOUT_loader period until the
    ''' first block); good blocks are written and ACKed, a repeated one only ACKed, bad ones NAKed.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' Next block number awaited; as a Byte it wraps from 255 to 0 like the sender's numbering.
        Dim expected As Byte = 1
        Dim received As Integer = 0
        Dim c As Integer
        ' FileMode.Create replaces any existing file, and Using closes it on every exit, including
        ' the early Exit Subs.
        Using file As New IO.FileStream(CStr(e.Argument), IO.FileMode.Create)
            ' In checksum mode the first NAK is what asks the sender to start.
            WriteBytes({NAK})
            timeout_rx = 0
            Do
                If fg_abort_xmodem Then
                    WriteBytes({CAN, CAN})
                    e.Result = "Transfer aborted"
                    Exit Sub
                End If
                c = ReadByteXmodem(TIMEOUT_loader * 100)
                Select Case c
                    Case SOH
                        xbuff(0) = SOH
                        Dim complete As Boolean = True
                        ' Reads the other 131 bytes of the packet, each with its own timeout; a
                        ' gap marks the packet incomplete.
                        For i As Integer = 1 To BUFFER_XMODEM_loader - 1
                            Dim b As Integer = ReadByteXmodem(TIMEOUT_loader * 100)
                            If b = -1 Then
                                complete = False
                                Exit For
                            End If
                            xbuff(i) = CByte(b)
                        Next
                        Dim sum As Integer = 0
                        ' Sums only the 128 data bytes, indices 3 to 130, the same range the
                        ' sender summed.
                        For i As Integer = 3 To BUFFER_XMODEM_loader - 2
                            sum += xbuff(i)
                        Next
                        ' A packet fails on a missing byte, a block number whose complement does
                        ' not sum to 255, or a wrong checksum.
                        If Not complete OrElse CInt(xbuff(1)) + xbuff(2) <> 255 OrElse (sum And &HFF) <> xbuff(BUFFER_XMODEM_loader - 1) Then
                            ' The rest of a bad packet is dropped so its bytes are not read as the
                            ' start of the next one.
                            PurgeXmodem()
                            WriteBytes({NAK})
                        ElseIf xbuff(1) = expected Then
                            ' All 128 bytes are written, so the padding of the last block ends up
                            ' in the file as received.
                            file.Write(xbuff, 3, BYTE_RX_XMODEM_loader)
                            expected = CByte((expected + 1) And &HFF)
                            received += 1
                            ' A good block resets the timeout count, so the limit applies to
                            ' consecutive silent periods.
                            timeout_rx = 0
                            WriteBytes({ACK})
                            ' With the bar running 0-100, the value is taken modulo 101: block 100
                            ' shows 100, block 101 shows 0 again.
                            BackgroundWorker2.ReportProgress(received Mod 101)
                        ElseIf xbuff(1) = CByte((expected + 255) And &HFF) Then
                            WriteBytes({ACK})
                        Else
                            ' Any other block number means the two sides have lost step, so the
                            ' transfer is cancelled.
                            WriteBytes({CAN, CAN})
                            e.Result = "Transfer failed: block out of sequence"
                            Exit Sub
                        End If
                    Case EOT
                        ' ACKing EOT ends the transfer on both sides.
                        WriteBytes({ACK})
                        e.Result = "Transfer completed"
                        Exit Sub
                    Case CAN
                        e.Result = "Transfer cancelled by the sender"
                        Exit Sub
                    Case -1
                        timeout_rx += 1
                        If timeout_rx >= MAXRETRANS Then
                            e.Result = "No answer from the sender"
                            Exit Sub
                        End If
                        ' After a silence NAK is sent again, which both restarts a stalled start
                        ' and asks for a lost block.
                        WriteBytes({NAK})
                End Select
            Loop
        End Using
    End Sub

    Private Sub BackgroundWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged, BackgroundWorker2.ProgressChanged
        ' Clamped to the maximum so a value above it cannot make the progress bar throw.
        ToolStripProgressBar1.Value = Math.Min(e.ProgressPercentage, ToolStripProgressBar1.Maximum)
    End Sub

    Private Sub BackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted, BackgroundWorker2.RunWorkerCompleted
        ' Cleared before the message is shown so incoming bytes go back to the screen as soon as
        ' the worker ends.
        InizioTrasmettoFile = False
        ' An exception thrown inside DoWork, such as a file write error, arrives in e.Error rather
        ' than e.Result.
        If e.Error IsNot Nothing Then Notify(e.Error.Message) Else Notify(CStr(e.Result))
    End Sub

    Private Sub TransferProtocolToolStripComboBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TransferProtocolToolStripComboBox.SelectedIndexChanged
        transferProtocol = CStr(TransferProtocolToolStripComboBox.SelectedItem)
        ShowStatusLabels()
    End Sub

    ''' <summary>
    ''' FIW, DNT and GNT starts: the files are chosen at start, the connection opened at once.
    ''' </summary>
    Private Sub StartModeFiles()
        ' The start-mode file is asked for only when none is set yet; cancelling the dialog clears
        ' the mode, so no automatic connection follows.
        If tipoFunzionamento = CMD_GNT AndAlso pathRicevoFile = "" Then
            If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then pathRicevoFile = SaveFileDialog1.FileName Else tipoFunzionamento = ""
        ElseIf (tipoFunzionamento = CMD_FIW OrElse tipoFunzionamento = CMD_DNT) AndAlso LocalFile = "" Then
            If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then LocalFile = OpenFileDialog1.FileName Else tipoFunzionamento = ""
        End If
        ' Clicking the connect item opens the connection; RunStartMode then runs after the HID
        ' open or after the first TCP client is accepted.
        If tipoFunzionamento <> "" Then m_check_connect.PerformClick()
    End Sub

    ''' <summary>
    ''' Once the device is connected: the mode's command, then its transfer.
    ''' </summary>
    Private Sub RunStartMode()
        ' The mode is cleared before it runs, so a later reconnect does not repeat the transfer.
        Dim mode As String = tipoFunzionamento
        tipoFunzionamento = ""
        Select Case mode
            Case CMD_FIW
                ' The upload waits for the device's NAK, which the command makes it send.
                SendFileXmodem(LocalFile)
                ' The upload was started first, so InizioTrasmettoFile is already set when the
                ' device answers; a NAK arriving earlier would go to the screen or be purged by
                ' StartXmodem.
                WriteText(StrUPDATE_FIRMWARE)
            Case CMD_DNT
                SendFileXmodem(LocalFile)
                ' Same order as CMD_FIW: upload started, then the command that makes the device
                ' request it.
                WriteText("<000>" & CMD_DNT)
            Case CMD_GNT
                WriteText("<000>" & CMD_GNT)
                ' Here the command goes first; the download still works because the receiver sends
                ' NAK itself and repeats it after each timeout.
                ReceiveFileXmodem(pathRicevoFile)
        End Select
    End Sub

    'FINE XMODEM
    'INIZIO HID CP2110

    Private Function IsConnected() As Boolean
        ' Either connection counts; WriteBytes uses the same two tests to choose where the bytes
        ' go.
        Return connClient IsNot Nothing OrElse m_hidUart <> 0
    End Function

    ''' <summary>
    ''' The CP2110s found, by serial number. The user's pick stays selected while it is found, the
    ''' first one otherwise.
    ''' </summary>
    Private Sub RefreshDeviceList()
        Dim numDevices As UInteger
        Dim serial As New System.Text.StringBuilder(256)
        ' The saved pick is read before the list is cleared, so it can be selected again.
        Dim pick As String = Variabili.m_comboDeviceList
        m_comboDeviceList.Items.Clear()
        HidUart_GetNumDevices(numDevices, VID, PID)
        For i As Integer = 0 To CInt(numDevices) - 1
            ' Only devices whose serial string can be read are listed.
            If HidUart_GetString(CUInt(i), VID, PID, serial, HID_UART_GET_SERIAL_STR) = HID_UART_SUCCESS Then m_comboDeviceList.Items.Add(serial.ToString())
        Next
        ' FindStringExact returns -1 when the pick is gone, and Math.Max turns that into the first
        ' device.
        If m_comboDeviceList.Items.Count > 0 Then m_comboDeviceList.SelectedIndex = Math.Max(0, m_comboDeviceList.FindStringExact(pick))
        ' Stores the current selection back, so the next refresh prefers it.
        Variabili.m_comboDeviceList = m_comboDeviceList.Text
    End Sub

    Private Sub m_comboDeviceList_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles m_comboDeviceList.SelectedIndexChanged
        Variabili.m_comboDeviceList = m_comboDeviceList.Text
    End Sub

    Private Function GetHidString(ByVal deviceNum As UInteger, ByVal options As UInteger) As String
        Dim text As New System.Text.StringBuilder(256)
        ' The library call's result is not checked, so a failed read returns whatever the buffer
        ' holds, usually an empty string.
        HidUart_GetString(deviceNum, VID, PID, text, options)
        Return text.ToString()
    End Function

    Private Sub ConnectHid()
        ' Refreshing first means the selected index refers to the devices present now; it is
        ' passed as the device number to open.
        RefreshDeviceList()
        If m_comboDeviceList.SelectedIndex < 0 Then
            Notify("No device found")
            Exit Sub
        End If
        Dim deviceNum As UInteger = CUInt(m_comboDeviceList.SelectedIndex)
        If HidUart_Open(m_hidUart, deviceNum, VID, PID) <> HID_UART_SUCCESS Then
            ' A failed open leaves the handle at 0, so the rest of the form treats the device as
            ' closed.
            m_hidUart = 0
            Notify("The device cannot be opened")
            Exit Sub
        End If
        ' Read and write timeouts must be set before Timer1 starts polling, since each tick
        ' performs a read.
        HidUart_SetTimeouts(m_hidUart, READ_TIMEOUT, WRITE_TIMEOUT)
        ApplyUartConfig()

        Dim partNumber, version As Byte
        HidUart_GetPartNumber(m_hidUart, partNumber, version)
        m_edit_partNumber = partNumber
        m_edit_version = version
        m_vid.Text = GetHidString(deviceNum, HID_UART_GET_VID_STR)
        m_pid.Text = GetHidString(deviceNum, HID_UART_GET_PID_STR)
        m_serial.Text = GetHidString(deviceNum, HID_UART_GET_SERIAL_STR)
        m_path.Text = GetHidString(deviceNum, HID_UART_GET_PATH_STR)
        m_partNumber.Text = m_edit_partNumber.ToString()
        m_version.Text = m_edit_version.ToString()
        m_manufacturer.Text = GetHidString(deviceNum, HID_UART_GET_MANUFACTURER_STR)
        m_product.Text = GetHidString(deviceNum, HID_UART_GET_PRODUCT_STR)

        ' Reading is done by polling on the UI thread, every READ_TIMER_ELAPSE ms.
        Timer1.Interval = CInt(READ_TIMER_ELAPSE)
        Timer1.Start()
    End Sub

    Private Sub CloseHid()
        ' The timer stops before the handle closes, so no tick reads a closed handle.
        Timer1.Stop()
        HidUart_Close(m_hidUart)
        m_hidUart = 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Dim buffer(CInt(READ_SIZE) - 1) As Byte
        Dim numBytesRead As UInteger
        ' Reads up to READ_SIZE bytes, waiting at most the read timeout set in ConnectHid.
        HidUart_Read(m_hidUart, buffer, READ_SIZE, numBytesRead)
        ' HID data takes the same path as TCP data, so transfers and the display work alike on
        ' both.
        If numBytesRead > 0 Then messageReceived(Nothing, Latin1.GetString(buffer, 0, CInt(numBytesRead)))
    End Sub

    ''' <summary>
    ''' Applies the UART settings to an open device and shows them.
    ''' </summary>
    Friend Sub ApplyUartConfig()
        ' The baud rate is kept even with no device open, so it is applied on the next ConnectHid.
        m_baudRate = CUInt(m_edit_baudrate)
        If m_hidUart <> 0 Then
            ' Data bits are passed minus 5, so "8" becomes 3; parity and flow control are passed
            ' as their positions in FormUartConfig's lists, and stop bits "1" selects the short
            ' stop bit, any other value the long one.
            HidUart_SetUartConfig(m_hidUart, m_baudRate, CByte(CInt(m_comboDataBits) - 5), CByte(Array.IndexOf(FormUartConfig.Parities, m_comboParity)),
                                  CByte(If(m_comboStopBits = "1", HID_UART_SHORT_STOP_BIT, HID_UART_LONG_STOP_BIT)), CByte(Array.IndexOf(FormUartConfig.FlowControls, m_comboFlowControl)))
        End If
        ShowStatusLabels()
    End Sub

    Private Sub ConfigurationToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ConfigurationToolStripMenuItem1.Click
        Using dialog As New FormUartConfig()
            If dialog.ShowDialog(Me) = DialogResult.OK Then ApplyUartConfig()
        End Using
    End Sub

    Private Sub ConnectionTypeToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ConnectionTypeToolStripMenuItem.Click
        ' The connection type cannot change while either connection is open, since the toggle
        ' would then close the wrong one.
        If fg_connect_tcpServer1 OrElse m_hidUart <> 0 Then
            Notify("Disconnect first")
            Exit Sub
        End If
        Using dialog As New FormConnectionType()
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                ShowStatusLabels()
                ' Switching to HID fills the device list at once, before the user connects.
                If TipoConnessione <> "CONN_MODE=0" Then RefreshDeviceList()
            End If
        End Using
    End Sub

    Private Sub InfoToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles InfoToolStripMenuItem1.Click
        Using info As New FormInfo()
            info.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Asks Windows for WM_DEVICECHANGE on HID devices. user32 is absent off Windows: there the list
    ''' is refreshed on Connect only.
    ''' </summary>
    Private Sub RegisterDeviceChange()
        Dim filter As New Win32.DEV_BROADCAST_DEVICEINTERFACE()
        ' The structure's size must be set from its marshalled size before it is copied to
        ' unmanaged memory.
        filter.dbcc_size = Runtime.InteropServices.Marshal.SizeOf(filter)
        filter.dbcc_devicetype = Win32.DBT_DEVTYP_DEVICEINTERFACE
        filter.dbcc_classguid = New Guid("4D1E55B2-F16F-11CF-88CB-001111000030")
        ' Native memory is used because the notification API takes a pointer; it is freed in
        ' Finally whether or not registration succeeds.
        Dim buffer As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(filter.dbcc_size)
        Try
            Runtime.InteropServices.Marshal.StructureToPtr(filter, buffer, False)
            m_hNotifyDevNode = Win32.RegisterDeviceNotification(Me.Handle, buffer, Win32.DEVICE_NOTIFY_WINDOW_HANDLE)
        Catch ex As Exception
            ' A zero handle tells Form1_FormClosing there is nothing to unregister.
            m_hNotifyDevNode = IntPtr.Zero
        Finally
            Runtime.InteropServices.Marshal.FreeHGlobal(buffer)
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Refreshes the device list only on arrival and removal; every message, handled or not,
        ' still reaches the base WndProc.
        If m.Msg = Win32.WM_DEVICECHANGE AndAlso (m.WParam.ToInt32() = Win32.DBT_DEVICEARRIVAL OrElse m.WParam.ToInt32() = Win32.DBT_DEVICEREMOVECOMPLETE) Then RefreshDeviceList()
        MyBase.WndProc(m)
    End Sub

    'FINE HID CP2110
End Class
