Imports System.ComponentModel
Imports System.Threading
Imports System.IO.IsolatedStorage
Imports System.Net.Sockets
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents m_hexEditReceive As System.Windows.Forms.RichTextBox
    Friend WithEvents EchoCRonly As System.Windows.Forms.CheckBox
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
    Friend WithEvents local_echo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_LogFile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents m_check_connect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_comboDeviceList As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferProtocolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripComboBox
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
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Terminal As System.Windows.Forms.Panel
    Friend WithEvents Panel_HIDE As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendCRLFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tcpServer1 As tcpServer.TcpServer


    Private fg_connect_tcpServer1 As Boolean
    'INIZIO VARIABILI PER TCP_SERVER
    Private listener As TcpListener
    Private listenThread As Thread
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
    Public Const StrUPDATE_FIRMWARE As String = "<000>FIW"

    'Flag Closing Thread
    Private fg_exit As Boolean

    Public FlagNak As Integer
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
        Me.Text = NomeProgramma
        clients = New List(Of ConnectedClient)
        ShowStatusLabels()
    End Sub

    ''' <summary>
    ''' The status labels: UART settings, transfer protocol, connection and log file.
    ''' </summary>
    Private Sub ShowStatusLabels()
        ToolStripStatusLabel2.Text = m_edit_baudrate & " " & m_comboDataBits & Microsoft.VisualBasic.Left(m_comboParity, 1) & m_comboStopBits
        ToolStripStatusLabel3.Text = transferProtocol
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
        If TipoConnessione = "CONN_MODE=0" Then
            If fg_connect_tcpServer1 Then
                StopTcpServer()
            Else
                StartTcpServer()
            End If
            ShowConnectState(fg_connect_tcpServer1)
        End If
    End Sub

    Private Sub StartTcpServer()
        Try
            listener = New TcpListener(Net.IPAddress.Parse(TcpAddress), CInt(TcpPort))
            listener.Start()
        Catch ex As Exception
            Notify(ex.Message)
            Exit Sub
        End Try
        fg_exit = False
        listenThread = New Thread(AddressOf doListen)
        listenThread.IsBackground = True
        listenThread.Start()
        fg_connect_tcpServer1 = True
    End Sub

    Private Sub StopTcpServer()
        fg_exit = True
        fg_connect_tcpServer1 = False
        If listener IsNot Nothing Then listener.Stop()
        If listenThread IsNot Nothing Then listenThread.Join(2000)
        SyncLock clients
            For Each client As ConnectedClient In clients
                client.Close()
            Next
            clients.Clear()
        End SyncLock
        connClient = Nothing
    End Sub

    ''' <summary>
    ''' Runs on listenThread: each accepted client becomes the current one. Stopping the listener
    ''' ends the wait with an exception, which ends the thread.
    ''' </summary>
    Private Sub doListen()
        Try
            While Not fg_exit
                Dim client As New ConnectedClient(listener.AcceptTcpClient(), Me)
                AddHandler client.dataReceived, AddressOf messageReceived
                SyncLock clients
                    clients.Add(client)
                End SyncLock
                connClient = client
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the client's read thread.
    ''' </summary>
    Private Sub messageReceived(ByVal sender As ConnectedClient, ByVal message As String)
        Me.BeginInvoke(New MethodInvoker(Sub() ShowReceived(message)))
    End Sub

    Private Sub ShowReceived(ByVal message As String)
        If IncomingCRtoCRLF.Checked Then message = System.Text.RegularExpressions.Regex.Replace(message, "\r(?!\n)", vbCrLf)
        m_hexEditReceive.AppendText(message)
        If LogToFileToolStripMenuItem.Checked Then
            Try
                IO.File.AppendAllText(LogFileFullName(), message)
            Catch ex As Exception
                Notify(ex.Message)
            End Try
        End If
    End Sub

    Private Sub SendText(ByVal message As String)
        If connClient Is Nothing Then
            Notify("Not connected")
            Exit Sub
        End If
        connClient.SendMessage(message)
        If local_echo.Checked Then m_hexEditReceive.AppendText(message)
    End Sub

    Private Sub Notify(ByVal message As String)
        LabelToView = message
        Dim notice As New FormNotify()
        notice.Show(Me)
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        If SendCRLFToolStripMenuItem.Checked Then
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
            LogFilePath = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            LogFileName = IO.Path.GetFileName(SaveFileDialog1.FileName)
            ShowStatusLabels()
        End If
    End Sub

    Private Sub ShowLogfilesFolderToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ShowLogfilesFolderToolStripMenuItem.Click
        Try
            Process.Start(LogFileFolder())
        Catch ex As Exception
            Notify(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StopTcpServer()
    End Sub

    'FINE TERMINALE
End Class
