internal partial class Module1
{
	/// <summary>
	/// Reads text from the clipboard and inserts it into this edit control through wzl and a
	/// replace-selection message. The window handle is the int at offset 32, the one passed to
	/// every Win32 call that takes a window handle in this file. If the clipboard cannot be opened,
	/// it only beeps. It always returns 0.
	/// </summary>
	internal static unsafe int CFocusEditCtrl_OnPaste(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		if (OpenClipboard(*(int*)((nint)edit + 32)) != 0)
		{
			sbyte* buffer;
			sbyte* source;
			sbyte* clipboardText;
			// Asks for clipboard format 1. The returned handle stays owned by the clipboard, so it
			// is only locked and unlocked here, never freed.
			void* clipboardHandle = GetClipboardData(1u);
			if (clipboardHandle != null)
			{
				clipboardText = (sbyte*)GlobalLock(clipboardHandle);
				if (clipboardText != null)
				{
					// The private buffer is sized by GlobalSize, the full size of the clipboard
					// block, so a copy that stops at the block's first zero byte fits inside it.
					buffer = (sbyte*)NewArray(GlobalSize(clipboardHandle));
					if (buffer != null)
					{
						source = clipboardText;
						sbyte ch;
						// The distance from the clipboard text to the buffer. Writing at source +
						// offset puts each byte at the same index in the buffer. For example, with
						// the buffer 0x100 bytes past the text, byte 3 is read at text+3 and
						// written at text+3+0x100, which is buffer+3.
						int offset = (int)((nint)buffer - (nint)clipboardText);
						// Copies up to and including the first zero byte, so the buffer holds a
						// terminated string. Any bytes after that zero are dropped.
						do
						{
							ch = *source;
							*(sbyte*)(offset + (nint)source) = ch;
							source = (sbyte*)((nint)source + 1);
						}
						while (ch != 0);
						wzl(edit, buffer);
						// Sends the same message as CEdit_ReplaceSel with bCanUndo 1, so the paste
						// can be undone.
						SendMessageA(*(int*)((nint)edit + 32), 194u, 1u, buffer);
						// Frees the buffer before the unlock and the CloseClipboard below. By this
						// point the edit control has already taken its own copy of the text.
						DeleteArray((void*)buffer);
					}
					GlobalUnlock((void*)clipboardText);
				}
			}
			CloseClipboard();
		}
		else
		{
			MessageBeep(48u);
		}
		return 0;
	}

	/// <summary>
	/// wzn, wzo, wzp, wzq, wzs and wzt do nothing of their own. Each passes the current message to
	/// CWnd_Default.
	/// </summary>
	internal static unsafe int wzn(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return CWnd_Default((CWnd*)edit);
	}

	internal static unsafe int wzo(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return CWnd_Default((CWnd*)edit);
	}

	internal static unsafe int wzp(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return CWnd_Default((CWnd*)edit);
	}

	internal static unsafe int wzq(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return CWnd_Default((CWnd*)edit);
	}

	internal static unsafe void wzs(CFocusEditCtrl* edit, uint nChar, uint nRepCnt, uint nFlags)
	{
		CWnd_Default((CWnd*)edit);
	}

	internal static unsafe void wzt(CWnd* wnd, uint nChar, uint nRepCnt, uint nFlags)
	{
		CWnd_Default(wnd);
	}

	/// <summary>
	/// Forwards bCanUndo unchanged as wParam. CFocusEditCtrl_OnPaste sends this same message
	/// directly, always with 1.
	/// </summary>
	internal static unsafe void CEdit_ReplaceSel(CEdit* edit, sbyte* lpszNewText, int bCanUndo)
	{
		SendMessageA(*(int*)((nint)edit + 32), 194u, (uint)bCanUndo, lpszNewText);
	}

	internal static unsafe int CWnd_OpenClipboard(CWnd* wnd)
	{
		return OpenClipboard(*(int*)((nint)wnd + 32));
	}

	internal static unsafe sbyte* strpbrk(sbyte* _Str, sbyte* _Control)
	{
		return CrtStrpbrk(_Str, _Control);
	}

	internal static unsafe void CEdit_Paste(CEdit* edit)
	{
		// Sends a fixed message with wParam and lParam both 0, using the handle at offset 32.
		SendMessageA(*(int*)((nint)edit + 32), 770u, 0u, 0);
	}

	internal static unsafe int CWnd_OnEraseBkgnd(CWnd* wnd, CDC* pDC)
	{
		return CWnd_Default(wnd);
	}

	/// <summary>
	/// Returns 0 for a null brush. Otherwise it returns the handle stored in the brush's int at
	/// offset 4.
	/// </summary>
	internal static unsafe HBRUSH__* Brush_GetSafeHandle(CBrush* brush)
	{
		int handle;
		if (brush == null)
		{
			handle = 0;
		}
		else
		{
			handle = *(int*)((nint)brush + 4);
		}
		return (HBRUSH__*)handle;
	}

	internal static unsafe CWnd* CWnd_GetFocus()
	{
		return CWnd_FromHandle(GetFocus());
	}

	internal static unsafe void CWnd_DragAcceptFiles(CWnd* wnd, int bAccept)
	{
		DragAcceptFiles(*(int*)((nint)wnd + 32), bAccept);
	}

	internal static unsafe int Brush_CreateSolidBrush(CBrush* brush, uint crColor)
	{
		// Attach keeps the new GDI brush in the CBrush object, and the result of Attach is
		// returned.
		return CGdiObject_Attach((CGdiObject*)brush, (void*)CreateSolidBrush(crColor));
	}

	internal static unsafe void CGraphSettingDataFile_Destruct(CGraphSettingDataFile* dialog)
	{
		CDialog_Destruct((CDialog*)dialog);
	}

