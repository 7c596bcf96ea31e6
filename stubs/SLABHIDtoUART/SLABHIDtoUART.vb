' Stand-in for Silicon Labs' HID-to-UART library (SLABHIDtoUART, a Windows DLL) and the CP2110 it
' drives: one simulated CP2110 (VID 10C4, PID EA80) whose UART gives back what is written to it.
' Only the functions the terminal calls, named as the library names them; the device is simulated,
' nothing reaches hardware.

Public Module HidUart
    Public Const HID_UART_SUCCESS As Integer = &H0
    Public Const HID_UART_DEVICE_NOT_FOUND As Integer = &H1
    Public Const HID_UART_INVALID_HANDLE As Integer = &H2
    Public Const HID_UART_INVALID_PARAMETER As Integer = &H4
    Public Const HID_UART_READ_TIMED_OUT As Integer = &H12

    ' HidUart_GetString options
    Public Const HID_UART_GET_VID_STR As UInteger = &H1
    Public Const HID_UART_GET_PID_STR As UInteger = &H2
    Public Const HID_UART_GET_PATH_STR As UInteger = &H3
    Public Const HID_UART_GET_SERIAL_STR As UInteger = &H4
    Public Const HID_UART_GET_MANUFACTURER_STR As UInteger = &H5
    Public Const HID_UART_GET_PRODUCT_STR As UInteger = &H6

    ' UART settings: data bits 5 to 8 are 0 to 3, then parity, stop bits and flow control.
    Public Const HID_UART_EIGHT_DATA_BITS As Byte = &H3
    Public Const HID_UART_NO_PARITY As Byte = &H0
    Public Const HID_UART_EVEN_PARITY As Byte = &H2
    Public Const HID_UART_SHORT_STOP_BIT As Byte = &H0
    Public Const HID_UART_LONG_STOP_BIT As Byte = &H1
    Public Const HID_UART_NO_FLOW_CONTROL As Byte = &H0

    ''' <summary>
    ''' The simulated CP2110. Connected is False while it is unplugged.
    ''' </summary>
    Public Class SimulatedCP2110
        Public Connected As Boolean = True
        Public ReadOnly Vid As UShort = &H10C4US
        Public ReadOnly Pid As UShort = &HEA80US
        Public ReadOnly Serial As String = "0001"
        Public ReadOnly Path As String = "\\?\hid#vid_10c4&pid_ea80#0001"
        Public ReadOnly PartNumber As Byte = &HA
        Public ReadOnly Version As Byte = 1
        Public ReadOnly Manufacturer As String = "Silicon Laboratories"
        Public ReadOnly Product As String = "CP2110 HID USB-to-UART Bridge"
        Public IsOpen As Boolean
        Public BaudRate As UInteger = 115200
        Public DataBits As Byte = HID_UART_EIGHT_DATA_BITS
        Public Parity As Byte = HID_UART_NO_PARITY
        Public StopBits As Byte = HID_UART_SHORT_STOP_BIT
        Public FlowControl As Byte = HID_UART_NO_FLOW_CONTROL
        Public ReadTimeout As UInteger
        Public WriteTimeout As UInteger
        ' What the UART received and gives back.
        Public ReadOnly Loopback As New Queue(Of Byte)
    End Class

    Public ReadOnly Device As New SimulatedCP2110()
    Private Const Handle As UInteger = 1

    Private Function Found(ByVal vid As UShort, ByVal pid As UShort) As Boolean
        Return Device.Connected AndAlso (vid = 0 OrElse vid = Device.Vid) AndAlso (pid = 0 OrElse pid = Device.Pid)
    End Function

    Private Function Opened(ByVal handleValue As UInteger) As Boolean
        Return handleValue = Handle AndAlso Device.IsOpen AndAlso Device.Connected
    End Function

    Public Function HidUart_GetNumDevices(ByRef numDevices As UInteger, ByVal vid As UShort, ByVal pid As UShort) As Integer
        numDevices = If(Found(vid, pid), 1UI, 0UI)
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetString(ByVal deviceNum As UInteger, ByVal vid As UShort, ByVal pid As UShort, ByVal deviceString As Text.StringBuilder, ByVal options As UInteger) As Integer
        If deviceNum <> 0 OrElse Not Found(vid, pid) Then Return HID_UART_DEVICE_NOT_FOUND
        deviceString.Clear()
        Select Case options
            Case HID_UART_GET_VID_STR
                deviceString.Append(Device.Vid.ToString("X4"))
            Case HID_UART_GET_PID_STR
                deviceString.Append(Device.Pid.ToString("X4"))
            Case HID_UART_GET_PATH_STR
                deviceString.Append(Device.Path)
            Case HID_UART_GET_SERIAL_STR
                deviceString.Append(Device.Serial)
            Case HID_UART_GET_MANUFACTURER_STR
                deviceString.Append(Device.Manufacturer)
            Case HID_UART_GET_PRODUCT_STR
                deviceString.Append(Device.Product)
            Case Else
                Return HID_UART_INVALID_PARAMETER
        End Select
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_Open(ByRef device As UInteger, ByVal deviceNum As UInteger, ByVal vid As UShort, ByVal pid As UShort) As Integer
        If deviceNum <> 0 OrElse Not Found(vid, pid) Then Return HID_UART_DEVICE_NOT_FOUND
        HidUart.Device.IsOpen = True
        HidUart.Device.Loopback.Clear()
        device = Handle
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_Close(ByVal device As UInteger) As Integer
        If device <> Handle OrElse Not HidUart.Device.IsOpen Then Return HID_UART_INVALID_HANDLE
        HidUart.Device.IsOpen = False
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetPartNumber(ByVal device As UInteger, ByRef partNumber As Byte, ByRef version As Byte) As Integer
        If Not Opened(device) Then Return HID_UART_INVALID_HANDLE
        partNumber = HidUart.Device.PartNumber
        version = HidUart.Device.Version
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_SetUartConfig(ByVal device As UInteger, ByVal baudRate As UInteger, ByVal dataBits As Byte, ByVal parity As Byte, ByVal stopBits As Byte, ByVal flowControl As Byte) As Integer
        If Not Opened(device) Then Return HID_UART_INVALID_HANDLE
        If baudRate < 300 OrElse baudRate > 1000000 OrElse dataBits > 3 OrElse parity > 4 OrElse stopBits > 1 OrElse flowControl > 1 Then Return HID_UART_INVALID_PARAMETER
        With HidUart.Device
            .BaudRate = baudRate
            .DataBits = dataBits
            .Parity = parity
            .StopBits = stopBits
            .FlowControl = flowControl
        End With
        Return HID_UART_SUCCESS
    End Function

    Public Function HidUart_SetTimeouts(ByVal device As UInteger, ByVal readTimeout As UInteger, ByVal writeTimeout As UInteger) As Integer
        If Not Opened(device) Then Return HID_UART_INVALID_HANDLE
        HidUart.Device.ReadTimeout = readTimeout
        HidUart.Device.WriteTimeout = writeTimeout
        Return HID_UART_SUCCESS
    End Function

    ''' <summary>
    ''' Reads what the UART holds, at most numBytesToRead; fewer bytes than asked is a read time-out.
    ''' </summary>
    Public Function HidUart_Read(ByVal device As UInteger, ByVal buffer() As Byte, ByVal numBytesToRead As UInteger, ByRef numBytesRead As UInteger) As Integer
        numBytesRead = 0
        If Not Opened(device) Then Return HID_UART_INVALID_HANDLE
        SyncLock HidUart.Device.Loopback
            Do While numBytesRead < numBytesToRead AndAlso HidUart.Device.Loopback.Count > 0
                buffer(CInt(numBytesRead)) = HidUart.Device.Loopback.Dequeue()
                numBytesRead += 1UI
            Loop
        End SyncLock
        ' Returns at once with whatever the queue holds. ReadTimeout is stored but never waited on
        ' here, unlike the library, which blocks for up to the read time-out for the missing bytes
        ' before it reports HID_UART_READ_TIMED_OUT.
        Return If(numBytesRead = numBytesToRead, HID_UART_SUCCESS, HID_UART_READ_TIMED_OUT)
    End Function

    Public Function HidUart_Write(ByVal device As UInteger, ByVal buffer() As Byte, ByVal numBytesToWrite As UInteger, ByRef numBytesWritten As UInteger) As Integer
        numBytesWritten = 0
        If Not Opened(device) Then Return HID_UART_INVALID_HANDLE
        SyncLock HidUart.Device.Loopback
            For i As Integer = 0 To CInt(numBytesToWrite) - 1
                HidUart.Device.Loopback.Enqueue(buffer(i))
            Next
        End SyncLock
        ' WriteTimeout is ignored and every byte always counts as written in this stub, whereas
        ' the library sends the bytes out through the CP2110 and can report a write time-out when
        ' not all of them go out in time.
        numBytesWritten = numBytesToWrite
        Return HID_UART_SUCCESS
    End Function
End Module
