/*
 * Binds dialog controls to members at fixed byte offsets and handles radio and check clicks for a
 * set of MFC dialogs, plus thin wrappers that send Win32 messages to the window handle stored at
 * offset 32 of an MFC window object. Each DoDataExchange maps control IDs to those offsets, and
 * each GetMessageMap returns the dialog's static message table. Several click handlers write a
 * member and then call UpdateData with 0, so DoDataExchange copies every member back into its
 * control; handlers without that call change only the member. CDlgMODBUS_Hide reads a combo box
 * selection and enables or disables nine pairs of controls to match. The members these handlers
 * touch are attached when the base OnInitDialog runs UpdateData(FALSE), so that call has to come
 * before any of them is used.
 */
using System.Runtime.InteropServices;

internal partial class Module1
{
    // 警報通知対話ダイアログクラス
    internal static unsafe void DlgAlarm_DoDataExchange(DlgAlarm* pThis, CDataExchange* pDX)
    {
        // Attaches thirteen controls to CWnd members, then exchanges four check boxes and two
        // radio groups. The check states live at 1280, 1284, 1288 and 1292, and the radio indexes
        // at 1348 and 1352.
        DDX_Control(pDX, 1054, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 232));
        DDX_Control(pDX, 1052, (CWnd*)((nint)pThis + 316));
        DDX_Control(pDX, 1055, (CWnd*)((nint)pThis + 432));
        DDX_Control(pDX, 1324, (CWnd*)((nint)pThis + 516));
        DDX_Control(pDX, 1053, (CWnd*)((nint)pThis + 600));
        DDX_Control(pDX, 1322, (CWnd*)((nint)pThis + 684));
        DDX_Control(pDX, 1061, (CWnd*)((nint)pThis + 768));
        DDX_Control(pDX, 1062, (CWnd*)((nint)pThis + 852));
        DDX_Control(pDX, 1064, (CWnd*)((nint)pThis + 936));
        DDX_Control(pDX, 1065, (CWnd*)((nint)pThis + 1020));
        DDX_Control(pDX, 1050, (CWnd*)((nint)pThis + 1104));
        DDX_Control(pDX, 1049, (CWnd*)((nint)pThis + 1192));
        DDX_Check(pDX, 1265, (int*)((nint)pThis + 1280));
        DDX_Check(pDX, 1266, (int*)((nint)pThis + 1284));
        // DDX_Radio treats the member as the zero-based index of the checked button in the group
        // that starts at the given ID, and -1 means none is checked. Control 1061 is also a CWnd
        // member at 768, and the start of the second group, 1064, is also one at 936.
        DDX_Radio(pDX, 1061, (int*)((nint)pThis + 1348));
        DDX_Radio(pDX, 1064, (int*)((nint)pThis + 1352));
        DDX_Check(pDX, 1267, (int*)((nint)pThis + 1288));
        DDX_Check(pDX, 1268, (int*)((nint)pThis + 1292));
    }

    /// <summary>
    /// Ignores pThis and returns the static table, so every DlgAlarm instance routes messages
    /// through the same map.
    /// </summary>
    internal static unsafe AFX_MSGMAP* DlgAlarm_GetMessageMap(DlgAlarm* pThis) => 
        DlgAlarm_GetThisMessageMap();

    internal static unsafe void DlgAlarm_OnActivateApp(DlgAlarm* pThis)
    {
    }

    /// <summary>
    /// Resets the int at 1344 to -1, then Invalidate marks the whole client area for a repaint.
    /// </summary>
    internal static unsafe void DlgAlarm_OnDisplayChange(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1344) = -1;
        CWnd_Invalidate((CWnd*)pThis);
    }

    /// <summary>
    /// Writes index 0 for the group starting at 1061. UpdateData(FALSE) then runs DoDataExchange in
    /// the load direction, which checks that button but also rewrites every other bound control
    /// from its member, so any edits not yet saved with UpdateData(TRUE) are replaced.
    /// </summary>
    internal static unsafe void DlgAlarm_OnRadio1(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1348) = 0;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void DlgAlarm_OnRadio2(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1348) = 1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    /// <summary>
    /// Radio3 and Radio4 do the same for the second group, whose index sits at 1352 and starts at
    /// button 1064.
    /// </summary>
    internal static unsafe void DlgAlarm_OnRadio3(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1352) = 0;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void DlgAlarm_OnRadio4(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1352) = 1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    /// <summary>
    /// Index -1 leaves no button of the 1061 group checked once UpdateData(FALSE) pushes it; Radio6
    /// does the same for the 1064 group.
    /// </summary>
    internal static unsafe void DlgAlarm_OnRadio5(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1348) = -1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void DlgAlarm_OnRadio6(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1352) = -1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    /// <summary>
    /// Flips the member of check box 1267: 1 becomes 0, and any other value, including 0 or the
    /// indeterminate 2, becomes 1. No UpdateData follows, so the box on screen is not changed here,
    /// and the next UpdateData(TRUE) overwrites this value from the control.
    /// </summary>
    internal static unsafe void DlgAlarm_OnRf_Dis(DlgAlarm* pThis)
    {
        *(int*)((nint)pThis + 1288) = (*(int*)((nint)pThis + 1288) != 1) ? 1 : 0;
    }

    /// <summary>
    /// Sends the edit's read-only message to the HWND held at offset 32: nonzero bReadOnly locks
    /// the text and zero unlocks it. The send's nonzero-on-success result is returned unchanged.
    /// </summary>
    internal static unsafe int CEdit_SetReadOnly(CEdit* pThis, int bReadOnly) => 
        SendMessageA(*(int*)((nint)pThis + 32), 207u, (uint)bReadOnly, 0);

    /// <summary>
    /// Exchanges nothing, so UpdateData on this dialog moves no data in either direction.
    /// </summary>
    internal static unsafe void CDlgAlgorithm_DoDataExchange(CDlgAlgorithm* pThis, CDataExchange* pDX)
    {
    }

    internal static unsafe AFX_MSGMAP* CDlgAlgorithm_GetMessageMap(CDlgAlgorithm* pThis) => 
        CDlgAlgorithm_GetThisMessageMap();

    /// <summary>
    /// Attaches five controls and exchanges three edit texts with CString members at 608, 612 and
    /// 616, which are 4 bytes apart because each ATL CString holds a single pointer in this layout.
    /// </summary>
    internal static unsafe void CDlgBIP_DoDataExchange(CDlgBIP* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1159, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 232));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 348));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 436));
        DDX_Control(pDX, 1198, (CWnd*)((nint)pThis + 524));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 608));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 612));
        DDX_Text(pDX, 1052, (ATL.CString*)((nint)pThis + 616));
    }

    internal static unsafe AFX_MSGMAP* CDlgBIP_GetMessageMap(CDlgBIP* pThis) => 
        CDlgBIP_GetThisMessageMap();

    /// <summary>
    /// Only requests a repaint; unlike the DlgAlarm handler, it resets no member first.
    /// </summary>
    internal static unsafe void CDlgBIP_OnDisplayChange(CDlgBIP* pThis)
    {
        CWnd_Invalidate((CWnd*)pThis);
    }

    /// <summary>
    /// Matches CDlgHeatIndex_DoDataExchange ID for ID and offset for offset: four controls from
    /// offset 120, and the texts of 1276 and 1217 at 620 and 624.
    /// </summary>
    internal static unsafe void CDlgDewPoint_DoDataExchange(CDlgDewPoint* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 120));
        DDX_Control(pDX, 1199, (CWnd*)((nint)pThis + 236));
        DDX_Control(pDX, 1195, (CWnd*)((nint)pThis + 320));
        DDX_Control(pDX, 1346, (CWnd*)((nint)pThis + 404));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 620));
        DDX_Text(pDX, 1217, (ATL.CString*)((nint)pThis + 624));
    }

    internal static unsafe AFX_MSGMAP* CDlgDewPoint_GetMessageMap(CDlgDewPoint* pThis) => 
        CDlgDewPoint_GetThisMessageMap();

    internal static unsafe void CDlgDigitalIN_DoDataExchange(CDlgDigitalIN* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1159, (CWnd*)((nint)pThis + 232));
        // DDX_Text into a CString accepts any text on save, so none of these three exchanges can
        // make UpdateData(TRUE) fail validation.
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 348));
        DDX_Text(pDX, 1052, (ATL.CString*)((nint)pThis + 352));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 356));
    }

    internal static unsafe AFX_MSGMAP* CDlgDigitalIN_GetMessageMap(CDlgDigitalIN* pThis) => 
        CDlgDigitalIN_GetThisMessageMap();

    internal static unsafe void CDlgDigitalIN_OnDisplayChange(CDlgDigitalIN* pThis)
    {
        CWnd_Invalidate((CWnd*)pThis);
    }

    internal static unsafe void CDlgDump_DoDataExchange(CDlgDump* pThis, CDataExchange* pDX)
    {
        // Attaches only control 1000, the object at offset 116, and moves no data.
        DDX_Control(pDX, 1000, (CWnd*)((nint)pThis + 116));
    }

    internal static unsafe AFX_MSGMAP* CDlgDump_GetMessageMap(CDlgDump* pThis) => 
        CDlgDump_GetThisMessageMap();

    internal static unsafe int CDlgDump_OnInitDialog(CDlgDump* pThis)
    {
        // The base call runs UpdateData(FALSE), which attaches control 1000 to its member, so
        // DumpTable below finds that control already backed by a window.
        CDialog_OnInitDialog((CDialog*)pThis);
        // The returned module state is not used.
        AfxGetModuleState();
        // Finds icon resource 730 of type 14, the standard group-icon type, in the module's
        // resource chain and loads it; the handle is kept at offset 300.
        HICON__* icon = LoadIconA(AfxFindResourceHandle((sbyte*)730, (sbyte*)14), (sbyte*)730);
        *(int*)((nint)pThis + 300) = (int)icon;
        // WM_SETICON with wParam 1 sets the large icon and with 0 the small one, so one handle
        // serves both. The second send reads the stored copy, which holds the same value.
        SendMessageA(*(int*)((nint)pThis + 32), 128u, 1u, (int)icon);
        SendMessageA(*(int*)((nint)pThis + 32), 128u, 0u, *(int*)((nint)pThis + 300));
        // Fills the table once at startup, passing 0.
        CDlgDump_DumpTable(pThis, 0);
        // Returning 1 lets Windows put focus on the first tab-stop control.
        return 1;
    }

    internal static unsafe void CDlgDump_OnDestroy(CDlgDump* pThis)
    {
        // Saves the header first because the parent gets WM_DESTROY before its children are
        // destroyed, so the list control can still answer queries at this point.
        CDlgDump_SaveListHeader(pThis);
        CDialog_OnDestroy((CDialog*)pThis);
    }

    /// <summary>
    /// Repaints on every sizing step and leaves lpRect untouched, so the dragged size is never
    /// limited here.
    /// </summary>
    internal static unsafe void Wnd_OnSizing(CWnd* pThis, uint nSide, tagRECT* lpRect)
    {
        CWnd_Invalidate(pThis);
    }

    /// <summary>
    /// A wParam mask of 0 applies dwNewStyle to all extended styles at once; the result is the
    /// previous extended style set.
    /// </summary>
    internal static unsafe uint CListCtrl_SetExtendedStyle(CListCtrl* pThis, uint dwNewStyle) => 
        (uint)SendMessageA(*(int*)((nint)pThis + 32), 4150u, 0u, (int)dwNewStyle);

    /// <summary>
    /// The item struct's address travels as an int, so, like the offset-32 HWND reads, this wrapper
    /// assumes 32-bit pointers. The header acts only on the fields flagged in the struct's mask.
    /// </summary>
    internal static unsafe int CHeaderCtrl_SetItem(CHeaderCtrl* pThis, int nPos, _HD_ITEMA* pHeaderItem) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4612u, (uint)nPos, (int)pHeaderItem);

    internal static unsafe int CHeaderCtrl_GetItem(CHeaderCtrl* pThis, int nPos, _HD_ITEMA* pHeaderItem) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4611u, (uint)nPos, (int)pHeaderItem);

    /// <summary>
    /// Returns the header's column count, or -1 if the message fails.
    /// </summary>
    internal static unsafe int CHeaderCtrl_GetItemCount(CHeaderCtrl* pThis) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4608u, 0u, 0);

    internal static unsafe void CWnd_SetFont(CWnd* pThis, CFont* pFont, int bRedraw)
    {
        // A null font sends handle 0, which puts the control back on the system default font;
        // otherwise the GDI handle at offset 4 of the CFont object is sent. bRedraw goes in
        // lParam, so a nonzero value repaints at once.
        int hFont = (pFont == null) ? 0 : *(int*)((nint)pFont + 4);
        SendMessageA(*(int*)((nint)pThis + 32), 48u, (uint)hFont, bRedraw);
    }

    /// <summary>
    /// cr is a COLORREF whose bits pass through the int cast unchanged; the result is nonzero on
    /// success.
    /// </summary>
    internal static unsafe int CListCtrl_SetTextColor(CListCtrl* pThis, uint cr) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4132u, 0u, (int)cr);

    internal static unsafe int CListCtrl_SetTextBkColor(CListCtrl* pThis, uint cr) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4134u, 0u, (int)cr);

    internal static unsafe int CListCtrl_SetBkColor(CListCtrl* pThis, uint cr) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4097u, 0u, (int)cr);

    /// <summary>
    /// Returns the width of column nCol in pixels, or 0 when the column does not exist.
    /// </summary>
    internal static unsafe int CListCtrl_GetColumnWidth(CListCtrl* pThis, int nCol) => 
        SendMessageA(*(int*)((nint)pThis + 32), 4125u, (uint)nCol, 0);

    /// <summary>
    /// Reports CDialog as the runtime base, so IsKindOf checks on this dialog walk up through
    /// CDialog.
    /// </summary>
    internal static unsafe CRuntimeClass* CDlgETo_GetBaseClass() => 
        CDialog_GetThisClass();

    /// <summary>
    /// Attaches fifteen controls, exchanges two edit texts at 1468 and 1472, and stores two radio
    /// indexes: the group starting at 1283 in 1480, and the group starting at 1176 in 1484.
    /// </summary>
    internal static unsafe void CDlgETo_DoDataExchange(CDlgETo* pThis, CDataExchange* pDX)
    {
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 1468));
        DDX_Control(pDX, 1159, (CWnd*)((nint)pThis + 240));
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 124));
        DDX_Control(pDX, 1283, (CWnd*)((nint)pThis + 1048));
        DDX_Control(pDX, 1284, (CWnd*)((nint)pThis + 1132));
        DDX_Control(pDX, 1176, (CWnd*)((nint)pThis + 1216));
        DDX_Control(pDX, 1177, (CWnd*)((nint)pThis + 1300));
        DDX_Control(pDX, 1048, (CWnd*)((nint)pThis + 1384));
        DDX_Control(pDX, 1195, (CWnd*)((nint)pThis + 328));
        DDX_Control(pDX, 1346, (CWnd*)((nint)pThis + 416));
        DDX_Control(pDX, 1196, (CWnd*)((nint)pThis + 504));
        DDX_Control(pDX, 1197, (CWnd*)((nint)pThis + 592));
        DDX_Control(pDX, 1358, (CWnd*)((nint)pThis + 680));
        DDX_Control(pDX, 1359, (CWnd*)((nint)pThis + 772));
        DDX_Control(pDX, 1360, (CWnd*)((nint)pThis + 864));
        DDX_Control(pDX, 1361, (CWnd*)((nint)pThis + 956));
        DDX_Text(pDX, 1217, (ATL.CString*)((nint)pThis + 1472));
        DDX_Radio(pDX, 1283, (int*)((nint)pThis + 1480));
        DDX_Radio(pDX, 1176, (int*)((nint)pThis + 1484));
    }

    internal static unsafe AFX_MSGMAP* CDlgETo_GetMessageMap(CDlgETo* pThis) => 
        CDlgETo_GetThisMessageMap();

    /// <summary>
    /// Sets the 1283 group's index without calling UpdateData, so only the member changes and the
    /// buttons are not refreshed. A later UpdateData(TRUE) reads the index back from whichever
    /// button is checked.
    /// </summary>
    internal static unsafe void CDlgETo_OnRadio1(CDlgETo* pThis)
    {
        *(int*)((nint)pThis + 1480) = 0;
    }

    internal static unsafe void CDlgETo_OnRadio2(CDlgETo* pThis)
    {
        *(int*)((nint)pThis + 1480) = 1;
    }

    internal static unsafe void CDlgETo_OnRadio3(CDlgETo* pThis)
    {
        *(int*)((nint)pThis + 1484) = 0;
    }

    internal static unsafe void CDlgETo_OnRadio4(CDlgETo* pThis)
    {
        *(int*)((nint)pThis + 1484) = 1;
    }

    /// <summary>
    /// Index 2 stands for the third button of the group starting at 1176 when DDX_Radio next pushes
    /// the value.
    /// </summary>
    internal static unsafe void CDlgETo_OnRadio5(CDlgETo* pThis)
    {
        *(int*)((nint)pThis + 1484) = 2;
    }

    internal static unsafe CRuntimeClass* CDlgFormula_GetBaseClass() => 
        CDialog_GetThisClass();

    /// <summary>
    /// Exchanges four edit texts with CStrings at 352 to 364, spaced 4 bytes apart, and attaches
    /// control 1061 last at 372.
    /// </summary>
    internal static unsafe void CDlgFormula_DoDataExchange(CDlgFormula* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1159, (CWnd*)((nint)pThis + 236));
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 120));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 352));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 356));
        DDX_Text(pDX, 1217, (ATL.CString*)((nint)pThis + 360));
        DDX_Text(pDX, 1218, (ATL.CString*)((nint)pThis + 364));
        DDX_Control(pDX, 1061, (CWnd*)((nint)pThis + 372));
    }

    internal static unsafe AFX_MSGMAP* CDlgFormula_GetMessageMap(CDlgFormula* pThis) => 
        CDlgFormula_GetThisMessageMap();

    internal static unsafe void CDlgFormula_OnDC(CDlgFormula* pThis)
    {
    }

    internal static unsafe void CDlgFormula_OnDisplayChange(CDlgFormula* pThis)
    {
    }

    /// <summary>
    /// Marshals the result as one byte: 1 for true, 0 for false.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool CString_NotEqual(ATL.CString* str1, ATL.CString* str2)
    {
        // Compares str1 with str2's character buffer using CString's case-sensitive Compare and
        // treats any nonzero result as unequal, so "abc" and "ABC" count as different.
        return CString_Compare(str1, CSimpleString_GetString((ATL.CSimpleString*)str2)) != 0;
    }

    /// <summary>
    /// Passes all four arguments unchanged and returns the ID of the button the user chose.
    /// </summary>
    internal static unsafe int CWnd_MessageBoxA(CWnd* pThis, sbyte* lpszText, sbyte* lpszCaption, uint nType) => 
        CWnd_MessageBox(pThis, lpszText, lpszCaption, nType);

    /// <summary>
    /// Attaches controls and exchanges texts and two radio groups: the group starting at 1283 in
    /// 3552, and the group starting at 1291 in 3576. IDs 1160 to 1168 and 1278 to 1298 also appear
    /// in the MODBUS exchange, at different offsets.
    /// </summary>
    internal static unsafe void CDlgHD2003_DoDataExchange(CDlgHD2003* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1053, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1058, (CWnd*)((nint)pThis + 200));
        DDX_Control(pDX, 1057, (CWnd*)((nint)pThis + 284));
        DDX_Control(pDX, 1056, (CWnd*)((nint)pThis + 368));
        DDX_Control(pDX, 1055, (CWnd*)((nint)pThis + 452));
        DDX_Control(pDX, 1054, (CWnd*)((nint)pThis + 536));
        DDX_Control(pDX, 1168, (CWnd*)((nint)pThis + 620));
        DDX_Control(pDX, 1167, (CWnd*)((nint)pThis + 736));
        DDX_Control(pDX, 1166, (CWnd*)((nint)pThis + 852));
        DDX_Control(pDX, 1165, (CWnd*)((nint)pThis + 968));
        DDX_Control(pDX, 1164, (CWnd*)((nint)pThis + 1084));
        DDX_Control(pDX, 1163, (CWnd*)((nint)pThis + 1200));
        DDX_Control(pDX, 1162, (CWnd*)((nint)pThis + 1316));
        DDX_Control(pDX, 1161, (CWnd*)((nint)pThis + 1432));
        DDX_Control(pDX, 1160, (CWnd*)((nint)pThis + 1548));
        DDX_Control(pDX, 1298, (CWnd*)((nint)pThis + 1664));
        DDX_Control(pDX, 1288, (CWnd*)((nint)pThis + 1780));
        DDX_Control(pDX, 1287, (CWnd*)((nint)pThis + 1896));
        DDX_Control(pDX, 1286, (CWnd*)((nint)pThis + 2012));
        DDX_Control(pDX, 1285, (CWnd*)((nint)pThis + 2128));
        DDX_Control(pDX, 1282, (CWnd*)((nint)pThis + 2244));
        DDX_Control(pDX, 1281, (CWnd*)((nint)pThis + 2360));
        DDX_Control(pDX, 1280, (CWnd*)((nint)pThis + 2476));
        DDX_Control(pDX, 1279, (CWnd*)((nint)pThis + 2592));
        DDX_Control(pDX, 1278, (CWnd*)((nint)pThis + 2708));
        DDX_Control(pDX, 1297, (CWnd*)((nint)pThis + 2824));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 2940));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 3028));
        DDX_Control(pDX, 1294, (CWnd*)((nint)pThis + 3116));
        DDX_Control(pDX, 1283, (CWnd*)((nint)pThis + 3200));
        DDX_Control(pDX, 1284, (CWnd*)((nint)pThis + 3284));
        DDX_Control(pDX, 1052, (CWnd*)((nint)pThis + 3368));
        DDX_Control(pDX, 1293, (CWnd*)((nint)pThis + 3452));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 3536));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 3548));
        DDX_Radio(pDX, 1283, (int*)((nint)pThis + 3552));
        DDX_Text(pDX, 1299, (ATL.CString*)((nint)pThis + 3568));
        DDX_Text(pDX, 1300, (ATL.CString*)((nint)pThis + 3572));
        DDX_Radio(pDX, 1291, (int*)((nint)pThis + 3576));
        DDX_Text(pDX, 1314, (ATL.CString*)((nint)pThis + 3580));
        DDX_Text(pDX, 1315, (ATL.CString*)((nint)pThis + 3584));
        DDX_Text(pDX, 1316, (ATL.CString*)((nint)pThis + 3588));
        DDX_Control(pDX, 1062, (CWnd*)((nint)pThis + 3652));
    }

    internal static unsafe AFX_MSGMAP* CDlgHD2003_GetMessageMap(CDlgHD2003* pThis) => 
        CDlgHD2003_GetThisMessageMap();

    internal static unsafe void CDlgHD2003_OnDisplayChange(CDlgHD2003* pThis)
    {
        CWnd_Invalidate((CWnd*)pThis);
    }

    /// <summary>
    /// Writes index 0 for the 1283 group and pushes it with UpdateData(FALSE), which also reloads
    /// every other bound control from its member; OnRadio2 does the same with index 1.
    /// </summary>
    internal static unsafe void CDlgHD2003_OnRadio1(CDlgHD2003* pThis)
    {
        *(int*)((nint)pThis + 3552) = 0;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void CDlgHD2003_OnRadio2(CDlgHD2003* pThis)
    {
        *(int*)((nint)pThis + 3552) = 1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void CDlgHD2003_CheckControls(CDlgHD2003* pThis)
    {
    }

    internal static unsafe CRuntimeClass* CDlgHeatIndex_GetBaseClass() => 
        CDialog_GetThisClass();

    internal static unsafe void CDlgHeatIndex_DoDataExchange(CDlgHeatIndex* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 120));
        DDX_Control(pDX, 1199, (CWnd*)((nint)pThis + 236));
        DDX_Control(pDX, 1195, (CWnd*)((nint)pThis + 320));
        DDX_Control(pDX, 1346, (CWnd*)((nint)pThis + 404));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 620));
        DDX_Text(pDX, 1217, (ATL.CString*)((nint)pThis + 624));
    }

    internal static unsafe AFX_MSGMAP* CDlgHeatIndex_GetMessageMap(CDlgHeatIndex* pThis) => 
        CDlgHeatIndex_GetThisMessageMap();

    /// <summary>
    /// The controls 1160 to 1168, at offsets 1160 down to 232, and 1278 to 1288, at offsets 2320
    /// down to 1392, form the nine pairs CDlgMODBUS_Hide toggles. Controls 1297 and 1298 are
    /// attached but belong to no pair.
    /// </summary>
    internal static unsafe void CDlgMODBUS_DoDataExchange(CDlgMODBUS* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1362, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1168, (CWnd*)((nint)pThis + 232));
        DDX_Control(pDX, 1167, (CWnd*)((nint)pThis + 348));
        DDX_Control(pDX, 1166, (CWnd*)((nint)pThis + 464));
        DDX_Control(pDX, 1165, (CWnd*)((nint)pThis + 580));
        DDX_Control(pDX, 1164, (CWnd*)((nint)pThis + 696));
        DDX_Control(pDX, 1163, (CWnd*)((nint)pThis + 812));
        DDX_Control(pDX, 1162, (CWnd*)((nint)pThis + 928));
        DDX_Control(pDX, 1161, (CWnd*)((nint)pThis + 1044));
        DDX_Control(pDX, 1160, (CWnd*)((nint)pThis + 1160));
        DDX_Control(pDX, 1298, (CWnd*)((nint)pThis + 1276));
        DDX_Control(pDX, 1288, (CWnd*)((nint)pThis + 1392));
        DDX_Control(pDX, 1287, (CWnd*)((nint)pThis + 1508));
        DDX_Control(pDX, 1286, (CWnd*)((nint)pThis + 1624));
        DDX_Control(pDX, 1285, (CWnd*)((nint)pThis + 1740));
        DDX_Control(pDX, 1282, (CWnd*)((nint)pThis + 1856));
        DDX_Control(pDX, 1281, (CWnd*)((nint)pThis + 1972));
        DDX_Control(pDX, 1280, (CWnd*)((nint)pThis + 2088));
        DDX_Control(pDX, 1279, (CWnd*)((nint)pThis + 2204));
        DDX_Control(pDX, 1278, (CWnd*)((nint)pThis + 2320));
        DDX_Control(pDX, 1297, (CWnd*)((nint)pThis + 2436));
        DDX_Control(pDX, 1294, (CWnd*)((nint)pThis + 2668));
        DDX_Control(pDX, 1052, (CWnd*)((nint)pThis + 2752));
        DDX_Control(pDX, 1293, (CWnd*)((nint)pThis + 2836));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 2920));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 2932));
        DDX_Control(pDX, 1064, (CWnd*)((nint)pThis + 3024));
        DDX_Control(pDX, 1062, (CWnd*)((nint)pThis + 3108));
        DDX_Control(pDX, 1065, (CWnd*)((nint)pThis + 3192));
        DDX_Control(pDX, 1066, (CWnd*)((nint)pThis + 3276));
        DDX_Control(pDX, 1061, (CWnd*)((nint)pThis + 2552));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 3532));
        DDX_Control(pDX, 1283, (CWnd*)((nint)pThis + 3360));
        DDX_Control(pDX, 1284, (CWnd*)((nint)pThis + 3444));
        // The group starting at 1283 keeps its index in 3528, which OnRadioS and OnRadioL set.
        DDX_Radio(pDX, 1283, (int*)((nint)pThis + 3528));
    }

    internal static unsafe AFX_MSGMAP* CDlgMODBUS_GetMessageMap(CDlgMODBUS* pThis) => 
        CDlgMODBUS_GetThisMessageMap();

    internal static unsafe void CDlgMODBUS_OnDisplayChange(CDlgMODBUS* pThis)
    {
        CWnd_Invalidate((CWnd*)pThis);
    }

    internal static unsafe void CDlgMODBUS_CheckControls(CDlgMODBUS* pThis)
    {
    }

    /// <summary>
    /// The current selection is read from the combo box with id 1052, whose CWnd sits at offset
    /// 2752, so its HWND is at offset 2784. CB_GETCURSEL returns -1 when nothing is selected, so
    /// count ranges from 0 upward.
    /// </summary>
    internal static unsafe void CDlgMODBUS_Hide(CDlgMODBUS* pThis)
    {
        int count = SendMessageA(*(int*)((nint)pThis + 2784), 327u, 0u, 0) + 1;
        // The disable pass runs only when count is 9 or less, that is for selections -1 to 8; a
        // selection of 9 or higher disables nothing.
        if (count + 1 <= 10)
        {
            // slot starts at the selection, so pairs from the selection through 8 are disabled;
            // for example, selection 3 disables pairs 3 to 8. With no selection, slot starts at
            // -1, which matches no case, and then walks 0 to 8, so every pair is disabled.
            int slot = count - 1;
            do
            {
                switch (slot)
                {
                    // Pair 0 joins control 1278 with 1160, and each later case moves one step up
                    // both sets, ending with 1288 and 1168 in case 8.
                    case 0:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 2320), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1160), 0);
                        break;

                    case 1:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 2204), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1044), 0);
                        break;

                    case 2:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 2088), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 928), 0);
                        break;

                    case 3:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1972), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 812), 0);
                        break;

                    case 4:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1856), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 696), 0);
                        break;

                    case 5:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1740), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 580), 0);
                        break;

                    case 6:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1624), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 464), 0);
                        break;

                    case 7:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1508), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 348), 0);
                        break;

                    case 8:
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 1392), 0);
                        CWnd_EnableWindow((CWnd*)((nint)pThis + 232), 0);
                        break;
                }
                slot++;
            }
            while (slot <= 8);
        }
        // A selection of 0 (count 1) leaves every pair disabled. Otherwise pairs 0 to count-2 are
        // re-enabled. For example, selection 3 gives count 4 and enables cases 0, 1 and 2, which is
        // three pairs.
        if (count != 1)
        {
            // UpdateData(FALSE) runs before and after the enable pass, so every bound control is
            // reloaded from its member each time.
            CWnd_UpdateData((CWnd*)pThis, 0);
            int index = 2;
            // With no selection (count 0), this loop is skipped but both UpdateData calls still
            // run.
            if (2 <= count)
            {
                // index - 2 covers pairs 0 to count-2, the pairs below the selection, so for
                // selections 1 to 8 every pair ends up decided once. Selection 12 gives count 13:
                // cases 0 to 8 enable all pairs, and index values 11 to 13 match no case.
                do
                {
                    switch (index - 2)
                    {
                        case 0:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 2320), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1160), 1);
                            break;

                        case 1:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 2204), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1044), 1);
                            break;

                        case 2:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 2088), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 928), 1);
                            break;

                        case 3:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1972), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 812), 1);
                            break;

                        case 4:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1856), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 696), 1);
                            break;

                        case 5:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1740), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 580), 1);
                            break;

                        case 6:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1624), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 464), 1);
                            break;

                        case 7:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1508), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 348), 1);
                            break;

                        case 8:
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 1392), 1);
                            CWnd_EnableWindow((CWnd*)((nint)pThis + 232), 1);
                            break;
                    }
                    index++;
                }
                while (index <= count);
            }
            CWnd_UpdateData((CWnd*)pThis, 0);
        }
    }

    internal static unsafe void CDlgMODBUS_OnRadioR(CDlgMODBUS* pThis)
    {
    }

    /// <summary>
    /// Writes index 0 for the 1283 group and pushes it to the buttons; OnRadioL writes 1 the same
    /// way.
    /// </summary>
    internal static unsafe void CDlgMODBUS_OnRadioS(CDlgMODBUS* pThis)
    {
        *(int*)((nint)pThis + 3528) = 0;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void CDlgMODBUS_OnRadioL(CDlgMODBUS* pThis)
    {
        *(int*)((nint)pThis + 3528) = 1;
        CWnd_UpdateData((CWnd*)pThis, 0);
    }

    internal static unsafe void CEdit_SetLimitText(CEdit* pThis, uint nMax)
    {
        // nMax is the maximum character count; 0 gives the edit its largest limit rather than zero
        // characters. The send's result is discarded.
        SendMessageA(*(int*)((nint)pThis + 32), 197u, nMax, 0);
    }

    internal static unsafe CRuntimeClass* CDlgMODBUSslaveRTU_GetBaseClass() => 
        CDialog_GetThisClass();

    /// <summary>
    /// Reuses the MODBUS dialog's IDs 1362, 1294, 1052, 1061 to 1066 and the texts 1276 and 1216,
    /// but at its own offsets. Control 1061 sits at 232, between 1362 and 1294, even though it is
    /// attached last.
    /// </summary>
    internal static unsafe void CDlgMODBUSslaveRTU_DoDataExchange(CDlgMODBUSslaveRTU* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1362, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1294, (CWnd*)((nint)pThis + 348));
        DDX_Control(pDX, 1052, (CWnd*)((nint)pThis + 432));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 600));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 612));
        DDX_Control(pDX, 1064, (CWnd*)((nint)pThis + 656));
        DDX_Control(pDX, 1062, (CWnd*)((nint)pThis + 740));
        DDX_Control(pDX, 1065, (CWnd*)((nint)pThis + 824));
        DDX_Control(pDX, 1066, (CWnd*)((nint)pThis + 908));
        DDX_Control(pDX, 1061, (CWnd*)((nint)pThis + 232));
    }

    internal static unsafe AFX_MSGMAP* CDlgMODBUSslaveRTU_GetMessageMap(CDlgMODBUSslaveRTU* pThis) => 
        CDlgMODBUSslaveRTU_GetThisMessageMap();

    /// <summary>
    /// Attaches seven controls and exchanges four edit texts with CStrings at 752 to 764.
    /// </summary>
    internal static unsafe void CDlgNTC_DoDataExchange(CDlgNTC* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1056, (CWnd*)((nint)pThis + 232));
        DDX_Control(pDX, 1199, (CWnd*)((nint)pThis + 320));
        DDX_Control(pDX, 1055, (CWnd*)((nint)pThis + 404));
        DDX_Control(pDX, 1198, (CWnd*)((nint)pThis + 492));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 576));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 664));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 752));
        DDX_Text(pDX, 1052, (ATL.CString*)((nint)pThis + 756));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 760));
        DDX_Text(pDX, 1054, (ATL.CString*)((nint)pThis + 764));
    }

    internal static unsafe AFX_MSGMAP* CDlgNTC_GetMessageMap(CDlgNTC* pThis) => 
        CDlgNTC_GetThisMessageMap();

    internal static unsafe void CDlgNTC_OnDisplayChange(CDlgNTC* pThis)
    {
    }

    /// <summary>
    /// Attaches eight controls and exchanges four edit texts; 1054's text sits at 960, after
    /// control 1303 at 872.
    /// </summary>
    internal static unsafe void CDlgPhotometry_DoDataExchange(CDlgPhotometry* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1292, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1285, (CWnd*)((nint)pThis + 200));
        DDX_Control(pDX, 1304, (CWnd*)((nint)pThis + 284));
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 484));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 600));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 688));
        DDX_Control(pDX, 1198, (CWnd*)((nint)pThis + 776));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 860));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 864));
        DDX_Text(pDX, 1052, (ATL.CString*)((nint)pThis + 868));
        DDX_Control(pDX, 1303, (CWnd*)((nint)pThis + 872));
        DDX_Text(pDX, 1054, (ATL.CString*)((nint)pThis + 960));
    }

    internal static unsafe AFX_MSGMAP* CDlgPhotometry_GetMessageMap(CDlgPhotometry* pThis) => 
        CDlgPhotometry_GetThisMessageMap();

    internal static unsafe void CDlgPhotometry_OnDisplayChange(CDlgPhotometry* pThis)
    {
        CWnd_Invalidate((CWnd*)pThis);
    }

    internal static unsafe void CDlgPhotometry_OnDC(CDlgPhotometry* pThis)
    {
    }

    internal static unsafe void CDlgPhotometry_OnDTE2(CDlgPhotometry* pThis)
    {
    }

    internal static unsafe CRuntimeClass* CDlgPsw_GetBaseClass() => 
        CDialog_GetThisClass();

    internal static unsafe void CDlgPsw_DoDataExchange(CDlgPsw* pThis, CDataExchange* pDX)
    {
        // Attaches controls 1344, 1346 and 1347 and keeps check box 1348's state in 408, the value
        // that OnCheck1 toggles and OnInitDialog clears.
        DDX_Control(pDX, 1344, (CWnd*)((nint)pThis + 120));
        DDX_Control(pDX, 1346, (CWnd*)((nint)pThis + 216));
        DDX_Control(pDX, 1347, (CWnd*)((nint)pThis + 312));
        DDX_Check(pDX, 1348, (int*)((nint)pThis + 408));
    }

    internal static unsafe AFX_MSGMAP* CDlgPsw_GetMessageMap(CDlgPsw* pThis) => 
        CDlgPsw_GetThisMessageMap();

    internal static unsafe int CDlgPsw_OnInitDialog(CDlgPsw* pThis)
    {
        // The base call comes first so that DDX_Control has attached the members at 216 and 312
        // before EnableWindow uses them.
        CDialog_OnInitDialog((CDialog*)pThis);
        AfxGetModuleState();
        // Loads icon resource 801 the same way as the dump dialog and keeps the handle at offset
        // 116, just before the first attached control at 120.
        HICON__* icon = LoadIconA(AfxFindResourceHandle((sbyte*)801, (sbyte*)14), (sbyte*)801);
        *(int*)((nint)pThis + 116) = (int)icon;
        SendMessageA(*(int*)((nint)pThis + 32), 128u, 1u, (int)icon);
        SendMessageA(*(int*)((nint)pThis + 32), 128u, 0u, *(int*)((nint)pThis + 116));
        *(int*)((nint)pThis + 408) = 0;
        // The dialog starts unchecked with both controls disabled, and UpdateData(FALSE) then
        // clears the box on screen to match the zeroed member.
        CWnd_EnableWindow((CWnd*)((nint)pThis + 216), 0);
        CWnd_EnableWindow((CWnd*)((nint)pThis + 312), 0);
        CWnd_UpdateData((CWnd*)pThis, 0);
        return 1;
    }

    internal static unsafe void CDlgPsw_OnDestroy(CDlgPsw* pThis)
    {
    }

    internal static unsafe void CDlgPsw_OnAutoDcOff(CDlgPsw* pThis)
    {
    }

    internal static unsafe void CDlgPsw_OnCheck1(CDlgPsw* pThis)
    {
        // Any nonzero value, including the indeterminate 2, counts as checked and becomes 0, so
        // the two controls are enabled only while the member is 1. No UpdateData call follows, so
        // the box is not refreshed from the member here.
        if (*(int*)((nint)pThis + 408) == 0)
        {
            *(int*)((nint)pThis + 408) = 1;
            CWnd_EnableWindow((CWnd*)((nint)pThis + 216), 1);
            CWnd_EnableWindow((CWnd*)((nint)pThis + 312), 1);
        }
        else
        {
            *(int*)((nint)pThis + 408) = 0;
            CWnd_EnableWindow((CWnd*)((nint)pThis + 216), 0);
            CWnd_EnableWindow((CWnd*)((nint)pThis + 312), 0);
        }
    }

    /// <summary>
    /// Attaches eight controls and exchanges four edit texts plus the radio group starting at 1283,
    /// whose index sits at 840. Neither OnRadio1 nor OnRadio2 writes that index.
    /// </summary>
    internal static unsafe void CDlgPT100_DoDataExchange(CDlgPT100* pThis, CDataExchange* pDX)
    {
        DDX_Control(pDX, 1277, (CWnd*)((nint)pThis + 116));
        DDX_Control(pDX, 1199, (CWnd*)((nint)pThis + 232));
        DDX_Control(pDX, 1287, (CWnd*)((nint)pThis + 316));
        DDX_Control(pDX, 1283, (CWnd*)((nint)pThis + 400));
        DDX_Control(pDX, 1284, (CWnd*)((nint)pThis + 484));
        DDX_Control(pDX, 1198, (CWnd*)((nint)pThis + 568));
        DDX_Control(pDX, 1051, (CWnd*)((nint)pThis + 652));
        DDX_Control(pDX, 1220, (CWnd*)((nint)pThis + 740));
        DDX_Text(pDX, 1276, (ATL.CString*)((nint)pThis + 828));
        DDX_Text(pDX, 1052, (ATL.CString*)((nint)pThis + 832));
        DDX_Text(pDX, 1216, (ATL.CString*)((nint)pThis + 836));
        DDX_Radio(pDX, 1283, (int*)((nint)pThis + 840));
        DDX_Text(pDX, 1308, (ATL.CString*)((nint)pThis + 848));
    }

    internal static unsafe AFX_MSGMAP* CDlgPT100_GetMessageMap(CDlgPT100* pThis) => 
        CDlgPT100_GetThisMessageMap();

    internal static unsafe void CDlgPT100_OnRadio1(CDlgPT100* pThis)
    {
    }

    internal static unsafe void CDlgPT100_OnRadio2(CDlgPT100* pThis)
    {
    }
}