	/// <summary>
	/// Binds 16 check boxes to 16 consecutive int fields, from offset 116 to 176 in steps of 4. The
	/// control IDs are not in order, so when adding a box, keep each ID paired with its own offset.
	/// </summary>
	internal static unsafe void CGraphSettingDataFile_DoDataExchange(CGraphSettingDataFile* dialog, CDataExchange* pDX)
	{
		DDX_Check(pDX, 1138, (int*)((nint)dialog + 116));
		DDX_Check(pDX, 1141, (int*)((nint)dialog + 120));
		DDX_Check(pDX, 1146, (int*)((nint)dialog + 124));
		DDX_Check(pDX, 1148, (int*)((nint)dialog + 128));
		DDX_Check(pDX, 1147, (int*)((nint)dialog + 132));
		DDX_Check(pDX, 1164, (int*)((nint)dialog + 136));
		DDX_Check(pDX, 1165, (int*)((nint)dialog + 140));
		DDX_Check(pDX, 1173, (int*)((nint)dialog + 144));
		DDX_Check(pDX, 1166, (int*)((nint)dialog + 148));
		DDX_Check(pDX, 1149, (int*)((nint)dialog + 152));
		DDX_Check(pDX, 1167, (int*)((nint)dialog + 156));
		DDX_Check(pDX, 1168, (int*)((nint)dialog + 160));
		DDX_Check(pDX, 1169, (int*)((nint)dialog + 164));
		DDX_Check(pDX, 1170, (int*)((nint)dialog + 168));
		DDX_Check(pDX, 1171, (int*)((nint)dialog + 172));
		DDX_Check(pDX, 1172, (int*)((nint)dialog + 176));
	}

	internal static unsafe AFX_MSGMAP* CGraphSettingDataFile_GetMessageMap(CGraphSettingDataFile* dialog)
	{
		return CGraphSettingDataFile_GetThisMessageMap();
	}

	internal static unsafe int CGraphSettingDataFile_OnInitDialog(CGraphSettingDataFile* dialog)
	{
		// The base dialog is initialised first. After that, the icon is loaded and stored at
		// offset 180.
		CDialog_OnInitDialog((CDialog*)dialog);
		AfxGetModuleState();
		HICON__* icon = LoadIconA(AfxFindResourceHandle(166, 14), 166);
		*(int*)((nint)dialog + 180) = (int)icon;
		// Sends message 128 twice with the same icon, once with wParam 1 and once with wParam 0.
		// The second call reads the icon back from offset 180.
		SendMessageA(*(int*)((nint)dialog + 32), 128u, 1u, icon);
		SendMessageA(*(int*)((nint)dialog + 32), 128u, 0u, *(int*)((nint)dialog + 180));
		// Returns 1, as a dialog's init handler does when it leaves the choice of initial focus to
		// the system.
		return 1;
	}

	internal static unsafe AFX_MSGMAP* CHeaderCtrlEx_GetMessageMap(CHeaderCtrlEx* header)
	{
		return CHeaderCtrlEx_GetThisMessageMap();
	}

	internal static unsafe int DrawText(HDC__* hdc, sbyte* lpchText, int cchText, tagRECT* lprc, uint format)
	{
		return DrawTextA(hdc, lpchText, cchText, lprc, format);
	}

	internal static unsafe AFX_MSGMAP* CHeaderCtrlMy_GetMessageMap(CHeaderCtrlMy* header)
	{
		return CHeaderCtrlMy_GetThisMessageMap();
	}

	internal static unsafe void CLoopPeriod_DoDataExchange(CLoopPeriod* dialog, CDataExchange* pDX)
	{
		// Attaches four controls whose objects sit 84 bytes apart, at offsets 136, 220, 304 and
		// 388 of the dialog.
		DDX_Control(pDX, 1227, (CWnd*)((nint)dialog + 136));
		DDX_Control(pDX, 1226, (CWnd*)((nint)dialog + 220));
		DDX_Control(pDX, 1225, (CWnd*)((nint)dialog + 304));
		DDX_Control(pDX, 1196, (CWnd*)((nint)dialog + 388));
	}

	internal static unsafe AFX_MSGMAP* CLoopPeriod_GetMessageMap(CLoopPeriod* dialog)
	{
		return CLoopPeriod_GetThisMessageMap();
	}

	/// <summary>
	/// Clears the byte at offset 116 and then passes the current message to CWnd_Default.
	/// </summary>
	internal static unsafe void xed(CLoopPeriod* dialog)
	{
		*(sbyte*)((nint)dialog + 116) = 0;
		CWnd_Default((CWnd*)dialog);
	}

	internal static unsafe int ComboBox_AddString(CComboBox* comboBox, sbyte* lpszString)
	{
		// Returns the result of SendMessageA unchanged.
		return SendMessageA(*(int*)((nint)comboBox + 32), 323u, 0u, lpszString);
	}

	internal static unsafe void xeg(CWnd* wnd, CWnd* pWnd)
	{
		CWnd_Default(wnd);
	}

	internal static unsafe void xeh(CWnd* wnd, uint nChar, uint nRepCnt, uint nFlags)
	{
		CWnd_Default(wnd);
	}

	internal static unsafe void CWnd_OnMove(CWnd* wnd, int x, int y)
	{
		CWnd_Default(wnd);
	}

	/// <summary>
	/// Updates the stored pane info first and then invalidates the whole status bar. The null
	/// rectangle and the erase flag of 0 in the InvalidateRect call make the bar repaint without
	/// erasing its background.
	/// </summary>
	internal static unsafe void XStatusBar_SetPaneText(XStatusBar* statusBar, int ix, sbyte* on, sbyte* off)
	{
		XPaneInfo_SetText(XStatusBar_GetPaneInfo(statusBar, ix), on, off);
		InvalidateRect(*(int*)((nint)statusBar + 32), 0, 0);
	}

	internal static unsafe void XStatusBar_SetPaneMode(XStatusBar* statusBar, int ix, int newMode)
	{
		XPaneInfo_SetMode(XStatusBar_GetPaneInfo(statusBar, ix), newMode);
		InvalidateRect(*(int*)((nint)statusBar + 32), 0, 0);
	}

