internal partial class Module1
{
	/// <summary>
	/// Paste handler. It copies the clipboard text into a buffer, passes the buffer to wzl, and
	/// then replaces the selection with it, allowing undo (EM_REPLACESEL). Without clipboard access
	/// it only beeps.
	/// </summary>
	internal static unsafe int wzm(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		if (OpenClipboard(*(int*)((nint)edit + 32)) != 0)
		{
			sbyte* buffer;
			sbyte* source;
			sbyte* clipboardText;
			void* clipboardHandle = GetClipboardData(1u);
			if (clipboardHandle != null)
			{
				clipboardText = (sbyte*)GlobalLock(clipboardHandle);
				if (clipboardText != null)
				{
					// The buffer is sized by GlobalSize, which is at least the text length plus
					// its terminator, so the copy loop cannot run past it.
					buffer = (sbyte*)aaud(GlobalSize(clipboardHandle));
					if (buffer != null)
					{
						source = clipboardText;
						sbyte ch;
						// The copy writes through the source address plus a fixed distance between
						// the two buffers. The terminator is copied as well, and the loop stops on
						// it.
						int offset = (int)((nint)buffer - (nint)clipboardText);
						do
						{
							ch = *source;
							*(sbyte*)(offset + (nint)source) = ch;
							source = (sbyte*)((nint)source + 1);
						}
						while (ch != 0);
						wzl(edit, buffer);
						SendMessageA(*(int*)((nint)edit + 32), 194u, 1u, buffer);
						// The copy is freed before the unlock. The clipboard is closed on every
						// path where it was opened.
						aatf((void*)buffer);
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

	internal static unsafe int wzn(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return aauz((CWnd*)edit);
	}

	internal static unsafe int wzo(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return aauz((CWnd*)edit);
	}

	internal static unsafe int wzp(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return aauz((CWnd*)edit);
	}

	internal static unsafe int wzq(CFocusEditCtrl* edit, uint wParam, int lParam)
	{
		return aauz((CWnd*)edit);
	}

	internal static unsafe void wzs(CFocusEditCtrl* edit, uint nChar, uint nRepCnt, uint nFlags)
	{
		aauz((CWnd*)edit);
	}

	internal static unsafe void wzt(CWnd* wnd, uint nChar, uint nRepCnt, uint nFlags)
	{
		aauz(wnd);
	}

	internal static unsafe void wzu(CEdit* edit, sbyte* lpszNewText, int bCanUndo)
	{
		SendMessageA(*(int*)((nint)edit + 32), 194u, (uint)bCanUndo, lpszNewText);
	}

	internal static unsafe int wzv(CWnd* wnd)
	{
		return OpenClipboard(*(int*)((nint)wnd + 32));
	}

	internal static unsafe sbyte* strpbrk(sbyte* _Str, sbyte* _Control)
	{
		return abfw(_Str, _Control);
	}

	internal static unsafe void wzw(CEdit* edit)
	{
		SendMessageA(*(int*)((nint)edit + 32), 770u, 0u, 0);
	}

	internal static unsafe int wzx(CWnd* wnd, CDC* pDC)
	{
		return aauz(wnd);
	}

	/// <summary>
	/// A null brush gives a null handle rather than being dereferenced.
	/// </summary>
	internal static unsafe HBRUSH__* wzy(CBrush* brush)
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

	internal static unsafe CWnd* wzz()
	{
		return aaxq(GetFocus());
	}

	internal static unsafe void xaa(CWnd* wnd, int bAccept)
	{
		DragAcceptFiles(*(int*)((nint)wnd + 32), bAccept);
	}

	internal static unsafe int xab(CBrush* brush, uint crColor)
	{
		return aavg((CGdiObject*)brush, (void*)CreateSolidBrush(crColor));
	}

	internal static unsafe void xbd(CGraphSettingDataFile* dialog)
	{
		aatx((CDialog*)dialog);
	}

	internal static unsafe void xbe(CGraphSettingDataFile* dialog, CDataExchange* pDX)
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

	internal static unsafe AFX_MSGMAP* xbf(CGraphSettingDataFile* dialog)
	{
		return xbg();
	}

	/// <summary>
	/// Loads the dialog icon once, keeps it at 180, and sets it as both the large (1) and small (0)
	/// icon.
	/// </summary>
	internal static unsafe int xbh(CGraphSettingDataFile* dialog)
	{
		aawj((CDialog*)dialog);
		AfxGetModuleState();
		HICON__* icon = LoadIconA(AfxFindResourceHandle(166, 14), 166);
		*(int*)((nint)dialog + 180) = (int)icon;
		SendMessageA(*(int*)((nint)dialog + 32), 128u, 1u, icon);
		SendMessageA(*(int*)((nint)dialog + 32), 128u, 0u, *(int*)((nint)dialog + 180));
		return 1;
	}

	internal static unsafe AFX_MSGMAP* xbl(CHeaderCtrlEx* header)
	{
		return xbm();
	}

	internal static unsafe int DrawText(HDC__* hdc, sbyte* lpchText, int cchText, tagRECT* lprc, uint format)
	{
		return DrawTextA(hdc, lpchText, cchText, lprc, format);
	}

	internal static unsafe AFX_MSGMAP* xcr(CHeaderCtrlMy* header)
	{
		return xcs();
	}

	internal static unsafe void xdy(CLoopPeriod* dialog, CDataExchange* pDX)
	{
		DDX_Control(pDX, 1227, (CWnd*)((nint)dialog + 136));
		DDX_Control(pDX, 1226, (CWnd*)((nint)dialog + 220));
		DDX_Control(pDX, 1225, (CWnd*)((nint)dialog + 304));
		DDX_Control(pDX, 1196, (CWnd*)((nint)dialog + 388));
	}

	internal static unsafe AFX_MSGMAP* xdz(CLoopPeriod* dialog)
	{
		return xea();
	}

	/// <summary>
	/// Clears the first byte at 116 before the default handling runs.
	/// </summary>
	internal static unsafe void xed(CLoopPeriod* dialog)
	{
		*(sbyte*)((nint)dialog + 116) = 0;
		aauz((CWnd*)dialog);
	}

	internal static unsafe int xef(CComboBox* comboBox, sbyte* lpszString)
	{
		return SendMessageA(*(int*)((nint)comboBox + 32), 323u, 0u, lpszString);
	}

	internal static unsafe void xeg(CWnd* wnd, CWnd* pWnd)
	{
		aauz(wnd);
	}

	internal static unsafe void xeh(CWnd* wnd, uint nChar, uint nRepCnt, uint nFlags)
	{
		aauz(wnd);
	}

	internal static unsafe void xei(CWnd* wnd, int x, int y)
	{
		aauz(wnd);
	}

	/// <summary>
	/// The whole bar is invalidated so that the pane change is repainted.
	/// </summary>
	internal static unsafe void xej(XStatusBar* statusBar, int ix, sbyte* on, sbyte* off)
	{
		aake(aaku(statusBar, ix), on, off);
		InvalidateRect(*(int*)((nint)statusBar + 32), 0, 0);
	}

	internal static unsafe void xek(XStatusBar* statusBar, int ix, int newMode)
	{
		aaka(aaku(statusBar, ix), newMode);
		InvalidateRect(*(int*)((nint)statusBar + 32), 0, 0);
	}

	internal static unsafe sbyte* xeo(std.runtime_error* error)
	{
		return aawn((std.aq*)((nint)error + 12));
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool xet(CSerial* serial)
	{
		int isOpen;
		if (*(int*)((nint)serial + 12) == 0)
		{
			isOpen = 0;
		}
		else
		{
			isOpen = 1;
		}
		return (byte)isOpen != 0;
	}

	/// <summary>
	/// Creates the main frame. If the constructor throws, the finally block frees the raw
	/// allocation, because constructed is still false at that point.
	/// </summary>
	internal static unsafe CObject* xfz()
	{
		CMainFrame* memory = (CMainFrame*)@new(28312u);
		bool constructed = false;
		CMainFrame* frame;
		try
		{
			if (memory != null)
			{
				frame = xgf(memory);
			}
			else
			{
				frame = null;
			}
			constructed = true;
		}
		finally
		{
			if (!constructed)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&LoggerClient.Module1.lam), (void*)memory);
			}
		}
		return (CObject*)frame;
	}

	internal static unsafe CRuntimeClass* xga()
	{
		return abag();
	}

	internal static unsafe AFX_MSGMAP* xgd(CMainFrame* frame)
	{
		return xge();
	}

	/// <summary>
	/// Sets the starting window size to 900×600 before the base class handles the create structure.
	/// </summary>
	internal static unsafe int xgn(CMainFrame* frame, tagCREATESTRUCTA* cs)
	{
		*(int*)((nint)cs + 20) = 900;
		*(int*)((nint)cs + 16) = 600;
		int result;
		if (aazu((CFrameWnd*)frame, cs) != 0)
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
	/// LED state 1 and state 3 are fixed settings. State 2 changes with tick parity, so calling
	/// this every tick makes the LED blink.
	/// </summary>
	internal static unsafe void xhf(CMainFrame* frame, CWaitMergeM* waitDialog, int state, int tick)
	{
		switch (state)
		{
		case 1:
			aacr((CLed*)((nint)waitDialog + 376), 0, 0, 64);
			break;
		case 2:
			if (tick % 2 != 0)
			{
				aacr((CLed*)((nint)waitDialog + 376), 0, 0, 64);
				break;
			}
			aacr((CLed*)((nint)waitDialog + 376), 0, 1, 64);
			break;
		case 3:
			aacr((CLed*)((nint)waitDialog + 376), 16, 0, 64);
			break;
		}
	}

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

	internal static unsafe void xhw(CWaitExportingToExcelDlg* dialog)
	{
		aatx((CDialog*)dialog);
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
		aauz((CWnd*)frame);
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

	internal static unsafe int xka(CMainFrame* frame, ATL.aj* text)
	{
		aath(text);
		return 1;
	}

	internal static unsafe int xkb(CMainFrame* frame, ATL.aj* text)
	{
		aath(text);
		return 1;
	}

	internal static unsafe void xkh(CMainFrame* frame, CMenu* pMenu)
	{
		aazd((CFrameWnd*)frame, pMenu);
		*(int*)((nint)frame + 1032) = 1;
	}

	internal static unsafe void xki(CMainFrame* frame, uint fwSide, tagRECT* pRect)
	{
		aauz((CWnd*)frame);
		*(int*)((nint)frame + 1032) = 1;
	}

	/// <summary>
	/// Whitespace test: control characters and space count, but NUL, CR and LF do not, so the
	/// parser can still see line ends and the terminator.
	/// </summary>
	internal static unsafe sbyte xlx(CMainFrame* frame, sbyte ch)
	{
		if (ch <= 32 && ch != 0 && ch != 13 && ch != 10)
		{
			return 1;
		}
		return 0;
	}

	/// <summary>
	/// Adjusts the counter at 28256 and always reports success (0).
	/// </summary>
	internal static unsafe sbyte xly(CMainFrame* frame, int count)
	{
		*(int*)((nint)frame + 28256) = *(int*)((nint)frame + 28256) + count;
		return 0;
	}

	internal static unsafe sbyte xlz(CMainFrame* frame, int count)
	{
		*(int*)((nint)frame + 28256) = *(int*)((nint)frame + 28256) - count;
		return 0;
	}

	/// <summary>
	/// Reads one operand. An opening bracket (40) with the flag at 28004 set starts a nested
	/// subexpression. The depth counter at 28252 goes up before the nested parse and comes down on
	/// every exit path, so an error return leaves the depth balanced.
	/// </summary>
	internal static unsafe sbyte xmi(CMainFrame* frame, float* value)
	{
		sbyte error;
		if (*(sbyte*)((nint)frame + 27924) == 40 && *(sbyte*)((nint)frame + 28004) == 1)
		{
			*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + 1;
			error = xlw(frame);
			if (error != 0)
			{
				*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
				return error;
			}
			error = xme(frame, value);
			if (error != 0)
			{
				*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
				return error;
			}
			*(int*)((nint)frame + 28252) = *(int*)((nint)frame + 28252) + -1;
			// A missing closing bracket (41) sets the error flag at 28012 and returns 1. When the
			// bracket is present, the next token is read.
			if (*(sbyte*)((nint)frame + 27924) != 41)
			{
				*(int*)((nint)frame + 28012) = 1;
				return 1;
			}
			error = xlw(frame);
			return error;
		}
		// Anything other than a bracketed group is parsed as a plain value.
		error = xmj(frame, value);
		return error;
	}

	/// <summary>
	/// Applies a binary operator in place on left, chosen by the character code minus 37. Results
	/// go through double and are then narrowed to float. Codes that have no case leave left
	/// unchanged. Logical and comparison cases store 1 or 0.
	/// </summary>
	internal static unsafe void xmk(CMainFrame* frame, sbyte op, float* left, float* right)
	{
		int equal;
		int both;
		int either;
		float exponent;
		float baseValue;
		switch (op - 37)
		{
		case 0:
			// Floating remainder with truncation toward zero: 7.5 % 2 gives 7.5 - 3*2 = 1.5, and
			// -7.5 % 2 gives -1.5. Right = 0 makes the int cast overflow.
			double dividend = *left;
			*left = (float)(dividend - (double)(float)(int)(dividend / *right) * (double)(*right));
			break;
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
	/// Applies a one-argument function chosen by code minus 1. Domain errors such as the square
	/// root or log of a negative number give NaN. They do not raise an error.
	/// </summary>
	internal static unsafe void xml(CMainFrame* frame, sbyte function, float* value)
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
		case 32:
			// Logical NOT, which maps 0 to 1 and any nonzero value to 0.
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
		case 44:
			// Negation is skipped for zero, so the result is never -0.
			if (*value != 0f)
			{
				*value = -*value;
			}
			break;
		}
	}

	/// <summary>
	/// Calls xlz once for each character left in the expression buffer at 27924, and stops at the
	/// first nonzero return. With the xlz shown, the counter drops by the remaining length.
	/// </summary>
	internal static unsafe sbyte xmn(CMainFrame* frame)
	{
		sbyte* cursor = (sbyte*)((nint)frame + 27924);
		if (*cursor != 0)
		{
			do
			{
				if (xlz(frame, 1) != 0)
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
	internal static unsafe bool xmu(ATL.aj* str1, ATL.aj* str2)
	{
		return (byte)(aasz(str1, aaup((ATL.at*)str2)) < 0 ? 1 : 0) != 0;
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool xmv(ATL.aj* str1, ATL.aj* str2)
	{
		return (byte)(aasz(str1, aaup((ATL.at*)str2)) > 0 ? 1 : 0) != 0;
	}

	[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	internal static unsafe bool kww(ATL.aj* str1, sbyte ch2)
	{
		int matches;
		// True only for a string of exactly one character equal to ch2.
		if (aauf((ATL.at*)str1) == 1 && aawo((ATL.at*)str1, 0) == ch2)
		{
			matches = 1;
		}
		else
		{
			matches = 0;
		}
		return (byte)matches != 0;
	}

	internal static unsafe int xna(bd* array)
	{
		return *(int*)((nint)array + 8);
	}

	/// <summary>
	/// Bounds-checked element access. An index below 0 or at or past the count at 8 throws an
	/// invalid-argument exception instead of returning a pointer.
	/// </summary>
	internal static unsafe CSocketServer** xnb(bd* array, int nIndex)
	{
		if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
		{
			return (CSocketServer**)(nIndex * 4 + *(int*)((nint)array + 4));
		}
		AfxThrowInvalidArgException();
		return null;
	}

	/// <summary>
	/// Stores the count and then the items. On load it reads the count and resizes the array before
	/// the raw read fills it.
	/// </summary>
	internal static unsafe void xne(sd* array, CArchive* archive)
	{
		if ((*(int*)((nint)archive + 24) & 1) == 0)
		{
			aatr(archive, (uint)(*(int*)((nint)array + 8)));
		}
		else
		{
			uint count = aatq(archive);
			xnl(array, (int)count, -1);
		}
		xnn(archive, (CDataItem*)(*(int*)((nint)array + 4)), *(int*)((nint)array + 8));
	}

	/// <summary>
	/// Walks to the end of the node chain and then resets the counts and the head, tail and free
	/// pointers. The block chain at 20 is released once.
	/// </summary>
	internal static unsafe void xnj(bc* list)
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
		aaza(*(int*)((nint)list + 20));
		*(int*)((nint)list + 20) = 0;
	}

	/// <summary>
	/// Serialises raw pointer-sized entries. Storing or loading is chosen by bit 1 of the archive
	/// mode. Chunks of at most 536,870,911 items keep the byte count 4*n below 2^31.
	/// </summary>
	internal static unsafe void xnm(CArchive* ar, CCommand** pElements, int nCount)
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
					if (remainingOut < 536870911u)
					{
						chunkOut = remainingOut;
					}
					else
					{
						chunkOut = 536870911u;
					}
					aatt(ar, (void*)writePtr, chunkOut * 4u);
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
					if (remainingIn < 536870911u)
					{
						chunkIn = remainingIn;
					}
					else
					{
						chunkIn = 536870911u;
					}
					uint bytes = chunkIn * 4u;
					// A short read raises an archive end-of-file error rather than leaving a
					// partly filled array unreported.
					if (aats(ar, (void*)readPtr, bytes) != bytes)
					{
						AfxThrowArchiveException(3, 0);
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
	/// Same chunked raw copy for 76-byte items. The limit 28,256,363 * 76 = 2,147,483,588 stays
	/// below 2^31.
	/// </summary>
	internal static unsafe void xnn(CArchive* ar, CDataItem* pElements, int nCount)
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
					if (remainingOut < 28256363u)
					{
						chunkOut = remainingOut;
					}
					else
					{
						chunkOut = 28256363u;
					}
					uint writeBytes = chunkOut * 76u;
					aatt(ar, (void*)writePtr, writeBytes);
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
					if (aats(ar, (void*)readPtr, bytesToRead) != bytesToRead)
					{
						AfxThrowArchiveException(3, 0);
						break;
					}
					remainingIn = remainingIn - chunkIn;
					readPtr = (CDataItem*)((int)readBytes + (nint)readPtr);
				}
				while (remainingIn > 0u);
			}
		}
	}

	internal static unsafe void delete(void* pointer, void* place)
	{
	}

	internal static unsafe void* xno(CPlex* plex)
	{
		return (void*)((nint)plex + 4);
	}

	internal static unsafe ATL.IAtlStringMgr* xnp()
	{
		return AfxGetStringManager();
	}

	internal static unsafe int MoveFile(sbyte* lpExistingFileName, sbyte* lpNewFileName)
	{
		return MoveFileA(lpExistingFileName, lpNewFileName);
	}

	internal static unsafe double xnq(ATL.COleDateTime* date)
	{
		return *(double*)date;
	}

	/// <summary>
	/// Subtracts two dates stored as doubles. The date before 1899-12-30 is in a mixed form where
	/// the whole part counts back and the fraction counts forward, so each side is first made
	/// linear: -1.25 becomes -1 - (-1.25 - -1) = -0.75. The span is then marked invalid when it
	/// leaves roughly ±3,615,897 days.
	/// </summary>
	internal static unsafe ATL.COleDateTimeSpan* xnr(ATL.COleDateTime* self, ATL.COleDateTimeSpan* span, ATL.COleDateTime* date)
	{
		double otherValue;
		double value = *(double*)self;
		double difference;
		double otherCeiled;
		double otherAdjusted;
		double valueCeiled;
		double valueAdjusted;
		// Values of zero or more are already linear and are used as they are.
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
		// The span status is reset to valid and then set to 1 only when the difference is outside
		// the range. Callers read the status at offset 8, so both writes are needed.
		if (difference < -3.615897E+06 || difference > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
		return span;
	}

	/// <summary>
	/// Sets the span from a raw day count, with the same valid/invalid rule as the subtraction.
	/// </summary>
	internal static unsafe ATL.COleDateTimeSpan* xns(ATL.COleDateTimeSpan* span, double dblSpanSrc)
	{
		*(double*)span = dblSpanSrc;
		*(int*)((nint)span + 8) = 0;
		if (dblSpanSrc < -3.615897E+06 || dblSpanSrc > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
		return span;
	}

	/// <summary>
	/// Only ever raises the invalid flag here and never clears it.
	/// </summary>
	internal static unsafe void xnt(ATL.COleDateTimeSpan* span)
	{
		if (*(double*)span < -3.615897E+06 || *(double*)span > 3.615897E+06)
		{
			*(int*)((nint)span + 8) = 1;
		}
	}

	/// <summary>
	/// Same linearisation as in the span subtraction: -2.5 gives ceil -2, then -2 - (-0.5) = -1.5.
	/// </summary>
	internal static double xnu(double date)
	{
		if (date >= 0.0)
		{
			return date;
		}
		double ceiled = ceil(date);
		return ceiled - (date - ceiled);
	}

	internal static unsafe double xnv(ATL.COleDateTimeSpan* span)
	{
		return *(double*)span;
	}

	/// <summary>
	/// Stores the date value and sets its status to valid without any range check.
	/// </summary>
	internal static unsafe ATL.COleDateTime* lad(ATL.COleDateTime* date, double dtSrc)
	{
		*(double*)date = dtSrc;
		*(int*)((nint)date + 8) = 0;
		return date;
	}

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

	internal static unsafe tm* xnx(long* _Time)
	{
		return _gmtime64(_Time);
	}

	internal static unsafe long xny(long* _Time)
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

	/// <summary>
	/// Appends at the current count and returns the new element's index.
	/// </summary>
	internal static unsafe int xoa(CStringArray* array, ATL.aj* newElement)
	{
		int index = *(int*)((nint)array + 8);
		aazg(array, index, newElement);
		return index;
	}

	internal static unsafe void xob(CStringArray* array)
	{
		aazh(array, 0, -1);
	}

	internal static unsafe int xoc(CListCtrl* listCtrl)
	{
		return SendMessageA(*(int*)((nint)listCtrl + 32), 4105u, 0u, 0);
	}

	/// <summary>
	/// Maps SOCKET_ERROR (-1) to 0 and success to 1, which fits a BOOL-returning caller.
	/// </summary>
	internal static unsafe int xod(CAsyncSocket* socket, int nHow)
	{
		int result;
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

	internal static unsafe int xoe(CWnd* wnd, uint message, uint wParam, int lParam)
	{
		return PostMessageA(*(int*)((nint)wnd + 32), message, wParam, lParam);
	}

	internal static unsafe int xof(CWnd* wnd, uint nIDEvent)
	{
		return KillTimer(*(int*)((nint)wnd + 32), nIDEvent);
	}

	/// <summary>
	/// Same -1 to 0 mapping as the shutdown wrapper.
	/// </summary>
	internal static unsafe int xog(CAsyncSocket* socket, int nConnectionBacklog)
	{
		int result;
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

	internal static unsafe uint xoh(CAsyncSocket* socket)
	{
		return (uint)(*(int*)((nint)socket + 4));
	}

	internal static unsafe int xoi(CSocket* socket, uint nSocketPort, int nSocketType, sbyte* lpszSocketAddress)
	{
		// Passes 63 as the event mask, which enables every network event that mask covers.
		return aazt((CAsyncSocket*)socket, nSocketPort, nSocketType, 63, lpszSocketAddress);
	}

	internal static unsafe uint xoj(CControlBar* controlBar)
	{
		return (uint)(*(int*)((nint)controlBar + 128));
	}

	internal static unsafe int xok(CToolBar* toolBar, uint nIDResource)
	{
		return xok(toolBar, (ushort)nIDResource);
	}

	internal static unsafe CRect* lgo(CRect* rect, int left, int top, int right, int bottom)
	{
		*(int*)rect = left;
		*(int*)((nint)rect + 4) = top;
		*(int*)((nint)rect + 8) = right;
		*(int*)((nint)rect + 12) = bottom;
		return rect;
	}

	internal static unsafe int xol(CProgressCtrl* progress, int nPos)
	{
		return SendMessageA(*(int*)((nint)progress + 32), 1026u, (uint)nPos, 0);
	}

	internal static unsafe void xom(CProgressCtrl* progress, short nLower, short nUpper)
	{
		// The range is packed with the upper bound in the high word and the lower bound in the low
		// word. Both are truncated to 16 bits.
		SendMessageA(*(int*)((nint)progress + 32), 1025u, 0u, (ushort)nUpper << 16 | (ushort)nLower);
	}
}
