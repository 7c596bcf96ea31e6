// Declarations-only stand-in of the native MFC host of 003_HD32MTLoggerClient: the MFC, Win32, C
// run-time and the program's own native functions that the managed half calls, as extern
// declarations in the decompiler's pattern, with the parameter and return types of their call
// sites. The host is a 32-bit Windows program that cannot run here: nothing is implemented.

using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

internal partial class Module1
{
    /// <summary>
    /// Binds managed method names to exports of the Windows system libraries, the C run-time, MFC
    /// and the program's own executable, each declaration naming its library through one of the
    /// constants declared here. The runtime resolves a declaration only on its first call, looking
    /// the export up by the method name unless an EntryPoint is given, so a missing library or name
    /// surfaces then, as DllNotFoundException or EntryPointNotFoundException, and not when the
    /// class loads. Overloads sharing a name all bind to that one export and differ only in how
    /// their arguments are marshalled.
    /// </summary>
    private const string User32 = "user32.dll", Gdi32 = "gdi32.dll", Kernel32 = "kernel32.dll", OleAut32 = "oleaut32.dll",
        Shell32 = "shell32.dll", Ws2_32 = "ws2_32.dll", Crt = "msvcrt.dll", Mfc = "mfc140.dll";
    // The program's own native half, in its own image.
    private const string Native = "HD32MTLoggerClient.exe";

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AbortDoc(HDC__* p0);

