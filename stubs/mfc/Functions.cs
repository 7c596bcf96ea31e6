// Declarations-only stand-in of the native MFC host of 003_HD32MTLoggerClient: the MFC, Win32, C
// run-time and the program's own native functions that the managed half calls, as extern
// declarations in the decompiler's pattern, with the parameter and return types of their call sites.
// The host is a 32-bit Windows program that cannot run here: nothing is implemented.

using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

internal partial class Module1
{
    private const string User32 = "user32.dll", Gdi32 = "gdi32.dll", Kernel32 = "kernel32.dll", OleAut32 = "oleaut32.dll",
        Shell32 = "shell32.dll", Ws2_32 = "ws2_32.dll", Crt = "msvcrt.dll", Mfc = "mfc140.dll";
    // The program's own native half, in its own image.
    private const string Native = "HD32MTLoggerClient.exe";

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AbortDoc(HDC__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AfxFindResourceHandle(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AfxFindResourceHandle(sbyte* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AfxFindResourceHandle(sbyte* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern byte* AfxGetModuleState();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern ATL.IAtlStringMgr* AfxGetStringManager();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void AfxSafeArrayInit(COleSafeArray* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void AfxThrowArchiveException(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void AfxThrowInvalidArgException();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void AfxThrowMemoryException();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void AfxThrowOleException(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AppendMenuA(int p0, uint p1, uint p2, sbyte* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CDialog_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDialog_OnCancel(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDialog_OnDestroy(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDialog_OnInitDialog(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDialog_OnOK(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgAlgorithm_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgBIP_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgDewPoint_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgDigitalIN_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDlgDump_DumpTable(CDlgDump* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgDump_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDlgDump_SaveListHeader(CDlgDump* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgETo_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgFormula_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgHD2003_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgHeatIndex_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgMODBUS_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgMODBUSslaveRTU_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgNTC_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgPT100_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgPhotometry_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgPsw_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgPulseFreq_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgRES2WDIV_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgRES4WDIV_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgRainGauges_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgSERIAL_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgSaturation_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgSelAdderPulses_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgTC_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgTimePeriod_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgUNI_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDlgWindChill_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CDllgSelPhotMeas_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CErrDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_CopyConstruct(COleDispatchDriver* p0, COleDispatchDriver* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CSimpleString_GetString(ATL.CSimpleString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CString_Compare(ATL.CString* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_Default(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_EnableWindow(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_EnableWindow(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_GetDlgItem(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_Invalidate(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_MessageBox(CWnd* p0, sbyte* p1, sbyte* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_OnCompareItem(CWnd* p0, int p1, tagCOMPAREITEMSTRUCT* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_ShowWindow(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_UpdateData(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseClipboard();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseHandle(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseHandle(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CopyFileA(sbyte* p0, sbyte* p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CopyRect(tagRECT* p0, tagRECT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* CreateBitmap(int p0, int p1, uint p2, uint p3, void* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CreateDirectoryA(sbyte* p0, _SECURITY_ATTRIBUTES* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* CreateFileA(sbyte* p0, uint p1, uint p2, int p3, uint p4, uint p5, int p6);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* CreatePalette(tagLOGPALETTE* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* CreatePen(int p0, int p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CreatePopupMenu();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* CreateSolidBrush(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DDV_MinMaxLong(CDataExchange* p0, int p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DDX_Check(CDataExchange* p0, int p1, int* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DDX_Control(CDataExchange* p0, int p1, CWnd* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DDX_Radio(CDataExchange* p0, int p1, int* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DDX_Text(CDataExchange* p0, int p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int DeleteFileA(sbyte* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* DlgAlarm_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Shell32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DragAcceptFiles(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int DrawTextA(HDC__* p0, sbyte* p1, int p2, tagRECT* p3, uint p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void EnableWindow(HWND__* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* ExtCreatePen(uint p0, uint p1, tagLOGBRUSH* p2, uint p3, uint* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GetClientRect(HWND__* p0, tagRECT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* GetClipboardData(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetDC(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetDCEx(int p0, HRGN__* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double GetDeviceCaps(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetDlgItem(HWND__* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetFocus();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetKeyState(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint GetLastError();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern HINSTANCE__* GetModuleHandleA(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetObjectA(int p0, int p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetObjectA(void* p0, int p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetParent(HWND__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetParent(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint GetSysColor(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetSystemMetrics(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint GetTextColor(HDC__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetTextMetricsA(HDC__* p0, tagTEXTMETRICA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GetWindowDC(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GetWindowRect(HWND__* p0, tagRECT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* GlobalLock(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int GlobalSize(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GlobalUnlock(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InflateRect(tagRECT* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InvalidateRect(HWND__* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InvalidateRect(HWND__* p0, void* p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InvalidateRect(int p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InvalidateRect(int p0, void* p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int IsRectEmpty(tagRECT* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int IsWindowVisible(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int IsZoomed(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int KillTimer(int p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* LoadBitmapA(int p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern HICON__* LoadIconA(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern HICON__* LoadIconA(int p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern HINSTANCE__* LoadLibraryA(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int LockWindowUpdate(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void MessageBeep(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int MoveFileA(sbyte* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int OpenClipboard(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int PatBlt(int p0, int p1, int p2, int p3, int p4, uint p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int PostMessageA(int p0, uint p1, uint p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int PtInRect(tagRECT* p0, tagPOINT p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int PurgeComm(int p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint RealizePalette(HDC__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int Rectangle(int p0, int p1, int p2, int p3, int p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int RedrawWindow(int p0, tagRECT* p1, HRGN__* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int RedrawWindow(int p0, int p1, int p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int ReleaseDC(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ScreenToClient(int p0, tagPOINT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(HWND__* p0, uint p1, uint p2, tagLVFINDINFOA* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(HWND__* p0, uint p1, uint p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(HWND__* p0, uint p1, uint p2, ushort p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, HICON__* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, tagMSG* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, sbyte* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, ushort p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SendMessageA(int p0, uint p1, uint p2, void* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SetCapture(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SetCommMask(int p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SetTimer(int p0, uint p1, uint p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int StretchBlt(int p0, int p1, int p2, int p3, int p4, HDC__* p5, int p6, int p7, int p8, int p9, uint p10);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SysFreeString(ushort* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SystemParametersInfoA(uint p0, uint p1, void* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int UnionRect(tagRECT* p0, tagRECT* p1, tagRECT* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void VariantClear(tagVARIANT* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int VariantTimeToSystemTime(double p0, _SYSTEMTIME* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ___CxxCallUnwindDelDtor(delegate*<void*, void> p0, void* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern tm* _gmtime64(long* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void _invalid_parameter_noinfo();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern long _time64(long* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* aabc();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* aabe(FRuler* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aabg(FRuler* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aabj();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aabz();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aacj();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aaco();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aacq(CLed* p0, CDC* p1, int p2, int p3, int p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aacr(CLed* p0, int p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aacs(CLed* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aacx(CPointsCollection* p0, double p1, double p2, int p3, int* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aadk(std.rd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aadu();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern SSinglePoint* aadv(std.xs* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aafa();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aafp(CPointViewBar* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aafx();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aagy();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aajv(XPaneInfo* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aajx(XPaneInfo* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaka(XPaneInfo* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* aakm();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aalr(ba* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aame(bb* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aams(CWnd* p0, tagRECT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaqc(CSerialWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aaqe(CSerialWnd* p0, sbyte* p1, HWND__* p2, uint p3, int p4, uint p5, uint p6);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aasz(ATL.aj* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatd(ATL.aj* p0, void* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aate(ATL.aj* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatf(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aath(ATL.aj* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint aatq(CArchive* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatr(CArchive* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint aats(CArchive* p0, void* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatt(CArchive* p0, void* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aatw(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatx(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aatz(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaua(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaua(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* aaud(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauf(ATL.at* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* aaup(ATL.at* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauq(CDocument* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* aaut();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauu(CWnd* p0, int p1, int p2, tagVARIANT* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauv(CWnd* p0, tagVARIANT p1, int* p2, int* p3, int* p4, int* p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauw(CWnd* p0, tagVARIANT p1, ushort** p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aaux(CWnd* p0, tagVARIANT p1, IDispatch** p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauy(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aauz(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aava(CComboBox* p0, int p1, ATL.aj* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aavd(CWnd* p0, ATL.aj* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aavf(CFormView* p0, tagMSG* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aavg(CGdiObject* p0, void* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aavp(CScrollView* p0, uint p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aavq(CView* p0, CPrintInfo* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aavu(CView* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aavv(CGdiObject* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* aawd();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aawe(CEdit* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aawh(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aawj(CDialog* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* aawk();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* aawn(std.aq* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte aawo(ATL.at* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern bool aawp(ATL.at* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aawt(CWnd* p0, tagMSG* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaxm(CToolTipCtrl* p0, sbyte* p1, CWnd* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CDC* aaxp(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CWnd* aaxq(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CWnd* aaxq(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaxt(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaxu(CWnd* p0, uint p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aayn(COleDispatchDriver* p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aayn(COleDispatchDriver* p0, int p1, int p2, int p3, void* p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aayn(COleDispatchDriver* p0, int p1, int p2, int p3, void* p4, void* p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aayp(COleDispatchDriver* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint aayr(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aaza(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aazd(CFrameWnd* p0, CMenu* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aazg(CStringArray* p0, int p1, ATL.aj* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aazh(CStringArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aazi(CSocket* p0, void* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aazt(CAsyncSocket* p0, uint p1, int p2, int p3, sbyte* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int aazu(CFrameWnd* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* abag();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abal(CListCtrl* p0, int p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abam(CListCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CImageList* aban(_IMAGELIST* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CImageList* aban(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CFont* abao(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abaq(CImageList* p0, uint p1, int p2, int p3, uint p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abar(CListCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abas(CListCtrl* p0, uint p1, tagRECT* p2, CWnd* p3, uint p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abat(CWnd* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abav(CListCtrl* p0, int p1, int p2, sbyte* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CItemData* abaw(CListCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abba(CDialog* p0, tagMSG* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbf(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbg(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abbh(CSocket* p0, void* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbi(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbj(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbm(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint abbs(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abbu(ATL.at* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abbx(COleDispatchDriver* p0, COleDispatchDriver* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abcb(COleVariant* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abch(HINSTANCE__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* abcs();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abcw(CFrameWnd* p0, CControlBar* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abcw(int p0, CControlBar* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abda(CFrameWnd* p0, int p1, sbyte* p2, uint p3, tagRECT* p4, CWnd* p5, int p6, uint p7, int p8);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abdg(CMenu* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abdi(int p0, CWnd* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abdo(CWnd* p0, int p1, sbyte* p2, uint p3, tagRECT* p4, CWnd* p5, uint p6, int p7);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* abds();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abdu(CWnd* p0, uint p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abdx(CPtrArray* p0, int p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abeb(CPtrArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abee(CWnd* p0, uint p1, sbyte* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abei(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abej(CControlBar* p0, tagWINDOWPOS* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* abeq();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aber(CPtrArray* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void abew(CControlBar* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* abfw(sbyte* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double ceil(double p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void @delete(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void @delete(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* kyi();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* kyw();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void kzp(bd* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int kzr(CDialog* p0, sbyte* p1, CWnd* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int lai(_SYSTEMTIME* p0, double* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* lbr();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRalriRiaDoc* lbs(CRalriRiaDoc* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* ldg();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRalriRiaView* ldh(CRalriRiaView* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int leu(std.el* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void lev(std.el* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* lhx();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Ws2_32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int listen(uint p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ljd(DlgResizeHelper* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CPen* lmw(CPen* p0, int p1, int p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void lvc(CButtonST* p0, CDC* p1, CRect* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void lxb(CCeXDib* p0, HDC__* p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int memcpy_s(void* p0, uint p1, void* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int memmove_s(void* p0, uint p1, void* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* @new(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Ws2_32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int shutdown(uint p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void* strchr(sbyte* p0, sbyte p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* wzc();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void wzl(CFocusEditCtrl* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CBrush* xac(CBrush* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* xbg();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* xbm();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* xcs();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* xea();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* xge();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CMainFrame* xgf(CMainFrame* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte xlw(CMainFrame* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte xme(CMainFrame* p0, float* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte xmj(CMainFrame* p0, float* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void xnl(sd* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void xvl(CItemData* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void xvm(CItemData* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int xyj(CReportCtrl* p0, int p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int xyk(CReportCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int xyl(CReportCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int xzo(CReportCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void xzs(tx* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void xzx(ty* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int yak(CListCtrl* p0, int p1, int p2, uint p3, sbyte* p4, int p5, uint p6, uint p7, int p8);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yba(CWnd* p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yba(int p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int ybj(CListCtrl* p0, int p1, int p2, sbyte* p3, int p4, int p5, int p6, int p7);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* ycy();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yeg();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yft();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yhi(CSelfPrgDlg* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yhq(CSelfPrgDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yhr(CSelfPrgDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yit(CSelfPrgDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int yiz(CSelfPrgDlg* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int yji(CTabCtrl* p0, uint p1, int p2, sbyte* p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ynl(bd* p0, int p1, CSocketServer* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* ynq();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ynz(CStaticDraw* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yoc(CStaticDraw* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yoj();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yqd();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yrp();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yrt(CTestOScopeDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yse(CTestOScopeDlg* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CToolBarImage* ytj(CToolBarImage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* ytn();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ytp(uint p0, CImageList* p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* yuh();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern nint yvh(std.vx* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void yvm(std.vw* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zbm();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zbz(CViewFileDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zeo();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zga();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zgc(WaitDumping* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zgh(WaitDumping* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zhp();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* ziw();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zkb();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zlo();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double* zlq(std.xj* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zmx(FOffScreen* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zne(FOffScreen* p0, int p1, int p2, byte p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CAxisPropertyPage* znw(CAxisPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zob();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* zoh(CGraphicsPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zop();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zoy(CGraphicsPropertyPage* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zpe();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zpm(xo* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zpn(xo* p0, int p1, CGraphProps* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zpz(CGraphProps* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zqh(CAxisProps* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zqs(CGraphComboBox* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zqu();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zri();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zrm(CGraphContainer* p0, uint p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zrn(CGraphContainer* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zrr(CGraphContainer* p0, CDC* p1, CRect* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* zrz(CGraphFrame* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zsd();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zuj();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zuq(CGraphPanel* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zva(CGraphPanel* p0, double p1, double p2, double p3, double p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double zvb(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double zvc(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double zvd(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double zve(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zvp(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* zwe(CGraphPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zwj();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* zys();
}
