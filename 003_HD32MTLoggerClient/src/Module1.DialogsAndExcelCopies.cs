/*
 * Provides the MFC data-exchange bindings and message handlers for a set of measurement dialogs,
 * plus copy constructors for a family of automation dispatch wrappers. Each DoDataExchange ties
 * dialog control IDs to member objects and values stored at fixed byte offsets inside the dialog
 * object. MFC calls DoDataExchange from UpdateData, so a handler that changes a member and then
 * calls UpdateData with 0 pushes that value back into the controls. In the two selection dialogs,
 * OnInitDialog resets a radio index to 0, the radio handlers store the clicked index, and OK or
 * close writes a one-byte confirmation flag before the dialog ends. Each copy constructor
 * copy-constructs only the COleDispatchDriver base and returns the same pointer.
 */
using System.Runtime.CompilerServices;

internal partial class Module1
{
	/// <summary>
	/// Binds the pulse/frequency dialog's controls, texts, radio group and lock check box.
	/// </summary>
	internal static unsafe void CDlgPulseFreq_DoDataExchange(CDlgPulseFreq* self, CDataExchange* pDX)
	{
		// DDX_Control attaches the member window object at each offset to the dialog control with
		// that ID. MFC subclasses the control only on the first exchange, when the member has no
		// window yet, so later UpdateData calls leave the attachment in place. The offsets must
		// match CDlgPulseFreq's member layout exactly, because the pointer casts do no checking.
		DDX_Control(pDX, 1159, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 232));
		DDX_Control(pDX, 1053, (CWnd*)((nint)self + 348));
		DDX_Control(pDX, 1292, (CWnd*)((nint)self + 432));
		DDX_Control(pDX, 1291, (CWnd*)((nint)self + 516));
		DDX_Control(pDX, 1290, (CWnd*)((nint)self + 600));
		DDX_Control(pDX, 1051, (CWnd*)((nint)self + 684));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 772));
		DDX_Control(pDX, 1287, (CWnd*)((nint)self + 860));
		// DDX_Text copies between a control's text and the CString at the offset. UpdateData(0)
		// copies from the member into the control, and UpdateData(1) copies back into the member.
		// The three CStrings sit 4 bytes apart at 944, 948 and 952, and 956 and 960 hold ints.
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 944));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 948));
		DDX_Text(pDX, 1354, (ATL.CString*)((nint)self + 952));
		// DDX_Radio is given the first button of the group. The int at 960 holds the zero-based
		// index of the checked button, and the three radio handlers below write 0, 1 and 2 into
		// it.
		DDX_Radio(pDX, 1048, (int*)((nint)self + 960));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 964));
		// The int at 956 is the check state that the check-box handler flips. Keep it at 0 or 1,
		// because that handler treats every value other than 1 as unchecked.
		DDX_Check(pDX, 1265, (int*)((nint)self + 956));
	}

	/// <summary>
	/// GetMessageMap is the virtual accessor MFC uses to route window messages. It returns this
	/// class's static map, and that map is how the click handlers below get called.
	/// </summary>
	internal static unsafe AFX_MSGMAP* CDlgPulseFreq_GetMessageMap(CDlgPulseFreq* self)
	{
		return CDlgPulseFreq_GetThisMessageMap();
	}

	/// <summary>
	/// Selects the first mode of the radio group and refreshes the controls.
	/// </summary>
	internal static unsafe void CDlgPulseFreq_OnBnClickedRadio1(CDlgPulseFreq* self)
	{
		*(int*)((nint)self + 960) = 0;
		// Passing 0 runs DoDataExchange from members to controls, so every bound control is
		// rewritten, not just the radio group. Text typed into the edit boxes but not yet read
		// back with UpdateData(1) is replaced by the stored CStrings.
		CWnd_UpdateData((CWnd*)self, 0);
	}

	/// <summary>
	/// Selects the second mode of the radio group and refreshes the controls.
	/// </summary>
	internal static unsafe void CDlgPulseFreq_OnBnClickedRadio2(CDlgPulseFreq* self)
	{
		*(int*)((nint)self + 960) = 1;
		// Stores index 1 and refreshes in the same way. Unsaved text in the bound edit boxes is
		// overwritten here too.
		CWnd_UpdateData((CWnd*)self, 0);
	}

	/// <summary>
	/// Selects the third mode of the radio group and refreshes the controls.
	/// </summary>
	internal static unsafe void CDlgPulseFreq_OnBnClickedRadio3(CDlgPulseFreq* self)
	{
		*(int*)((nint)self + 960) = 2;
		// Stores index 2, the third button counted from the group's first ID, then rewrites all
		// controls from the members.
		CWnd_UpdateData((CWnd*)self, 0);
	}

	/// <summary>
	/// Toggles the check box and shows or hides the two dependent controls with it.
	/// </summary>
	internal static unsafe void CDlgPulseFreq_OnBnClickedCheck1(CDlgPulseFreq* self)
	{
		// The handler flips the stored value instead of reading the check box, so the field has to
		// match the box when the click arrives. For example, a field of 1 becomes 0, controls 1354
		// and 1356 are hidden and disabled, and UpdateData(0) then writes 0 back so the box shows
		// unchecked.
		if (*(int*)((nint)self + 956) == 1)
		{
			*(int*)((nint)self + 956) = 0;
			// Control 1354 is also the DDX_Text target for the CString at 952. Hiding and
			// disabling it does not clear that string, so the final UpdateData(0) still writes the
			// string into the hidden control.
			CWnd_ShowWindow(CWnd_GetDlgItem((CWnd*)self, 1354), 0);
			CWnd_EnableWindow(CWnd_GetDlgItem((CWnd*)self, 1354), 0);
			CWnd_ShowWindow(CWnd_GetDlgItem((CWnd*)self, 1356), 0);
			CWnd_EnableWindow(CWnd_GetDlgItem((CWnd*)self, 1356), 0);
		}
		else
		{
			*(int*)((nint)self + 956) = 1;
			// This branch is reached for 0 or any value other than 1. The field becomes 1, and
			// both dependent controls are shown and enabled again.
			CWnd_ShowWindow(CWnd_GetDlgItem((CWnd*)self, 1354), 1);
			CWnd_EnableWindow(CWnd_GetDlgItem((CWnd*)self, 1354), 1);
			CWnd_ShowWindow(CWnd_GetDlgItem((CWnd*)self, 1356), 1);
			CWnd_EnableWindow(CWnd_GetDlgItem((CWnd*)self, 1356), 1);
		}
		// Runs after the show and hide calls and pushes every member, including the new check
		// value, back into the controls.
		CWnd_UpdateData((CWnd*)self, 0);
	}

	/// <summary>
	/// Binds the rain gauge dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgRainGauges_DoDataExchange(CDlgRainGauges* self, CDataExchange* pDX)
	{
		// Control objects are bound first, then three CStrings at 604, 608 and 612, then two more
		// controls at 616 and 700. DDX calls run in the order listed, not in offset order.
		DDX_Control(pDX, 1304, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1302, (CWnd*)((nint)self + 200));
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 400));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 516));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 604));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 608));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 612));
		DDX_Control(pDX, 1292, (CWnd*)((nint)self + 616));
		DDX_Control(pDX, 1287, (CWnd*)((nint)self + 700));
	}

	internal static unsafe AFX_MSGMAP* CDlgRainGauges_GetMessageMap(CDlgRainGauges* self)
	{
		return CDlgRainGauges_GetThisMessageMap();
	}

	/// <summary>
	/// An empty OnOK replaces CDialog's, so the OK command neither reads the controls back with
	/// UpdateData(1) nor ends the dialog. The dialog has to be closed by some other command.
	/// </summary>
	internal static unsafe void CDlgRainGauges_OnOK(CDlgRainGauges* self)
	{
	}

	/// <summary>
	/// Binds the 2-wire resistance dialog's controls, texts and radio group.
	/// </summary>
	internal static unsafe void CDlgRES2WDIV_DoDataExchange(CDlgRES2WDIV* self, CDataExchange* pDX)
	{
		// Nine controls are bound at increasing offsets, followed by four CStrings at 948 to 960
		// and the radio index at 964.
		DDX_Control(pDX, 1310, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1311, (CWnd*)((nint)self + 200));
		DDX_Control(pDX, 1285, (CWnd*)((nint)self + 284));
		DDX_Control(pDX, 1159, (CWnd*)((nint)self + 368));
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 484));
		DDX_Control(pDX, 1055, (CWnd*)((nint)self + 600));
		DDX_Control(pDX, 1051, (CWnd*)((nint)self + 688));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 776));
		DDX_Control(pDX, 1198, (CWnd*)((nint)self + 864));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 948));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 952));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 956));
		DDX_Text(pDX, 1054, (ATL.CString*)((nint)self + 960));
		// The radio group starts at control 1283. On a read, the int at 964 receives the
		// zero-based index of the checked button.
		DDX_Radio(pDX, 1283, (int*)((nint)self + 964));
	}

	internal static unsafe AFX_MSGMAP* CDlgRES2WDIV_GetMessageMap(CDlgRES2WDIV* self)
	{
		return CDlgRES2WDIV_GetThisMessageMap();
	}

	/// <summary>
	/// Binds the 4-wire resistance dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgRES4WDIV_DoDataExchange(CDlgRES4WDIV* self, CDataExchange* pDX)
	{
		DDX_Control(pDX, 1159, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 232));
		DDX_Control(pDX, 1051, (CWnd*)((nint)self + 348));
		// The control at offset 524 is bound before the one at 436. Call order does not depend on
		// offsets, but each offset must stay paired with its own control ID.
		DDX_Control(pDX, 1198, (CWnd*)((nint)self + 524));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 436));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 608));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 612));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 616));
	}

	internal static unsafe AFX_MSGMAP* CDlgRES4WDIV_GetMessageMap(CDlgRES4WDIV* self)
	{
		return CDlgRES4WDIV_GetThisMessageMap();
	}

	/// <summary>
	/// Returning CDialog's runtime class continues CDlgSaturation's runtime-class chain at CDialog,
	/// which is the chain that IsKindOf walks.
	/// </summary>
	internal static unsafe CRuntimeClass* CDlgSaturation_GetBaseClass()
	{
		return CDialog_GetThisClass();
	}

	/// <summary>
	/// Binds the saturation dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgSaturation_DoDataExchange(CDlgSaturation* self, CDataExchange* pDX)
	{
		// This layout starts at 120 rather than 116. CDlgTimePeriod and CDlgWindChill bind the
		// same four control IDs at the same offsets; only the CString offsets differ (620 and 624
		// here, 612 and 616 in the time period dialog).
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 120));
		DDX_Control(pDX, 1199, (CWnd*)((nint)self + 236));
		DDX_Control(pDX, 1195, (CWnd*)((nint)self + 320));
		DDX_Control(pDX, 1346, (CWnd*)((nint)self + 404));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 620));
		DDX_Text(pDX, 1217, (ATL.CString*)((nint)self + 624));
	}

	internal static unsafe AFX_MSGMAP* CDlgSaturation_GetMessageMap(CDlgSaturation* self)
	{
		return CDlgSaturation_GetThisMessageMap();
	}

	/// <summary>
	/// Binds the adder mode dialog's two radio buttons and the selected mode.
	/// </summary>
	internal static unsafe void CDlgSelAdderPulses_DoDataExchange(CDlgSelAdderPulses* self, CDataExchange* pDX)
	{
		// Both buttons are bound as control objects, and the first one also starts the radio
		// group, so the int at 288 ends up as 0 or 1.
		DDX_Control(pDX, 1283, (CWnd*)((nint)self + 120));
		DDX_Control(pDX, 1284, (CWnd*)((nint)self + 204));
		DDX_Radio(pDX, 1283, (int*)((nint)self + 288));
	}

	internal static unsafe AFX_MSGMAP* CDlgSelAdderPulses_GetMessageMap(CDlgSelAdderPulses* self)
	{
		return CDlgSelAdderPulses_GetThisMessageMap();
	}

	/// <summary>
	/// Marks the selection as confirmed and closes the dialog.
	/// </summary>
	internal static unsafe void CDlgSelAdderPulses_OnBnClickedOk(CDlgSelAdderPulses* self)
	{
		*(sbyte*)((nint)self + 116) = 1;
		// The flag byte at 116 is set before CDialog's OnOK runs. That OnOK first reads the
		// controls with UpdateData(1) and ends the dialog with IDOK only if the read succeeds. If
		// the read fails, the flag is already 1 while the dialog stays open.
		CDialog_OnOK((CDialog*)self);
	}

	/// <summary>
	/// Stores the index directly without calling UpdateData, so the buttons are not redrawn from
	/// the field. The next UpdateData(1), such as the one inside CDialog's OnOK, reads the index
	/// from the buttons again.
	/// </summary>
	internal static unsafe void CDlgSelAdderPulses_OnBnClickedRadio1(CDlgSelAdderPulses* self)
	{
		*(int*)((nint)self + 288) = 0;
	}

	internal static unsafe void CDlgSelAdderPulses_OnBnClickedRadio2(CDlgSelAdderPulses* self)
	{
		*(int*)((nint)self + 288) = 1;
	}

	/// <summary>
	/// Starts the dialog with the first mode selected.
	/// </summary>
	internal static unsafe int CDlgSelAdderPulses_OnInitDialog(CDlgSelAdderPulses* self)
	{
		// The base OnInitDialog already runs UpdateData(0) once. Because the field is reset to 0
		// after that call, a second UpdateData(0) is needed to check the first button.
		CDialog_OnInitDialog((CDialog*)self);
		*(int*)((nint)self + 288) = 0;
		CWnd_UpdateData((CWnd*)self, 0);
		// Returning 1 tells Windows to give focus to the dialog's first focusable control.
		return 1;
	}

	/// <summary>
	/// Marks the selection as not confirmed and closes the window.
	/// </summary>
	internal static unsafe void CDlgSelAdderPulses_OnClose(CDlgSelAdderPulses* self)
	{
		*(sbyte*)((nint)self + 116) = 0;
		// The flag is cleared before WM_CLOSE goes to default processing, so closing from the
		// title bar or system menu leaves the flag at 0.
		CWnd_Default((CWnd*)self);
	}

	internal static unsafe void CDllgSelPhotMeas_OnCancel(CDllgSelPhotMeas* self)
	{
		// Unlike OnClose, cancelling does not write the flag at 116, so after Cancel or Escape the
		// flag keeps whatever value it had before.
		CDialog_OnCancel((CDialog*)self);
	}

	/// <summary>
	/// Binds the serial port dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgSERIAL_DoDataExchange(CDlgSERIAL* self, CDataExchange* pDX)
	{
		// Binds 31 controls and two CStrings. IDs 1168 down to 1160 fill offsets 116 to 1044 in
		// equal steps. IDs 1053 and 1220 are listed last but fill offsets 2436 and 2552, between
		// 2320 and 2640.
		DDX_Control(pDX, 1168, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1167, (CWnd*)((nint)self + 232));
		DDX_Control(pDX, 1166, (CWnd*)((nint)self + 348));
		DDX_Control(pDX, 1165, (CWnd*)((nint)self + 464));
		DDX_Control(pDX, 1164, (CWnd*)((nint)self + 580));
		DDX_Control(pDX, 1163, (CWnd*)((nint)self + 696));
		DDX_Control(pDX, 1162, (CWnd*)((nint)self + 812));
		DDX_Control(pDX, 1161, (CWnd*)((nint)self + 928));
		DDX_Control(pDX, 1160, (CWnd*)((nint)self + 1044));
		DDX_Control(pDX, 1298, (CWnd*)((nint)self + 1160));
		DDX_Control(pDX, 1288, (CWnd*)((nint)self + 1276));
		DDX_Control(pDX, 1287, (CWnd*)((nint)self + 1392));
		DDX_Control(pDX, 1286, (CWnd*)((nint)self + 1508));
		DDX_Control(pDX, 1285, (CWnd*)((nint)self + 1624));
		DDX_Control(pDX, 1282, (CWnd*)((nint)self + 1740));
		DDX_Control(pDX, 1281, (CWnd*)((nint)self + 1856));
		DDX_Control(pDX, 1280, (CWnd*)((nint)self + 1972));
		DDX_Control(pDX, 1279, (CWnd*)((nint)self + 2088));
		DDX_Control(pDX, 1278, (CWnd*)((nint)self + 2204));
		DDX_Control(pDX, 1297, (CWnd*)((nint)self + 2320));
		DDX_Control(pDX, 1294, (CWnd*)((nint)self + 2640));
		DDX_Control(pDX, 1052, (CWnd*)((nint)self + 2724));
		DDX_Control(pDX, 1293, (CWnd*)((nint)self + 2808));
		// The two CStrings sit at 2892 and 2900. The 4 bytes at 2896 between them are not part of
		// any exchange here.
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 2892));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 2900));
		DDX_Control(pDX, 1062, (CWnd*)((nint)self + 3000));
		DDX_Control(pDX, 1064, (CWnd*)((nint)self + 3084));
		DDX_Control(pDX, 1065, (CWnd*)((nint)self + 3168));
		DDX_Control(pDX, 1362, (CWnd*)((nint)self + 3284));
		DDX_Control(pDX, 1363, (CWnd*)((nint)self + 3400));
		DDX_Control(pDX, 1365, (CWnd*)((nint)self + 3516));
		DDX_Control(pDX, 1053, (CWnd*)((nint)self + 2436));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 2552));
	}

	internal static unsafe AFX_MSGMAP* CDlgSERIAL_GetMessageMap(CDlgSERIAL* self)
	{
		return CDlgSERIAL_GetThisMessageMap();
	}

	internal static unsafe void CDlgSERIAL_OnClose(CDlgSERIAL* self)
	{
		// WM_CLOSE gets only default processing. Unlike the selection dialogs, no flag is written.
		CWnd_Default((CWnd*)self);
	}

	internal static unsafe int CDlgSERIAL_OnCompareItem(CDlgSERIAL* self, int nIDCtl, tagCOMPAREITEMSTRUCT* lpCompareItemStruct)
	{
		// Forwarded unchanged to CWnd's handler. The returned value is the ordering result for an
		// owner-drawn sorted list or combo box.
		return CWnd_OnCompareItem((CWnd*)self, nIDCtl, lpCompareItemStruct);
	}

	/// <summary>
	/// Returns 0 when the window was created and -1 when creation failed.
	/// </summary>
	internal static unsafe int CDlgSERIAL_OnCreate(CDlgSERIAL* self, tagCREATESTRUCTA* lpCreateStruct)
	{
		// -1 is WM_CREATE's failure value. Any other result from default processing becomes ~(-1)
		// = 0, so a nonzero success code such as 5 is also returned as 0.
		int result = -1;
		if (CWnd_Default((CWnd*)self) != -1)
		{
			result = ~result;
		}
		return result;
	}

	/// <summary>
	/// Returns default processing's result as it is, without the mapping to 0 that
	/// CDlgSERIAL_OnCreate applies.
	/// </summary>
	internal static unsafe int CWnd_OnCreate(CWnd* self, tagCREATESTRUCTA* lpCreateStruct)
	{
		return CWnd_Default(self);
	}

	/// <summary>
	/// Binds the thermocouple dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgTC_DoDataExchange(CDlgTC* self, CDataExchange* pDX)
	{
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1199, (CWnd*)((nint)self + 232));
		DDX_Control(pDX, 1290, (CWnd*)((nint)self + 316));
		DDX_Control(pDX, 1198, (CWnd*)((nint)self + 400));
		DDX_Control(pDX, 1051, (CWnd*)((nint)self + 484));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 572));
		// The CStrings sit at 660, 664 and 668, then 672 for ID 1308 and 676 for ID 1054. The last
		// two are listed in reverse offset order.
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 660));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 664));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 668));
		DDX_Text(pDX, 1054, (ATL.CString*)((nint)self + 676));
		DDX_Text(pDX, 1308, (ATL.CString*)((nint)self + 672));
	}

	internal static unsafe AFX_MSGMAP* CDlgTC_GetMessageMap(CDlgTC* self)
	{
		return CDlgTC_GetThisMessageMap();
	}

	internal static unsafe void CDlgTC_OnKillFocus(CDlgTC* self, CWnd* pNewWnd)
	{
		// Only default processing runs when focus leaves, and no dialog field changes.
		CWnd_Default((CWnd*)self);
	}

	internal static unsafe CRuntimeClass* CDlgTimePeriod_GetBaseClass()
	{
		// Links to CDialog in the runtime-class chain, the same way as the saturation dialog.
		return CDialog_GetThisClass();
	}

	/// <summary>
	/// Binds the time period dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgTimePeriod_DoDataExchange(CDlgTimePeriod* self, CDataExchange* pDX)
	{
		// Uses the same four control IDs and offsets as the saturation and wind chill dialogs.
		// Here the CStrings are at 612 and 616.
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 120));
		DDX_Control(pDX, 1199, (CWnd*)((nint)self + 236));
		DDX_Control(pDX, 1195, (CWnd*)((nint)self + 320));
		DDX_Control(pDX, 1346, (CWnd*)((nint)self + 404));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 612));
		DDX_Text(pDX, 1217, (ATL.CString*)((nint)self + 616));
	}

	internal static unsafe AFX_MSGMAP* CDlgTimePeriod_GetMessageMap(CDlgTimePeriod* self)
	{
		return CDlgTimePeriod_GetThisMessageMap();
	}

	/// <summary>
	/// Binds the wind measurement dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgUNI_DoDataExchange(CDlgUNI* self, CDataExchange* pDX)
	{
		// The control IDs and offsets match the 4-wire resistance dialog, but the CString offsets
		// do not. Here ID 1216 goes to 608, while the 4-wire dialog puts it at 616.
		DDX_Control(pDX, 1159, (CWnd*)((nint)self + 116));
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 232));
		DDX_Control(pDX, 1051, (CWnd*)((nint)self + 348));
		DDX_Control(pDX, 1220, (CWnd*)((nint)self + 436));
		DDX_Control(pDX, 1198, (CWnd*)((nint)self + 524));
		DDX_Text(pDX, 1216, (ATL.CString*)((nint)self + 608));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 612));
		DDX_Text(pDX, 1052, (ATL.CString*)((nint)self + 616));
	}

	internal static unsafe AFX_MSGMAP* CDlgUNI_GetMessageMap(CDlgUNI* self)
	{
		return CDlgUNI_GetThisMessageMap();
	}

	internal static unsafe void CDlgUNI_OnClose(CDlgUNI* self)
	{
		// WM_CLOSE gets only default processing, and no field is changed.
		CWnd_Default((CWnd*)self);
	}

	internal static unsafe CRuntimeClass* CDlgWindChill_GetBaseClass()
	{
		return CDialog_GetThisClass();
	}

	/// <summary>
	/// Binds the wind chill dialog's controls and texts.
	/// </summary>
	internal static unsafe void CDlgWindChill_DoDataExchange(CDlgWindChill* self, CDataExchange* pDX)
	{
		DDX_Control(pDX, 1277, (CWnd*)((nint)self + 120));
		DDX_Control(pDX, 1199, (CWnd*)((nint)self + 236));
		DDX_Control(pDX, 1195, (CWnd*)((nint)self + 320));
		DDX_Control(pDX, 1346, (CWnd*)((nint)self + 404));
		DDX_Text(pDX, 1276, (ATL.CString*)((nint)self + 620));
		DDX_Text(pDX, 1217, (ATL.CString*)((nint)self + 624));
	}

	internal static unsafe AFX_MSGMAP* CDlgWindChill_GetMessageMap(CDlgWindChill* self)
	{
		return CDlgWindChill_GetThisMessageMap();
	}

	/// <summary>
	/// Like the rain gauge dialog, the empty OnOK means the OK command neither saves control values
	/// nor closes the dialog.
	/// </summary>
	internal static unsafe void CDlgWindChill_OnOK(CDlgWindChill* self)
	{
	}

	/// <summary>
	/// Binds the brightness measurement dialog's selected mode.
	/// </summary>
	internal static unsafe void CDllgSelPhotMeas_DoDataExchange(CDllgSelPhotMeas* self, CDataExchange* pDX)
	{
		// Only the radio index at 120 is exchanged. The buttons are not bound as control objects,
		// unlike the adder dialog, whose index sits at 288.
		DDX_Radio(pDX, 1283, (int*)((nint)self + 120));
	}

	internal static unsafe AFX_MSGMAP* CDllgSelPhotMeas_GetMessageMap(CDllgSelPhotMeas* self)
	{
		return CDllgSelPhotMeas_GetThisMessageMap();
	}

	/// <summary>
	/// Writes the field only, with no UpdateData, so the stored index and the buttons agree only
	/// because the click itself checked the button.
	/// </summary>
	internal static unsafe void CDllgSelPhotMeas_OnBnClickedRadio1(CDllgSelPhotMeas* self)
	{
		*(int*)((nint)self + 120) = 0;
	}

	internal static unsafe void CDllgSelPhotMeas_OnBnClickedRadio2(CDllgSelPhotMeas* self)
	{
		*(int*)((nint)self + 120) = 1;
	}

	/// <summary>
	/// Marks the selection as confirmed and closes the dialog.
	/// </summary>
	internal static unsafe void CDllgSelPhotMeas_OnBnClickedOk(CDllgSelPhotMeas* self)
	{
		*(sbyte*)((nint)self + 116) = 1;
		// As in the adder dialog, the flag at 116 is set before CDialog's OnOK, so it stays 1 even
		// if that OnOK's UpdateData(1) fails and the dialog stays open.
		CDialog_OnOK((CDialog*)self);
	}

	/// <summary>
	/// Marks the selection as not confirmed and closes the window.
	/// </summary>
	internal static unsafe void CDllgSelPhotMeas_OnClose(CDllgSelPhotMeas* self)
	{
		*(sbyte*)((nint)self + 116) = 0;
		// Clearing the flag before default WM_CLOSE processing gives a title-bar close the value
		// 0.
		CWnd_Default((CWnd*)self);
	}

	/// <summary>
	/// Starts the dialog with the first mode selected.
	/// </summary>
	internal static unsafe int CDllgSelPhotMeas_OnInitDialog(CDllgSelPhotMeas* self)
	{
		// The base call pushes the members once; the index is reset afterwards, and the second
		// UpdateData(0) checks the first button.
		CDialog_OnInitDialog((CDialog*)self);
		*(int*)((nint)self + 120) = 0;
		CWnd_UpdateData((CWnd*)self, 0);
		// Returning 1 lets Windows choose the initial focus.
		return 1;
	}

	/// <summary>
	/// Binds the error dialog's message text.
	/// </summary>
	internal static unsafe void CErrDlg_DoDataExchange(CErrDlg* self, CDataExchange* pDX)
	{
		// The CString at 116 is the text shown in control 1132. A change to it reaches the control
		// only after UpdateData(0), which the show handler calls.
		DDX_Text(pDX, 1132, (ATL.CString*)((nint)self + 116));
	}

	internal static unsafe AFX_MSGMAP* CErrDlg_GetMessageMap(CErrDlg* self)
	{
		return CErrDlg_GetThisMessageMap();
	}

	/// <summary>
	/// Refreshes the message text when the dialog is shown.
	/// </summary>
	internal static unsafe void CErrDlg_OnShowWindow(CErrDlg* self, int bShow, uint nStatus)
	{
		// Default processing runs first, so the window's visibility changes before the text is
		// pushed. bShow is not checked, so the text is also rewritten when the dialog is hidden.
		CWnd_Default((CWnd*)self);
		CWnd_UpdateData((CWnd*)self, 0);
	}

	internal static unsafe void CWnd_OnShowWindow(CWnd* self, int bShow, uint nStatus)
	{
		// Forwards WM_SHOWWINDOW to default processing and does nothing else.
		CWnd_Default(self);
	}

	/// <summary>
	/// SpecialName flags the method as one that the runtime or tools treat specially. The copy
	/// constructors below all share this shape.
	/// </summary>
	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Adjustments* Adjustments_CopyConstruct(Adjustments* self, Adjustments* dispatchSrc)
	{
		// Both pointers are cast to the COleDispatchDriver base, so only the base part is
		// copy-constructed from dispatchSrc. Returning self lets the caller use the result as the
		// newly built object.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe CalloutFormat* CalloutFormat_CopyConstruct(CalloutFormat* self, CalloutFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ColorFormat* ColorFormat_CopyConstruct(ColorFormat* self, ColorFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe LineFormat* LineFormat_CopyConstruct(LineFormat* self, LineFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ShapeNode* ShapeNode_CopyConstruct(ShapeNode* self, ShapeNode* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ShapeNodes* ShapeNodes_CopyConstruct(ShapeNodes* self, ShapeNodes* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe PictureFormat* PictureFormat_CopyConstruct(PictureFormat* self, PictureFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ShadowFormat* ShadowFormat_CopyConstruct(ShadowFormat* self, ShadowFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe TextEffectFormat* TextEffectFormat_CopyConstruct(TextEffectFormat* self, TextEffectFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ThreeDFormat* ThreeDFormat_CopyConstruct(ThreeDFormat* self, ThreeDFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe FillFormat* FillFormat_CopyConstruct(FillFormat* self, FillFormat* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe _Application* Application_CopyConstruct(_Application* self, _Application* dispatchSrc)
	{
		// self must point to storage that has not been constructed yet, because a copy constructor
		// initialises rather than assigns. Running it over a live wrapper would overwrite that
		// wrapper's base state without releasing it.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe _Chart* Chart_CopyConstruct(_Chart* self, _Chart* dispatchSrc)
	{
		// Same scheme as the others: dispatchSrc is only read through the base copy constructor's
		// const parameter, and self is returned unchanged.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Sheets* Sheets_CopyConstruct(Sheets* self, Sheets* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe _Worksheet* Worksheet_CopyConstruct(_Worksheet* self, _Worksheet* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe _Global* Global_CopyConstruct(_Global* self, _Global* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe _Workbook* Workbook_CopyConstruct(_Workbook* self, _Workbook* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Workbooks* Workbooks_CopyConstruct(Workbooks* self, Workbooks* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Font* Font_CopyConstruct(Font* self, Font* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Window* Window_CopyConstruct(Window* self, Window* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Windows* Windows_CopyConstruct(Windows* self, Windows* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe AppEvents* AppEvents_CopyConstruct(AppEvents* self, AppEvents* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe WorksheetFunction* WorksheetFunction_CopyConstruct(WorksheetFunction* self, WorksheetFunction* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Range* Range_CopyConstruct(Range* self, Range* dispatchSrc)
	{
		// Nothing beyond the COleDispatchDriver base is copied, so the wrapper copy holds exactly
		// the state that base copy produces.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ChartEvents* ChartEvents_CopyConstruct(ChartEvents* self, ChartEvents* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe VPageBreak* VPageBreak_CopyConstruct(VPageBreak* self, VPageBreak* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe HPageBreak* HPageBreak_CopyConstruct(HPageBreak* self, HPageBreak* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe HPageBreaks* HPageBreaks_CopyConstruct(HPageBreaks* self, HPageBreaks* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe VPageBreaks* VPageBreaks_CopyConstruct(VPageBreaks* self, VPageBreaks* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe RecentFile* RecentFile_CopyConstruct(RecentFile* self, RecentFile* dispatchSrc)
	{
		// The returned pointer is always the self argument, never a new allocation; the caller
		// keeps ownership of the storage.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe RecentFiles* RecentFiles_CopyConstruct(RecentFiles* self, RecentFiles* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe DocEvents* DocEvents_CopyConstruct(DocEvents* self, DocEvents* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Style* Style_CopyConstruct(Style* self, Style* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Styles* Styles_CopyConstruct(Styles* self, Styles* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Borders* Borders_CopyConstruct(Borders* self, Borders* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe AddIn* AddIn_CopyConstruct(AddIn* self, AddIn* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe AddIns* AddIns_CopyConstruct(AddIns* self, AddIns* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Toolbar* Toolbar_CopyConstruct(Toolbar* self, Toolbar* dispatchSrc)
	{
		// Follows the same base-only copy as every wrapper in this group, cast the same way.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Toolbars* Toolbars_CopyConstruct(Toolbars* self, Toolbars* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ToolbarButton* ToolbarButton_CopyConstruct(ToolbarButton* self, ToolbarButton* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe ToolbarButtons* ToolbarButtons_CopyConstruct(ToolbarButtons* self, ToolbarButtons* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Areas* Areas_CopyConstruct(Areas* self, Areas* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe WorkbookEvents* WorkbookEvents_CopyConstruct(WorkbookEvents* self, WorkbookEvents* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe MenuBars* MenuBars_CopyConstruct(MenuBars* self, MenuBars* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe MenuBar* MenuBar_CopyConstruct(MenuBar* self, MenuBar* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Menus* Menus_CopyConstruct(Menus* self, Menus* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Menu* Menu_CopyConstruct(Menu* self, Menu* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe MenuItems* MenuItems_CopyConstruct(MenuItems* self, MenuItems* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe MenuItem* MenuItem_CopyConstruct(MenuItem* self, MenuItem* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe Charts* Charts_CopyConstruct(Charts* self, Charts* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe DrawingObjects* DrawingObjects_CopyConstruct(DrawingObjects* self, DrawingObjects* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe PivotCache* PivotCache_CopyConstruct(PivotCache* self, PivotCache* dispatchSrc)
	{
		// The casts assume the COleDispatchDriver base sits at offset 0 of each wrapper, since
		// both pointers are reinterpreted without adjustment.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe PivotCaches* PivotCaches_CopyConstruct(PivotCaches* self, PivotCaches* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe PivotFormula* PivotFormula_CopyConstruct(PivotFormula* self, PivotFormula* dispatchSrc)
	{
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}

	[System.Runtime.CompilerServices.SpecialName]
	internal static unsafe PivotFormulas* PivotFormulas_CopyConstruct(PivotFormulas* self, PivotFormulas* dispatchSrc)
	{
		// Last wrapper in the group. It is copied the same way, and the pointer it returns is the
		// storage that was passed in.
		COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
		return self;
	}
}