	internal static unsafe sbyte* RuntimeError_What(std.runtime_error* error)
	{
		// Returns a pointer into the string object stored at offset 12 of the error. That pointer
		// is valid only while the error object lives.
		return BasicString_CStr((std.basic_string*)((nint)error + 12));
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool CSerial_IsOpen(CSerial* serial)
	{
		// Treats any nonzero int at offset 12 as open.
		return *(int*)((nint)serial + 12) != 0;
	}

	internal static unsafe CObject* CMainFrame_CreateObject()
	{
		// Allocates the 28312-byte frame. Every CMainFrame offset used in this file lies below
		// that size.
		CMainFrame* memory = (CMainFrame*)@new(28312u);
		bool constructed = false;
		CMainFrame* frame;
		try
		{
			if (memory != null)
			{
				frame = CMainFrame_Construct(memory);
			}
			else
			{
				// A failed allocation makes the function return null; it does not throw here.
				frame = null;
			}
			// Set only after the constructor returns. If the constructor throws, the flag stays
			// false and the finally block frees the raw memory through CObject_Delete.
			constructed = true;
		}
		finally
		{
			if (!constructed)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&LoggerClient.Module1.CObject_Delete), (void*)memory);
			}
		}
		return (CObject*)frame;
	}

	internal static unsafe CRuntimeClass* CMainFrame_GetBaseClass()
	{
		return CFrameWnd_GetThisClass();
	}

	internal static unsafe AFX_MSGMAP* CMainFrame_GetMessageMap(CMainFrame* frame)
	{
		return CMainFrame_GetThisMessageMap();
	}

	internal static unsafe int CMainFrame_PreCreateWindow(CMainFrame* frame, tagCREATESTRUCTA* cs)
	{
		*(int*)((nint)cs + 20) = 900;
		*(int*)((nint)cs + 16) = 600;
		int result;
		// Turns any nonzero result from the base class into exactly 1.
		if (CFrameWnd_PreCreateWindow((CFrameWnd*)frame, cs) != 0)
		{
			result = 1;
		}
		else
		{
			result = 0;
		}
		return result;
	}

	internal static unsafe void xgv(CMainFrame* frame)
	{
	}

	internal static unsafe void xgw(CMainFrame* frame)
	{
	}

	internal static unsafe void xgx(CMainFrame* frame)
	{
	}

	internal static unsafe void xgy(CMainFrame* frame, CCmdUI* cmdUI)
	{
	}

	internal static unsafe void xgz(CMainFrame* frame)
	{
	}

	internal static unsafe void xha(CMainFrame* frame, CCmdUI* cmdUI)
	{
	}

	internal static unsafe void xhb(CMainFrame* frame)
	{
	}

	/// <summary>
	/// Sets the LED at offset 376 of the wait dialog. State 1 gives a fixed (0, 0) pattern and
	/// state 3 gives (16, 0). State 2 blinks by tick: for an odd tick, or any negative odd tick
	/// since -1 % 2 is -1, it shows (0, 0); for an even tick it shows (0, 1). Any other state
	/// leaves the LED unchanged.
	/// </summary>
	internal static unsafe void CMainFrame_SetWaitLed(CMainFrame* frame, CWaitMergeM* waitDialog, int state, int tick)
	{
		switch (state)
		{
		case 1:
			Led_SetLed((CLed*)((nint)waitDialog + 376), 0, 0, 64);
			break;
		case 2:
			if (tick % 2 != 0)
			{
				Led_SetLed((CLed*)((nint)waitDialog + 376), 0, 0, 64);
				break;
			}
			Led_SetLed((CLed*)((nint)waitDialog + 376), 0, 1, 64);
			break;
		case 3:
			Led_SetLed((CLed*)((nint)waitDialog + 376), 16, 0, 64);
			break;
		}
	}

	/// <summary>
	/// Sets the frame's int at offset 26824 to 1 and returns 0.
	/// </summary>
	internal static unsafe int xhg(CMainFrame* frame, uint wParam, int lParam)
	{
		*(int*)((nint)frame + 26824) = 1;
		return 0;
	}

	internal static unsafe void xhi(CMainFrame* frame, CCmdUI* cmdUI)
	{
	}

	internal static unsafe void xhj(CMainFrame* frame)
	{
	}

	internal static unsafe void xhp(CMainFrame* frame)
	{
	}

	internal static unsafe void CWaitExportingToExcelDlg_Destruct(CWaitExportingToExcelDlg* dialog)
	{
		CDialog_Destruct((CDialog*)dialog);
	}

	internal static unsafe void xid(CMainFrame* frame)
	{
	}

	internal static unsafe void xih(CMainFrame* frame)
	{
	}

	internal static unsafe void xin(CMainFrame* frame)
	{
	}

	internal static unsafe void xip(CMainFrame* frame)
	{
	}

	internal static unsafe void xjf(CMainFrame* frame)
	{
	}

	internal static unsafe void xjj(CMainFrame* frame, uint nChar, uint nRepCnt, uint nFlags)
	{
		CWnd_Default((CWnd*)frame);
	}

	internal static unsafe void xjm(CMainFrame* frame, CCmdUI* cmdUI)
	{
	}

	internal static unsafe int xju(CMainFrame* frame)
	{
		return 1;
	}

	internal static unsafe int xjw(CMainFrame* frame)
	{
		return 1;
	}

	/// <summary>
	/// xka and xkb take ownership of the CString passed in and destroy it, so the caller must not
	/// use or destroy it again. Both return 1.
	/// </summary>
	internal static unsafe int xka(CMainFrame* frame, ATL.CString* text)
	{
		CString_Destruct(text);
		return 1;
	}

	internal static unsafe int xkb(CMainFrame* frame, ATL.CString* text)
	{
		CString_Destruct(text);
		return 1;
	}

	/// <summary>
	/// After aazd runs, this and CMainFrame_OnSizing both set the int at offset 1032 to 1.
	/// </summary>
	internal static unsafe void xkh(CMainFrame* frame, CMenu* pMenu)
	{
		aazd((CFrameWnd*)frame, pMenu);
		*(int*)((nint)frame + 1032) = 1;
	}

	internal static unsafe void CMainFrame_OnSizing(CMainFrame* frame, uint fwSide, tagRECT* pRect)
	{
		CWnd_Default((CWnd*)frame);
		*(int*)((nint)frame + 1032) = 1;
	}

	/// <summary>
	/// Counts a character as white space when it is at most 32 but is not NUL, carriage return or
	/// line feed. Because ch is signed, bytes from 128 to 255 are negative here and also count as
	/// white space.
	/// </summary>
	internal static unsafe sbyte CMainFrame_IsWhite(CMainFrame* frame, sbyte ch)
	{
		if (ch <= 32 && ch != 0 && ch != 13 && ch != 10)
		{
			return 1;
		}
		return 0;
	}

	/// <summary>
	/// Moves the position counter at offset 28256 by count. Both this and CMainFrame_MoveBack
	/// always return 0.
	/// </summary>
	internal static unsafe sbyte CMainFrame_MoveForward(CMainFrame* frame, int count)
	{
		*(int*)((nint)frame + 28256) = *(int*)((nint)frame + 28256) + count;
		return 0;
	}

	internal static unsafe sbyte CMainFrame_MoveBack(CMainFrame* frame, int count)
	{
		*(int*)((nint)frame + 28256) = *(int*)((nint)frame + 28256) - count;
		return 0;
	}

	/// <summary>
	/// Parses either "(expression)" or a single atom into *value. The token is taken as an opening
	/// parenthesis only when its first byte, at offset 27924, is 40 '(' and the byte at 28004 is 1.
	/// Otherwise it falls through to CMainFrame_ParseAtom.
	/// </summary>
	internal static unsafe sbyte CMainFrame_ParseParenthesized(CMainFrame* frame, float* value)
	{
		sbyte error;
		if (*(sbyte*)((nint)frame + 27924) == 40 && *(sbyte*)((nint)frame + 28004) == 1)
		{
			*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + 1;
			error = CMainFrame_GetToken(frame);
			if (error != 0)
			{
				*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
				return error;
			}
			error = CMainFrame_ParseExpression(frame, value);
			if (error != 0)
			{
				*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
				return error;
			}
			*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
			// After the inner expression, the current token must start with 41 ')'. If it does
			// not, the int at offset 28012 is set to 1 and the function returns error 1 without
			// reading another token.
			if (*(sbyte*)((nint)frame + 27924) != 41)
			{
				*(int*)((nint)frame + 28012) = 1;
				return 1;
			}
			// Moves past the closing parenthesis, so the caller sees the token after it.
			error = CMainFrame_GetToken(frame);
			return error;
		}
		error = CMainFrame_ParseAtom(frame, value);
		return error;
	}

	/// <summary>
	/// Combines *left and *right and writes the result back into *left. *right is never written. op
	/// is an ASCII character and case k means character 37 + k; for example, case 6 is 43 '+'. Any
	/// character without a branch here, whether inside or outside the switch range, leaves *left
	/// unchanged.
	/// </summary>
	internal static unsafe void CMainFrame_ApplyOperator(CMainFrame* frame, sbyte op, float* left, float* right)
	{
		int equal;
		int both;
		int either;
		float exponent;
		float baseValue;
		switch (op - 37)
		{
		// Character 37, '%'. The quotient is truncated toward zero. For example, 7 % 3 gives 7 -
		// 2*3 = 1, and -7 % 3 gives -7 - (-2)*3 = -1.
		case 0:
			double dividend = *left;
			*left = (float)(dividend - (double)(float)(int)(dividend / *right) * (double)(*right));
			break;
		// Character 38, '&', a logical and. The result is 1 only if both operands are nonzero,
		// otherwise 0.
		case 1:
			if (*left != 0f && *right != 0f)
			{
				both = 1;
			}
			else
			{
				both = 0;
			}
			*left = both;
			break;
		case 2:
			break;
		case 3:
			break;
		case 4:
			break;
		case 5:
			*left = (float)((double)(*left) * (double)(*right));
			break;
		case 6:
			*left = (float)((double)(*left) + (double)(*right));
			break;
		case 7:
			break;
		case 8:
			*left = (float)((double)(*left) - (double)(*right));
			break;
		case 9:
			break;
		// Character 47, '/', done in double and rounded to float.
		case 10:
			*left = (float)((double)(*left) / (double)(*right));
			break;
		case 11:
			break;
		case 12:
			break;
		case 13:
			break;
		case 14:
			break;
		case 15:
			break;
		case 16:
			break;
		case 17:
			break;
		case 18:
			break;
		case 19:
			break;
		case 20:
			break;
		case 21:
			break;
		case 22:
			break;
		// Characters 60, 61 and 62, that is '<', '=' and '>', compare in double and give 1 or 0.
		case 23:
			if ((double)(*left) < (double)(*right))
			{
				*left = 1f;
			}
			else
			{
				*left = 0f;
			}
			break;
		case 24:
			if ((double)(*left) == (double)(*right))
			{
				equal = 1;
			}
			else
			{
				equal = 0;
			}
			*left = equal;
			break;
		case 25:
			if ((double)(*left) > (double)(*right))
			{
				*left = 1f;
			}
			else
			{
				*left = 0f;
			}
			break;
		case 26:
			break;
		case 27:
			break;
		case 28:
			break;
		case 29:
			break;
		case 30:
			break;
		case 31:
			break;
		case 32:
			break;
		case 33:
			break;
		case 34:
			break;
		case 35:
			break;
		case 36:
			break;
		case 37:
			break;
		case 38:
			break;
		case 39:
			break;
		case 40:
			break;
		case 41:
			break;
		case 42:
			break;
		case 43:
			break;
		case 44:
			break;
		case 45:
			break;
		case 46:
			break;
		case 47:
			break;
		case 48:
			break;
		case 49:
			break;
		case 50:
			break;
		case 51:
			break;
		case 52:
			break;
		case 53:
			break;
		case 54:
			break;
		case 55:
			break;
		case 56:
			break;
		// Character 94, '^', raises left to the power right with Math.Pow.
		case 57:
			baseValue = *left;
			exponent = *right;
			*left = (float)System.Math.Pow((double)baseValue, (double)exponent);
			break;
		case 58:
			break;
		case 59:
			break;
		case 60:
			break;
		case 61:
			break;
		case 62:
			break;
		case 63:
			break;
		case 64:
			break;
		case 65:
			break;
		case 66:
			break;
		case 67:
			break;
		case 68:
			break;
		case 69:
			break;
		case 70:
			break;
		case 71:
			break;
		case 72:
			break;
		case 73:
			break;
		case 74:
			break;
		case 75:
			break;
		case 76:
			break;
		case 77:
			break;
		case 78:
			break;
		case 79:
			break;
		case 80:
			break;
		case 81:
			break;
		case 82:
			break;
		case 83:
			break;
		case 84:
			break;
		case 85:
			break;
		case 86:
			break;
		// Character 124, '|', a logical or. The result is 0 only if both operands are 0.
		case 87:
			if (*left == 0f && *right == 0f)
			{
				either = 0;
			}
			else
			{
				either = 1;
			}
			*left = either;
			break;
		}
	}

	/// <summary>
	/// Applies a one-argument function to *value in place, choosing it by code. Codes 1 to 12 are
	/// abs, acos, asin, atan, cos, exp, truncation, log, log, log10, sin, sqrt and tan, in that
	/// order as the cases show. Any code without a branch leaves *value unchanged.
	/// </summary>
	internal static unsafe void CMainFrame_ApplyFunction(CMainFrame* frame, sbyte function, float* value)
	{
		int isZero;
		float tanArg;
		float sqrtArg;
		float sinArg;
		float log10Arg;
		float logArg;
		float expArg;
		float cosArg;
		float atanArg;
		float asinArg;
		float acosArg;
		switch (function - 1)
		{
		case 0:
			float absArg = *value;
			*value = (float)System.Math.Abs((double)absArg);
			break;
		case 1:
			acosArg = *value;
			*value = (float)System.Math.Acos((double)acosArg);
			break;
		case 2:
			asinArg = *value;
			*value = (float)System.Math.Asin((double)asinArg);
			break;
		case 3:
			atanArg = *value;
			*value = (float)System.Math.Atan((double)atanArg);
			break;
		case 4:
			cosArg = *value;
			*value = (float)System.Math.Cos((double)cosArg);
			break;
		case 5:
			expArg = *value;
			*value = (float)System.Math.Exp((double)expArg);
			break;
		// Code 7 truncates toward zero through an int cast, so 2.7 becomes 2 and -2.7 becomes -2.
		case 6:
			*value = (int)(double)(*value);
			break;
		case 7:
			logArg = *value;
			*value = (float)System.Math.Log((double)logArg);
			break;
		case 8:
			log10Arg = *value;
			*value = (float)System.Math.Log10((double)log10Arg);
			break;
		case 9:
			sinArg = *value;
			*value = (float)System.Math.Sin((double)sinArg);
			break;
		case 10:
			sqrtArg = *value;
			*value = (float)System.Math.Sqrt((double)sqrtArg);
			break;
		case 11:
			tanArg = *value;
			*value = (float)System.Math.Tan((double)tanArg);
			break;
		case 12:
			break;
		case 13:
			break;
		case 14:
			break;
		case 15:
			break;
		case 16:
			break;
		case 17:
			break;
		case 18:
			break;
		case 19:
			break;
		case 20:
			break;
		case 21:
			break;
		case 22:
			break;
		case 23:
			break;
		case 24:
			break;
		case 25:
			break;
		case 26:
			break;
		case 27:
			break;
		case 28:
			break;
		case 29:
			break;
		case 30:
			break;
		case 31:
			break;
		// Code 33, a logical not: 0 becomes 1 and any nonzero value becomes 0.
		case 32:
			if (*value == 0f)
			{
				isZero = 1;
			}
			else
			{
				isZero = 0;
			}
			*value = isZero;
			break;
		case 33:
			break;
		case 34:
			break;
		case 35:
			break;
		case 36:
			break;
		case 37:
			break;
		case 38:
			break;
		case 39:
			break;
		case 40:
			break;
		case 41:
			break;
		case 42:
			break;
		case 43:
			break;
		// Code 45 negates the value. Zero is skipped, so the result is never -0.
		case 44:
			if (*value != 0f)
			{
				*value = -*value;
			}
			break;
		}
	}

	/// <summary>
	/// Calls CMainFrame_MoveBack once for each character left in the expression buffer at 27924,
	/// and stops at the first nonzero return. With the CMainFrame_MoveBack shown, the counter drops
	/// by the remaining length.
	/// </summary>
	internal static unsafe sbyte CMainFrame_PutBack(CMainFrame* frame)
	{
		sbyte* cursor = (sbyte*)((nint)frame + 27924);
		// An empty buffer returns 0 at once without moving the counter.
		if (*cursor != 0)
		{
			do
			{
				if (CMainFrame_MoveBack(frame, 1) != 0)
				{
					return 1;
				}
				cursor = (sbyte*)((nint)cursor + 1);
			}
			while (*cursor != 0);
		}
		return 0;
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool CString_Less(ATL.CString* str1, ATL.CString* str2)
	{
		// Compares str1 with the character data of str2. The result is true only for a strictly
		// negative comparison, so equal strings give false.
		return CString_Compare(str1, CSimpleString_GetString((ATL.CSimpleString*)str2)) < 0;
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool CString_Greater(ATL.CString* str1, ATL.CString* str2)
	{
		return CString_Compare(str1, CSimpleString_GetString((ATL.CSimpleString*)str2)) > 0;
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool CString_Equal(ATL.CString* str1, sbyte ch2)
	{
		// True only when the string is exactly one character long and that character equals ch2.
		// An empty string gives false.
		return CSimpleString_GetLength((ATL.CSimpleString*)str1) == 1 && CSimpleString_GetAt((ATL.CSimpleString*)str1, 0) == ch2;
	}

	internal static unsafe int SocketServerArray_GetSize(SocketServerArray* array)
	{
		return *(int*)((nint)array + 8);
	}

	/// <summary>
	/// Returns the address of the slot, not the element. The element count is at offset 8 and the
	/// slot array at offset 4, with 4 bytes per slot, so index 3 gives the array address plus 12.
	/// An index outside 0 to count-1 throws.
	/// </summary>
	internal static unsafe CSocketServer** SocketServerArray_ElementAt(SocketServerArray* array, int nIndex)
	{
		if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
		{
			return (CSocketServer**)(nIndex * 4 + *(int*)((nint)array + 4));
		}
		AfxThrowInvalidArgException();
		return null;
	}

	internal static unsafe void DataItemArray_Serialize(DataItemArray* array, CArchive* archive)
	{
		// Bit 0 of the archive's int at offset 24 chooses the direction: clear means write, set
		// means read.
		if ((*(int*)((nint)archive + 24) & 1) == 0)
		{
			CArchive_WriteCount(archive, (uint)(*(int*)((nint)array + 8)));
		}
		else
		{
			uint count = CArchive_ReadCount(archive);
			// Resizes before the array pointer at offset 4 is read on the next line, because
			// SetSize may move the storage and the elements must be read into the new block.
			DataItemArray_SetSize(array, (int)count, -1);
		}
		SerializeDataItemElements(archive, (CDataItem*)(*(int*)((nint)array + 4)), *(int*)((nint)array + 8));
	}

	/// <summary>
	/// Zeroes the ints at offsets 4, 8, 12 and 16 and frees the block chain at offset 20. Node
	/// storage lives in that chain and is released as a whole, not node by node.
	/// </summary>
	internal static unsafe void CList_RemoveAll(bc* list)
	{
		bc.CNode* node = (bc.CNode*)(*(int*)((nint)list + 4));
		if (node != null)
		{
			do
			{
				node = (bc.CNode*)(*(int*)node);
			}
			while (node != null);
		}
		*(int*)((nint)list + 12) = 0;
		*(int*)((nint)list + 16) = 0;
		*(int*)((nint)list + 8) = 0;
		*(int*)((nint)list + 4) = 0;
		CPlex_FreeDataChain(*(int*)((nint)list + 20));
		*(int*)((nint)list + 20) = 0;
	}

	/// <summary>
	/// Writes or reads nCount 4-byte slots as raw bytes, in chunks of at most MaxElementsPerChunk.
	/// A nonzero count with a null array throws before any I/O. A count of 0 does nothing.
	/// </summary>
	internal static unsafe void SerializeCommandElements(CArchive* ar, CCommand** pElements, int nCount)
	{
		if (nCount != 0 && pElements == null)
		{
			AfxThrowInvalidArgException();
		}
		uint remainingIn;
		uint remainingOut;
		uint chunkIn;
		uint chunkOut;
		CCommand** readPtr;
		if ((*(int*)((nint)ar + 24) & 1) == 0)
		{
			remainingOut = (uint)nCount;
			CCommand** writePtr = pElements;
			if ((uint)nCount > 0u)
			{
				do
				{
					if (remainingOut < MaxElementsPerChunk)
					{
						chunkOut = remainingOut;
					}
					else
					{
						chunkOut = MaxElementsPerChunk;
					}
					CArchive_Write(ar, (void*)writePtr, chunkOut * 4u);
					remainingOut = remainingOut - chunkOut;
					writePtr = (CCommand**)((int)(chunkOut * 4u) + (nint)writePtr);
				}
				while (remainingOut > 0u);
			}
		}
		else
		{
			remainingIn = (uint)nCount;
			readPtr = pElements;
			if ((uint)nCount > 0u)
			{
				do
				{
					if (remainingIn < MaxElementsPerChunk)
					{
						chunkIn = remainingIn;
					}
					else
					{
						chunkIn = MaxElementsPerChunk;
					}
					uint bytes = chunkIn * 4u;
					// A short read throws an end-of-file archive exception, so a partly filled
					// array is not reported as success.
					if (CArchive_Read(ar, (void*)readPtr, bytes) != bytes)
					{
						AfxThrowArchiveException(ArchiveEndOfFile, 0);
						break;
					}
					remainingIn = remainingIn - chunkIn;
					readPtr = (CCommand**)((int)(chunkIn * 4u) + (nint)readPtr);
				}
				while (remainingIn > 0u);
			}
		}
	}

	/// <summary>
	/// Raw transfer of 76-byte items. It follows the same rules as SerializeCommandElements.
	/// </summary>
	internal static unsafe void SerializeDataItemElements(CArchive* ar, CDataItem* pElements, int nCount)
	{
		if (nCount != 0 && pElements == null)
		{
			AfxThrowInvalidArgException();
		}
		uint remainingIn;
		uint remainingOut;
		uint chunkIn;
		CDataItem* readPtr;
		uint chunkOut;
		CDataItem* writePtr;
		uint bytesToRead;
		uint readBytes;
		if ((*(int*)((nint)ar + 24) & 1) == 0)
		{
			remainingOut = (uint)nCount;
			writePtr = pElements;
			if ((uint)nCount > 0u)
			{
				do
				{
					// Caps a chunk at 28256363 items, which is 2,147,483,588 bytes, just under
					// int.MaxValue. Because of that cap, the (int) casts of the byte counts used
					// to move the pointer cannot overflow.
					if (remainingOut < 28256363u)
					{
						chunkOut = remainingOut;
					}
					else
					{
						chunkOut = 28256363u;
					}
					uint writeBytes = chunkOut * 76u;
					CArchive_Write(ar, (void*)writePtr, writeBytes);
					remainingOut = remainingOut - chunkOut;
					writePtr = (CDataItem*)((int)writeBytes + (nint)writePtr);
				}
				while (remainingOut > 0u);
			}
		}
		else
		{
			remainingIn = (uint)nCount;
			readPtr = pElements;
			if ((uint)nCount > 0u)
			{
				do
				{
					if (remainingIn < 28256363u)
					{
						chunkIn = remainingIn;
					}
					else
					{
						chunkIn = 28256363u;
					}
					readBytes = chunkIn * 76u;
					bytesToRead = readBytes;
					if (CArchive_Read(ar, (void*)readPtr, bytesToRead) != bytesToRead)
					{
						AfxThrowArchiveException(ArchiveEndOfFile, 0);
						break;
					}
					remainingIn = remainingIn - chunkIn;
					readPtr = (CDataItem*)((int)readBytes + (nint)readPtr);
				}
				while (remainingIn > 0u);
			}
		}
	}

	/// <summary>
	/// A placement delete that does nothing. Memory built in place is owned and freed elsewhere.
	/// </summary>
	internal static unsafe void delete(void* pointer, void* place)
	{
	}

	internal static unsafe void* CPlex_Data(CPlex* plex)
	{
		// The data area starts 4 bytes past the block's header.
		return (void*)((nint)plex + 4);
	}

	internal static unsafe ATL.IAtlStringMgr* StrTraitMFC_GetDefaultManager()
	{
		return AfxGetStringManager();
	}

	internal static unsafe int MoveFile(sbyte* lpExistingFileName, sbyte* lpNewFileName)
	{
		return MoveFileA(lpExistingFileName, lpNewFileName);
	}

	internal static unsafe double COleDateTime_GetDate(ATL.COleDateTime* date)
	{
		return *(double*)date;
	}

	/// <summary>
	/// Stores self minus date, in days, into span and returns span. Each value is first put through
	/// the same negative-value mapping as COleDateTime_DoubleFromDate. For example, self 2.5 and
	/// date -1.25 (mapped to -0.75) give 3.25. If the difference is outside plus or minus
	/// 3,615,897, the span's status int at offset 8 is set to 1.
	/// </summary>
	internal static unsafe ATL.COleDateTimeSpan* COleDateTime_Subtract(ATL.COleDateTime* self, ATL.COleDateTimeSpan* span, ATL.COleDateTime* date)
	{
		double otherValue;
		double value = *(double*)self;
		double difference;
		double otherCeiled;
		double otherAdjusted;
		double valueCeiled;
		double valueAdjusted;
		if (value >= 0.0)
		{
			valueAdjusted = value;
		}
		else
		{
			valueCeiled = ceil(value);
			valueAdjusted = valueCeiled - (value - valueCeiled);
		}
		otherValue = *(double*)date;
		if (otherValue >= 0.0)
		{
			otherAdjusted = otherValue;
		}
		else
		{
			otherCeiled = ceil(otherValue);
			otherAdjusted = otherCeiled - (otherValue - otherCeiled);
		}
		difference = valueAdjusted - otherAdjusted;
		*(double*)span = difference;
		*(int*)((nint)span + 8) = 0;
		if (difference < -3.615897E+06 || difference > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
		return span;
	}

	internal static unsafe ATL.COleDateTimeSpan* COleDateTimeSpan_Construct(ATL.COleDateTimeSpan* span, double dblSpanSrc)
	{
		*(double*)span = dblSpanSrc;
		*(int*)((nint)span + 8) = 0;
		// The status is reset to 0 first and set to 1 only when the value is out of range.
		if (dblSpanSrc < -3.615897E+06 || dblSpanSrc > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
		return span;
	}

	/// <summary>
	/// Can only set the status to 1. It never clears a status that is already set.
	/// </summary>
	internal static unsafe void COleDateTimeSpan_CheckRange(ATL.COleDateTimeSpan* span)
	{
		if (*(double*)span < -3.615897E+06 || *(double*)span > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
	}

	/// <summary>
	/// Non-negative values are returned unchanged. A negative value keeps its whole part, and its
	/// fraction is measured forward instead. For example, -1.25 has ceil -1 and gives -1 - (-0.25)
	/// = -0.75.
	/// </summary>
	internal static double COleDateTime_DoubleFromDate(double date)
	{
		if (date >= 0.0)
		{
			return date;
		}
		double ceiled = ceil(date);
		return ceiled - (date - ceiled);
	}

	internal static unsafe double COleDateTimeSpan_GetTotalDays(ATL.COleDateTimeSpan* span)
	{
		return *(double*)span;
	}

	/// <summary>
	/// Stores the raw double and sets the status at offset 8 to 0, without any range check.
	/// </summary>
	internal static unsafe ATL.COleDateTime* COleDateTime_Construct(ATL.COleDateTime* date, double dtSrc)
	{
		*(double*)date = dtSrc;
		*(int*)((nint)date + 8) = 0;
		return date;
	}

	/// <summary>
	/// Each float math wrapper from here to powf widens its argument to double, calls System.Math
	/// and rounds the result back to float. The two names in each pair behave the same.
	/// </summary>
	internal static float tan(float _X)
	{
		return (float)System.Math.Tan((double)_X);
	}

	internal static float tanf(float _X)
	{
		return (float)System.Math.Tan((double)_X);
	}

	internal static float sqrt(float _X)
	{
		return (float)System.Math.Sqrt((double)_X);
	}

	internal static float sqrtf(float _X)
	{
		return (float)System.Math.Sqrt((double)_X);
	}

	internal static float sin(float _X)
	{
		return (float)System.Math.Sin((double)_X);
	}

	internal static float sinf(float _X)
	{
		return (float)System.Math.Sin((double)_X);
	}

	internal static float log10(float _X)
	{
		return (float)System.Math.Log10((double)_X);
	}

	internal static float log10f(float _X)
	{
		return (float)System.Math.Log10((double)_X);
	}

	internal static float log(float _X)
	{
		return (float)System.Math.Log((double)_X);
	}

	internal static float logf(float _X)
	{
		return (float)System.Math.Log((double)_X);
	}

	internal static float exp(float _X)
	{
		return (float)System.Math.Exp((double)_X);
	}

	internal static float expf(float _X)
	{
		return (float)System.Math.Exp((double)_X);
	}

	internal static float cos(float _X)
	{
		return (float)System.Math.Cos((double)_X);
	}

	internal static float cosf(float _X)
	{
		return (float)System.Math.Cos((double)_X);
	}

	internal static float atan(float _X)
	{
		return (float)System.Math.Atan((double)_X);
	}

	internal static float atanf(float _X)
	{
		return (float)System.Math.Atan((double)_X);
	}

	internal static float asin(float _X)
	{
		return (float)System.Math.Asin((double)_X);
	}

	internal static float asinf(float _X)
	{
		return (float)System.Math.Asin((double)_X);
	}

	internal static float acos(float _X)
	{
		return (float)System.Math.Acos((double)_X);
	}

	internal static float acosf(float _X)
	{
		return (float)System.Math.Acos((double)_X);
	}

	internal static float abs(float _X)
	{
		return (float)System.Math.Abs((double)_X);
	}

	internal static float fabsf(float _X)
	{
		return (float)System.Math.Abs((double)_X);
	}

	internal static float pow(float _X, float _Y)
	{
		return (float)System.Math.Pow((double)_X, (double)_Y);
	}

	internal static float powf(float _X, float _Y)
	{
		return (float)System.Math.Pow((double)_X, (double)_Y);
	}

	/// <summary>
	/// gmtime and time forward to the 64-bit CRT functions, so the time value is always a long.
	/// </summary>
	internal static unsafe tm* gmtime(long* _Time)
	{
		return _gmtime64(_Time);
	}

	internal static unsafe long time(long* _Time)
	{
		return _time64(_Time);
	}

	internal static unsafe int CreateDirectory(sbyte* lpPathName, _SECURITY_ATTRIBUTES* lpSecurityAttributes)
	{
		return CreateDirectoryA(lpPathName, lpSecurityAttributes);
	}

	internal static unsafe int DeleteFile(sbyte* lpFileName)
	{
		return DeleteFileA(lpFileName);
	}

	internal static unsafe int CopyFile(sbyte* lpExistingFileName, sbyte* lpNewFileName, int bFailIfExists)
	{
		return CopyFileA(lpExistingFileName, lpNewFileName, bFailIfExists);
	}

	internal static unsafe int CStringArray_Add(CStringArray* array, ATL.CString* newElement)
	{
		// The current size becomes the new element's index. SetAtGrow grows the array by one, so a
		// size of 5 stores the element at index 5 and returns 5.
		int index = *(int*)((nint)array + 8);
		CStringArray_SetAtGrow(array, index, newElement);
		return index;
	}

	internal static unsafe void CStringArray_RemoveAll(CStringArray* array)
	{
		// Sets the size to 0. The -1 keeps the array's current grow setting.
		CStringArray_SetSize(array, 0, -1);
	}

	internal static unsafe int CListCtrl_DeleteAllItems(CListCtrl* listCtrl)
	{
		return SendMessageA(*(int*)((nint)listCtrl + 32), 4105u, 0u, 0);
	}

	internal static unsafe int CAsyncSocket_ShutDown(CAsyncSocket* socket, int nHow)
	{
		int result;
		// A shutdown result of -1 maps to 0. Any other result maps to 1. The socket handle is the
		// int at offset 4.
		if (-1 == shutdown((uint)(*(int*)((nint)socket + 4)), nHow))
		{
			result = 0;
		}
		else
		{
			result = 1;
		}
		return result;
	}

	internal static unsafe int CWnd_PostMessage(CWnd* wnd, uint message, uint wParam, int lParam)
	{
		return PostMessageA(*(int*)((nint)wnd + 32), message, wParam, lParam);
	}

	internal static unsafe int CWnd_KillTimer(CWnd* wnd, uint nIDEvent)
	{
		return KillTimer(*(int*)((nint)wnd + 32), nIDEvent);
	}

	internal static unsafe int CAsyncSocket_Listen(CAsyncSocket* socket, int nConnectionBacklog)
	{
		int result;
		// Uses the same 0/1 mapping on the listen result as CAsyncSocket_ShutDown does on
		// shutdown.
		if (-1 == listen((uint)(*(int*)((nint)socket + 4)), nConnectionBacklog))
		{
			result = 0;
		}
		else
		{
			result = 1;
		}
		return result;
	}

	internal static unsafe uint CAsyncSocket_GetSocketHandle(CAsyncSocket* socket)
	{
		return (uint)(*(int*)((nint)socket + 4));
	}

	internal static unsafe int CSocket_Create(CSocket* socket, uint nSocketPort, int nSocketType, sbyte* lpszSocketAddress)
	{
		// Passes a fixed 63 as the fourth argument, so callers cannot choose that value.
		return CAsyncSocket_Create((CAsyncSocket*)socket, nSocketPort, nSocketType, 63, lpszSocketAddress);
	}

	internal static unsafe uint CControlBar_GetBarStyle(CControlBar* controlBar)
	{
		return (uint)(*(int*)((nint)controlBar + 128));
	}

	internal static unsafe int CToolBar_LoadToolBar(CToolBar* toolBar, uint nIDResource)
	{
		// Narrows the ID to 16 bits and calls the ushort overload. IDs above 65535 lose their high
		// bits; for example, 65537 becomes 1.
		return CToolBar_LoadToolBar(toolBar, (ushort)nIDResource);
	}

	/// <summary>
	/// Fills the four ints at offsets 0, 4, 8 and 12 in the order left, top, right, bottom, and
	/// returns the same pointer.
	/// </summary>
	internal static unsafe CRect* Rect_Construct(CRect* rect, int left, int top, int right, int bottom)
	{
		*(int*)rect = left;
		*(int*)((nint)rect + 4) = top;
		*(int*)((nint)rect + 8) = right;
		*(int*)((nint)rect + 12) = bottom;
		return rect;
	}

	internal static unsafe int CProgressCtrl_SetPos(CProgressCtrl* progress, int nPos)
	{
		return SendMessageA(*(int*)((nint)progress + 32), 1026u, (uint)nPos, 0);
	}

	internal static unsafe void CProgressCtrl_SetRange(CProgressCtrl* progress, short nLower, short nUpper)
	{
		// Packs nUpper into the high 16 bits and nLower into the low 16 bits. The ushort casts
		// keep a negative nLower from spreading into the high half. For example, lower 0 and upper
		// 100 give 6553600, and lower -1 and upper 100 give 6619135.
		SendMessageA(*(int*)((nint)progress + 32), 1025u, 0u, (ushort)nUpper << 16 | (ushort)nLower);
	}
}