    /// <summary>
    /// The real MFC library exports its functions by ordinal only, with no readable names, so a
    /// lookup by a plain name such as AfxFindResourceHandle or any other Mfc entry here finds
    /// nothing in it.
    /// </summary>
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
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int AtlConvertSystemTimeToVariantTime(_SYSTEMTIME* p0, double* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* BasicString_CStr(std.basic_string* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CBrush* Brush_Construct(CBrush* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* C3DListCtrl_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CAboutDlg_GetThisMessageMap();

    /// <summary>
    /// In real MFC, CArchive::Read and the other Class_Method entries taking the object first are
    /// C++ member functions using thiscall, with the object pointer in ECX. These declarations keep
    /// the default stdcall of 32-bit Windows and pass that pointer as the first stack argument
    /// instead.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint CArchive_Read(CArchive* p0, void* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint CArchive_ReadCount(CArchive* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CArchive_Write(CArchive* p0, void* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CArchive_WriteCount(CArchive* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CAsyncSocket_Create(CAsyncSocket* p0, uint p1, int p2, int p3, sbyte* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CAsyncSocket_OnAccept(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CAsyncSocket_OnClose(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CAsyncSocket_OnConnect(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CAsyncSocket_OnReceive(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CAsyncSocket_OnSend(CAsyncSocket* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CAxisPropertyPage* CAxisPropertyPage_Construct(CAxisPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CAxisPropertyPage_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CButtonST_OnDrawBorder(CButtonST* p0, CDC* p1, CRect* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CCeXDib_Draw(CCeXDib* p0, HDC__* p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CControlBar_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CControlBar_OnDestroy(CControlBar* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CControlBar_OnWindowPosChanging(CControlBar* p0, tagWINDOWPOS* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CDialog_Create(CDialog* p0, sbyte* p1, CWnd* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CDialog_Destruct(CDialog* p0);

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
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CDialog_PreTranslateMessage(CDialog* p0, tagMSG* p1);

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
    public unsafe static extern AFX_MSGMAP* CDlgGPS_GetThisMessageMap();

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
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CDocument_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CDocument_OnNewDocument(CDocument* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CEdit_Destruct(CEdit* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CErrDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CFocusEditCtrl_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CFormView_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CFormView_PreTranslateMessage(CFormView* p0, tagMSG* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CFrameWnd_Create(CFrameWnd* p0, int p1, sbyte* p2, uint p3, tagRECT* p4, CWnd* p5, int p6, uint p7, int p8);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CFrameWnd_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CFrameWnd_PreCreateWindow(CFrameWnd* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CFrameWnd_ShowControlBar(CFrameWnd* p0, CControlBar* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CFrameWnd_ShowControlBar(int p0, CControlBar* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CGdiObject_Attach(CGdiObject* p0, void* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CGdiObject_DeleteObject(CGdiObject* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CFont* CGdiObject_FromHandle(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphComboBox_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphContainer_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphFrame_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphPanel_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphPropertyPage_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphSettingDataFile_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphTitlePrompt_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphWnd_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CGraphicsPropertyPage_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CHeaderCtrlEx_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CHeaderCtrlMy_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CImageList_Create(CImageList* p0, uint p1, int p2, int p3, uint p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CImageList* CImageList_FromHandle(_IMAGELIST* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CImageList* CImageList_FromHandle(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CItemData_DeleteColumn(CItemData* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CItemData_InsertColumn(CItemData* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CLed_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_Create(CListCtrl* p0, uint p1, tagRECT* p2, CWnd* p3, uint p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_GetCheck(CListCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CItemData* CListCtrl_GetItemData(CListCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_InsertItem(CListCtrl* p0, int p1, int p2, sbyte* p3, int p4, int p5, int p6, int p7);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_SetCheck(CListCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_SetItem(CListCtrl* p0, int p1, int p2, uint p3, sbyte* p4, int p5, uint p6, uint p7, int p8);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_SetItemState(CListCtrl* p0, int p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CListCtrl_SetItemText(CListCtrl* p0, int p1, int p2, sbyte* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CLoopPeriod_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CMainFrame* CMainFrame_Construct(CMainFrame* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CMainFrame_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte CMainFrame_GetToken(CMainFrame* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte CMainFrame_ParseAtom(CMainFrame* p0, float* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte CMainFrame_ParseExpression(CMainFrame* p0, float* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_Assign(COleDispatchDriver* p0, COleDispatchDriver* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_InvokeHelper(COleDispatchDriver* p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_InvokeHelper(COleDispatchDriver* p0, int p1, int p2, int p3, void* p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_InvokeHelper(COleDispatchDriver* p0, int p1, int p2, int p3, void* p4, void* p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleDispatchDriver_ReleaseDispatch(COleDispatchDriver* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void COleVariant_Assign(COleVariant* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CPlex_FreeDataChain(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CPointViewBar_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CPropertyPage_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CPtrArray_Destruct(CPtrArray* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CPtrArray_SetAtGrow(CPtrArray* p0, int p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CPtrArray_SetSize(CPtrArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CRalriRiaApp_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRalriRiaDoc* CRalriRiaDoc_Construct(CRalriRiaDoc* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CRalriRiaDoc_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRalriRiaView* CRalriRiaView_Construct(CRalriRiaView* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CRalriRiaView_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CReportCtrl_CompareItems(CReportCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CReportCtrl_ExamItemStates(CReportCtrl* p0, int p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CReportCtrl_GetFirstItem(CReportCtrl* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CReportCtrl_GetItemCount(CReportCtrl* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CScrollView_OnSize(CScrollView* p0, uint p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CSelDocToPrintDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CSelExcelInterval_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CSelfPrgDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CSerialWnd_Destruct(CSerialWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CSerialWnd_Open(CSerialWnd* p0, sbyte* p1, HWND__* p2, uint p3, int p4, uint p5, uint p6);

    /// <summary>
    /// CSimpleString is an ATL template defined wholly in headers, so the real MFC library has no
    /// export for GetAt, GetLength, GetString or IsEmpty. IsEmpty also returns a one-byte C++ bool,
    /// while the default marshalling of this bool return reads a four-byte Windows BOOL.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte CSimpleString_GetAt(ATL.CSimpleString* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CSimpleString_GetLength(ATL.CSimpleString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* CSimpleString_GetString(ATL.CSimpleString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern bool CSimpleString_IsEmpty(ATL.CSimpleString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CSizingControlBar_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CSocket_Receive(CSocket* p0, void* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CSocket_Send(CSocket* p0, void* p1, int p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CStaticDraw_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CStringArray_SetAtGrow(CStringArray* p0, int p1, ATL.CString* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CStringArray_SetSize(CStringArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CString_Assign(ATL.CString* p0, void* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CString_Compare(ATL.CString* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CString_Compare(ATL.CString* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CString_Construct(ATL.CString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CString_Destruct(ATL.CString* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CSxGroupBox_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CTestOScopeDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CToolBarImage_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CToolTipCtrl_UpdateTipText(CToolTipCtrl* p0, sbyte* p1, CWnd* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CTreeListCtrl_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CViewFileDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CView_DoPreparePrinting(CView* p0, CPrintInfo* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CView_PreCreateWindow(CView* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CWaitDownload_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CWaitExportingToExcelDlg_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CWaitMergeM_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* CWaitUpload_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWinApp_BeginWaitCursor(HINSTANCE__* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_Create(CWnd* p0, int p1, sbyte* p2, uint p3, tagRECT* p4, CWnd* p5, uint p6, int p7);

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
    public unsafe static extern CWnd* CWnd_FromHandle(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CWnd* CWnd_FromHandle(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_GetDlgCtrlID(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_GetDlgItem(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint CWnd_GetExStyle(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern uint CWnd_GetStyle(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* CWnd_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_GetWindowedChildCount(CWnd* p0);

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
    public unsafe static extern void CWnd_ModifyStyle(CWnd* p0, uint p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_MoveWindow(CWnd* p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_MoveWindow(int p0, int p1, int p2, int p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_OnCommand(CWnd* p0, uint p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_OnCompareItem(CWnd* p0, int p1, tagCOMPAREITEMSTRUCT* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_OnDestroy(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_OnSettingChange(CWnd* p0, uint p1, sbyte* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_PreCreateWindow(CWnd* p0, tagCREATESTRUCTA* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_PreSubclassWindow(CWnd* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_PreTranslateMessage(CWnd* p0, tagMSG* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_ScreenToClient(CWnd* p0, tagRECT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_SetWindowText(CWnd* p0, ATL.CString* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_ShowWindow(int p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CWnd_UpdateData(CWnd* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_accHitTest(CWnd* p0, int p1, int p2, tagVARIANT* p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_accLocation(CWnd* p0, tagVARIANT p1, int* p2, int* p3, int* p4, int* p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_get_accChild(CWnd* p0, tagVARIANT p1, IDispatch** p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CWnd_get_accName(CWnd* p0, tagVARIANT p1, ushort** p2);

    /// <summary>
    /// Win32 CloseClipboard returns a BOOL telling whether it succeeded; declared void here, that
    /// result is dropped.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseClipboard();

    /// <summary>
    /// Win32 CloseHandle returns a BOOL; with both overloads declared void, a failed close is not
    /// reported to the caller.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseHandle(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CloseHandle(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ComboBox_GetLBText(CComboBox* p0, int p1, ATL.CString* p2);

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

    /// <summary>
    /// The msvcrt functions, strpbrk among them, use cdecl, where the caller pops the arguments.
    /// These declarations keep the default stdcall of 32-bit Windows, where the callee is expected
    /// to do it.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt, EntryPoint = "strpbrk")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* CrtStrpbrk(sbyte* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int CtrlSizeList_Buynode(std.CtrlSizeList* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void CtrlSizeList_Tidy(std.CtrlSizeList* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CDC* DC_FromHandle(int p0);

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
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DataItemArray_SetSize(DataItemArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DeleteArray(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int DeleteFileA(sbyte* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* DlgAlarm_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DlgResizeHelper_OnSize(DlgResizeHelper* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double* DoubleAllocator_Allocate(std.DoubleAllocator* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void DoubleVector_Xlen();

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
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* FHRuler_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* FRuler_GetThisClass();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* FRuler_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* FVRuler_GetThisMessageMap();

    /// <summary>
    /// Win32 GetClientRect returns a BOOL, dropped here by the void declaration.
    /// </summary>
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

    /// <summary>
    /// In gdi32, GetDeviceCaps returns an int. This declaration reads a double result instead,
    /// which on 32-bit Windows comes from the floating-point register rather than from EAX, where
    /// the real value is returned.
    /// </summary>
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

    /// <summary>
    /// In user32, GetKeyState returns a 16-bit SHORT whose high bit marks a pressed key. Declared
    /// as int here, only the low 16 bits of the result carry that state.
    /// </summary>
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
    public unsafe static extern HINSTANCE__* GetModuleHandleA(sbyte* p0);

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

    /// <summary>
    /// Win32 GlobalUnlock returns a BOOL that also reflects whether the lock count reached zero;
    /// declared void here, it is discarded.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GlobalUnlock(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphComboBox_Destruct(CGraphComboBox* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphContainer_BroadcastMessage(CGraphContainer* p0, uint p1, void* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphContainer_DrawToDC(CGraphContainer* p0, CDC* p1, CRect* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphContainer_UpdateWindows(CGraphContainer* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* GraphFrame_Construct(CGraphFrame* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double GraphPanel_GetX1(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double GraphPanel_GetX2(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double GraphPanel_GetY1(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double GraphPanel_GetY2(CGraphPanel* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphPanel_Redraw(CGraphPanel* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphPanel_SetAxisRange(CGraphPanel* p0, double p1, double p2, double p3, double p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* GraphPropertyPage_Construct(CGraphPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphPropsArray_SetAtGrow(GraphPropsArray* p0, int p1, CGraphProps* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphPropsArray_SetSize(GraphPropsArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void GraphProps_SetColor(CGraphProps* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* GraphicsPropertyPage_Construct(CGraphicsPropertyPage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void InflateRect(tagRECT* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void IntArray_SetSize(IntArray* p0, int p1, int p2);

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
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void Led_DrawLed(CLed* p0, CDC* p1, int p2, int p3, int p4);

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
    public unsafe static extern HINSTANCE__* LoadLibraryA(sbyte* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int LockWindowUpdate(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int Menu_Attach(CMenu* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void MessageBeep(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Kernel32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int MoveFileA(sbyte* p0, sbyte* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* NewArray(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void OffScreen_SetPixel(FOffScreen* p0, int p1, int p2, byte p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int OpenClipboard(int p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void PaneInfoArray_SetSize(PaneInfoArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void PaneInfoMap_RemoveAll(PaneInfoMap* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int PatBlt(int p0, int p1, int p2, int p3, int p4, uint p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Mfc)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CPen* Pen_Construct(CPen* p0, int p1, int p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern SSinglePoint* PointAllocator_Allocate(std.PointAllocator* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void PointVector_Xlen();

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

    /// <summary>
    /// In Windows, Rectangle is a gdi32 export taking a device context and four coordinates and
    /// returning a BOOL. This declaration imports it from the program's own image instead.
    /// </summary>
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
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CObject* Ruler_Construct(FRuler* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void Ruler_Destruct(FRuler* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ScreenToClient(int p0, tagPOINT* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int SelfPrgDlg_CheckPage(CSelfPrgDlg* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SelfPrgDlg_RefreshPage(CSelfPrgDlg* p0, int p1);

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

    /// <summary>
    /// Win32 SetTimer returns the timer identifier, or zero on failure. Declared void here, neither
    /// is seen, so KillTimer can only be given an identifier the caller already chose.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SetTimer(int p0, uint p1, uint p2, int p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SocketServerArray_SetAtGrow(SocketServerArray* p0, int p1, CSocketServer* p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SocketServerArray_SetSize(SocketServerArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void StaticDraw_DrawPoint(CStaticDraw* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void StaticDraw_InvalidateCtrl(CStaticDraw* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Gdi32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int StretchBlt(int p0, int p1, int p2, int p3, int p4, HDC__* p5, int p6, int p7, int p8, int p9, uint p10);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void StringVector_Destruct(std.StringVector* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SysFreeString(ushort* p0);

    /// <summary>
    /// Win32 SystemParametersInfoA returns a BOOL telling whether the query or setting succeeded;
    /// the void declaration drops it.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void SystemParametersInfoA(uint p0, uint p1, void* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int TabCtrl_InsertItem(CTabCtrl* p0, uint p1, int p2, sbyte* p3, int p4, int p5);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* TablePage_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void TestOScopeDlg_SelectChannel(CTestOScopeDlg* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CToolBarImage* ToolBarImage_Construct(CToolBarImage* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void ToolBarImage_LoadImageList(uint p0, CImageList* p1, uint p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern nint TreeListInfoVector_At(std.TreeListInfoVector* p0, uint p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void UIntArray_SetSize(UIntArray* p0, int p1, int p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(User32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int UnionRect(tagRECT* p0, tagRECT* p1, tagRECT* p2);

    /// <summary>
    /// In oleaut32, VariantClear returns an HRESULT; declared void here, a failure such as a bad
    /// variant type is not reported.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void VariantClear(tagVARIANT* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(OleAut32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int VariantTimeToSystemTime(double p0, _SYSTEMTIME* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* WaitDumping_GetThisMessageMap();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void XPaneInfo_Construct(XPaneInfo* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void XPaneInfo_Destruct(XPaneInfo* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void XPaneInfo_SetMode(XPaneInfo* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern AFX_MSGMAP* XStatusBar_GetThisMessageMap();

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
    public unsafe static extern int aacx(CPointsCollection* p0, double p1, double p2, int p3, int* p4);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aadk(std.PointVector* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aafp(CPointViewBar* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern CRuntimeClass* aawk();

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void aazd(CFrameWnd* p0, CMenu* p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int abdi(int p0, CWnd* p1, uint p2);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern double ceil(double p0);

    /// <summary>
    /// msvcrt exports C++ operator delete only under its decorated name, not as delete, so a lookup
    /// by this name, for either overload, finds no export there.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void @delete(uint p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void @delete(void* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Ws2_32)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int listen(uint p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int memcpy_s(void* p0, uint p1, void* p2, uint p3);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Crt)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern int memmove_s(void* p0, uint p1, void* p2, uint p3);

    /// <summary>
    /// Like delete above, operator new is exported by msvcrt only under its decorated name, so the
    /// plain name new finds no export there.
    /// </summary>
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
    public unsafe static extern void wzl(CFocusEditCtrl* p0, sbyte* p1);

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
    public unsafe static extern void yrt(CTestOScopeDlg* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zbz(CViewFileDlg* p0);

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
    public unsafe static extern void zmx(FOffScreen* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zoy(CGraphicsPropertyPage* p0, int p1);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zqh(CAxisProps* p0);

    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport(Native)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void zvp(CGraphPanel* p0);
}
