Imports System.Runtime.InteropServices
Public Class Win32
    'Define the needed windows messages and constants
    'We will not do what windows says not to do - 
    ' we will register for device notifications using a window handle
    Public Const DEVICE_NOTIFY_SERVICE_HANDLE As Integer = 1
    Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = 0
    ''' <summary>
    ''' May be ORed with DEVICE_NOTIFY_WINDOW_HANDLE; the filter's class GUID is then ignored.
    ''' </summary>
    Public Const DEVICE_NOTIFY_ALL_INTERFACE_CLASSES As Integer = 4
    Public Const SERVICE_CONTROL_STOP As Integer = 1
    Public Const SERVICE_CONTROL_DEVICEEVENT As Integer = 11
    Public Const SERVICE_CONTROL_SHUTDOWN As Integer = 5
    Public Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Public Const DBT_DEVTYP_HANDLE As Integer = 6
    ''' <summary>
    ''' These arrive as wParam of WM_DEVICECHANGE.
    ''' </summary>
    Public Const DBT_DEVICEARRIVAL As Integer = &H8000
    Public Const DBT_DEVICEQUERYREMOVE As Integer = &H8001
    Public Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    ''' <summary>
    ''' 537 is &amp;H219.
    ''' </summary>
    Public Const WM_DEVICECHANGE As Integer = 537
    'Define the structures
    ' we will use the device interface structure
    <StructLayout(LayoutKind.Sequential)> _
    Public Class DEV_BROADCAST_DEVICEINTERFACE
        Public dbcc_size As Integer
        Public dbcc_devicetype As Integer
        Public dbcc_reserved As Integer
        Public dbcc_classguid As Guid
        Public dbcc_name As Int16
    End Class
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Public Class DEV_BROADCAST_DEVICEINTERFACE_1
        Public dbcc_size As Integer
        Public dbcc_devicetype As Integer
        Public dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, ArraySubType:=UnmanagedType.U1, SizeConst:=16)> Public dbcc_classguid() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Public dbcc_name() As Char
    End Class
    ' the r=register and the unregister
    ' methods for doing this need diferent
    ' definitions of parameter 1 LPVOID as
    ' the service and windows both use
    ' window handles but in diferent ways.

    <StructLayout(LayoutKind.Sequential)> _
    Public Class DEV_BROADCAST_HDR
        Public dbch_size As Integer
        Public dbch_devicetype As Integer
        Public dbch_reserved As Integer
    End Class
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure DEV_BROADCAST_HANDLE
        Public dbch_size As Integer
        Public dbch_devicetype As Integer
        Public dbch_reserved As Integer
        Public dbch_handle As IntPtr
        Public dbch_hdevnotify As IntPtr
        Public dbch_eventguid As Guid
        Public dbch_nameoffset As Integer
        Public dbch_data As Byte
        Public dbch_data1 As Byte
    End Structure

    ''' <summary>
    ''' Returns IntPtr.Zero on failure; keep the non-zero handle for UnregisterDeviceNotification.
    ''' </summary>
    Public Declare Auto Function RegisterDeviceNotification Lib "user32.dll" (ByVal hRecipient As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As Integer) As IntPtr
    ''' <summary>
    ''' Zero means failure, as with a Win32 BOOL.
    ''' </summary>
    Public Declare Auto Function UnregisterDeviceNotification Lib "user32.dll" (ByVal hHandle As IntPtr) As UInt32
End Class
