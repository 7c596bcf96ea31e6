Imports HID_CP2110_Terminal

''' <summary>
''' In the "Terminal" collection, so the constructor receives the one shared UiThread, and these
''' tests take turns on it with the other terminal test classes.
''' </summary>
<Collection("Terminal")>
Public Class HidTerminalTests
    Implements IDisposable

    Private ReadOnly terminal As Terminal
    Private ReadOnly form As Form1

    ''' <summary>
    ''' The shared settings are set before Terminal shows Form1, so the window opens in HID mode and
    ''' writes its log to a random file name in the temp folder.
    ''' </summary>
    Public Sub New(ByVal ui As UiThread)
        Variabili.TipoConnessione = "CONN_MODE=1"
        Variabili.LogFilePath = Path.GetTempPath()
        Variabili.LogFileName = Path.GetRandomFileName()
        terminal = New Terminal(ui)
        form = terminal.Form
    End Sub

    ''' <summary>
    ''' Variabili and HidUart.Device are shared by every test in the process, so each value these
    ''' tests change is put back here: TCP mode, the default log name, 115200 baud, and a connected
    ''' device after Connect_WithNoDeviceTellsTheUser.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        terminal.Dispose()
        File.Delete(Path.Combine(Variabili.LogFilePath, Variabili.LogFileName))
        Variabili.TipoConnessione = "CONN_MODE=0"
        Variabili.LogFilePath = ""
        Variabili.LogFileName = "LogFile.txt"
        Variabili.m_edit_baudrate = "115200"
        SLABHIDtoUART.HidUart.Device.Connected = True
    End Sub

    <Fact>
    Public Sub Connect_FillsTheDeviceInformationThatInfoHidShows()
        terminal.Do(Sub() form.m_check_connect.PerformClick())
        Assert.Equal("Connected", terminal.Do(Function() form.m_statusBar.Text))
        ' The menu item's handler opens a modal dialog, so OpenDialog clicks it asynchronously and
        ' returns the dialog once it is visible.
        Dim info As FormInfo = terminal.OpenDialog(Of FormInfo)(form.InfoToolStripMenuItem1)
        ' The seven fields are read in one call on the UI thread and compared in order.
        Assert.Equal({"10C4", "EA80", "0001", "10", "1", "Silicon Laboratories", "CP2110 HID USB-to-UART Bridge"},
                     terminal.Do(Function() {info.m_vid.Text, info.m_pid.Text, info.m_serial.Text, info.m_partNumber.Text, info.m_version.Text, info.m_manufacturer.Text, info.m_product.Text}))
        terminal.Do(Sub() info.Close())
    End Sub

    <Fact>
    Public Sub Transmit_ComesBackThroughTheDevice()
        ' With local echo off, "hello" can reach the receive box only by coming back through the
        ' device.
        terminal.Do(Sub()
                        form.m_check_connect.PerformClick()
                        form.local_echo.Checked = False
                        form.TextBox10.Text = "hello"
                        form.Button2.PerformClick()
                    End Sub)
        Assert.True(terminal.WaitFor(Function() form.m_hexEditReceive.Text.Contains("hello")))
    End Sub

    <Fact>
    Public Sub UartConfiguration_ReachesTheDeviceAndTheStatusLabel()
        terminal.Do(Sub() form.m_check_connect.PerformClick())
        Dim dialog As FormUartConfig = terminal.OpenDialog(Of FormUartConfig)(form.ConfigurationToolStripMenuItem1)
        terminal.Do(Sub()
                        dialog.m_comboBaudRate.SelectedItem = "9600"
                        dialog.m_comboParity.SelectedItem = "Even"
                        dialog.Button1.PerformClick()
                    End Sub)
        ' The status label updates asynchronously, so it is polled; "9600 8E1" is the new baud and
        ' parity with the unchanged 8 data bits and 1 stop bit.
        Assert.True(terminal.WaitFor(Function() form.ToolStripStatusLabel2.Text = "9600 8E1"))
        Assert.Equal(9600UI, SLABHIDtoUART.HidUart.Device.BaudRate)
        Assert.Equal(SLABHIDtoUART.HidUart.HID_UART_EVEN_PARITY, SLABHIDtoUART.HidUart.Device.Parity)
        ' Dispose resets the baud rate but not the parity, so the parity is put back here, on the
        ' UI thread.
        terminal.Do(Sub() Variabili.m_comboParity = "None")
    End Sub

    <Fact>
    Public Sub Connect_WithNoDeviceTellsTheUser()
        SLABHIDtoUART.HidUart.Device.Connected = False
        terminal.Do(Sub() form.m_check_connect.PerformClick())
        Assert.Equal("No device found", Variabili.LabelToView)
        Assert.Equal("Not Connected", terminal.Do(Function() form.m_statusBar.Text))
    End Sub
End Class
