using System.Runtime.InteropServices;

namespace LoggerClient
{
    internal partial class Module1
    {
        /// <summary>
        /// Plain field getters read fixed offsets in the command object, so they depend on its
        /// memory layout.
        /// </summary>
        internal static unsafe int kwr(CCommand* self)
        {
            return *(int*)((byte*)self + 8);
        }

        internal static unsafe int kws(CCommand* self)
        {
            return *(int*)((byte*)self + 4);
        }

        internal static unsafe int kwt(CCommand* self)
        {
            return *(int*)((byte*)self + 20);
        }

        internal static unsafe void kwv(CCommand* self, int nTimeout)
        {
            *(int*)((byte*)self + 20) = nTimeout;
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool kww(ATL.aj* str1, sbyte* psz2)
        {
            return aasz(str1, psz2) == 0;
        }

        internal static unsafe CDataItem* kxb(CDataItem* self, CDataItem* stringSrc)
        {
            // Copies the eighteen string members at offsets 4 through 72 one by one.
            for (int offset = 4; offset <= 72; offset += 4)
            {
                aatd((ATL.aj*)((byte*)self + offset), (ATL.aj*)((byte*)stringSrc + offset));
            }
            return self;
        }

        internal static unsafe void kxc(CObject* self, CDumpContext* dc)
        {
        }

        internal static unsafe void kxd(CObject* self)
        {
        }

        internal static unsafe void kxe(CObject* self, CArchive* ar)
        {
        }

        internal static unsafe void kxf(CObject* self)
        {
        }

        internal static unsafe CObject* kxg(CObject* self)
        {
            return self;
        }

        internal static unsafe void kxh(XStatusBar* self, int ix, uint on, uint off)
        {
            // The pane flags change first, then the status bar window is invalidated without
            // erasing the background, so the new state is redrawn.
            aakc(aaku(self, ix), on, off);
            InvalidateRect(*(HWND__**)((byte*)self + 32), null, 0);
        }

        internal static unsafe XPaneInfo* kxi(XStatusBar* self, int ix)
        {
            return aaku(self, ix);
        }

        internal static unsafe AFX_MSGMAP* kyh(CRalriRiaApp* self)
        {
            return kyi();
        }

        internal static unsafe PORT_PARAM* kyl(PORT_PARAM* self)
        {
            // Constructs only the string member at offset 20.
            aate((ATL.aj*)((byte*)self + 20));
            return self;
        }

        internal static unsafe void kym(PORT_PARAM* self)
        {
            aath((ATL.aj*)((byte*)self + 20));
        }

        internal static unsafe void kyt(CAboutDlg* self)
        {
            aatx((CDialog*)self);
        }

        internal static unsafe AFX_MSGMAP* kyv(CAboutDlg* self)
        {
            return kyw();
        }

        internal static unsafe void kyy(CRalriRiaApp* self)
        {
        }

        internal static unsafe void kyz(CRalriRiaApp* self)
        {
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool kzk(ATL.aj* str1, sbyte* psz2)
        {
            return aasz(str1, psz2) != 0;
        }

        internal static unsafe void kzn(bd* self, CArchive* ar)
        {
            // Bit 1 of the archive mode word is the loading flag; clear means storing, so the
            // element count is written before the pointer data.
            if ((*(int*)((byte*)ar + 24) & 1) == 0)
            {
                aatr(ar, (uint)(*(int*)((byte*)self + 8)));
            }
            else
            {
                // When loading, the stored count is read first and the array is resized to it
                // before the raw pointers are read into its buffer.
                uint count = aatq(ar);
                kzp(self, (int)count, -1);
            }
            // The elements are serialized as raw 4-byte pointer values, so the data only has
            // meaning within the same process layout.
            kzq(ar, *(CSocketServer***)((byte*)self + 4), *(int*)((byte*)self + 8));
        }

        internal static unsafe void kzq(CArchive* ar, CSocketServer** pElements, int nCount)
        {
            // A nonzero count with no buffer is rejected; a zero count with a null buffer is
            // allowed and transfers nothing.
            if (nCount != 0 && pElements == null)
            {
                AfxThrowInvalidArgException();
            }
            uint remaining = (uint)nCount;
            CSocketServer** elements = pElements;
            if ((*(int*)((byte*)ar + 24) & 1) == 0)
            {
                while (remaining > 0u)
                {
                    // Each pass moves at most 536870911 pointers, the largest count whose size
                    // times 4 still fits in a 32-bit uint; larger arrays go in several chunks.
                    uint chunk = remaining < 536870911u ? remaining : 536870911u;
                    // Each write covers chunk times 4 bytes; for example 3 pointers write 12
                    // bytes.
                    aatt(ar, (void*)elements, chunk * 4u);
                    remaining -= chunk;
                    elements = (CSocketServer**)((byte*)elements + chunk * 4u);
                }
            }
            else
            {
                while (remaining > 0u)
                {
                    uint chunk = remaining < 536870911u ? remaining : 536870911u;
                    uint bytes = chunk * 4u;
                    // A short read means the archive ended early; it raises an archive exception
                    // instead of leaving part of the array unfilled.
                    if (aats(ar, (void*)elements, bytes) != bytes)
                    {
                        AfxThrowArchiveException(3, 0);
                        return;
                    }
                    remaining -= chunk;
                    elements = (CSocketServer**)((byte*)elements + bytes);
                }
            }
        }

        internal static unsafe int kzr(CDialog* self, uint nIDTemplate, CWnd* pParentWnd)
        {
            // The numeric template ID is passed as a pointer-sized resource identifier.
            return kzr(self, (sbyte*)(ushort)nIDTemplate, pParentWnd);
        }

        internal static unsafe void kzs(CWnd* self)
        {
            EnableWindow(*(HWND__**)((byte*)self + 32), 1);
        }

        internal static unsafe void kzt(CWnd* self)
        {
            EnableWindow(*(HWND__**)((byte*)self + 32), 0);
        }

        internal static unsafe void kzu(void* _S1, uint _S1max, void* _S2, uint _N)
        {
            // Errors from memcpy_s become MFC exceptions: 12 raises a memory exception, 22, 34 and
            // any other nonzero code raise an invalid-argument exception, and 0 or 80 return
            // normally.
            switch (memcpy_s(_S1, _S1max, _S2, _N))
            {
                case 0:
                case 80:
                    return;
                case 12:
                    AfxThrowMemoryException();
                    return;
                case 22:
                case 34:
                    AfxThrowInvalidArgException();
                    return;
                default:
                    AfxThrowInvalidArgException();
                    return;
            }
        }

        /// <summary>
        /// Maps CRT error codes the same way as the copy wrapper above; 0 and 80 come back
        /// unchanged, and for any unlisted code the value after the throw call is 0.
        /// </summary>
        internal static int AfxCrtErrorCheck(int error)
        {
            switch (error)
            {
                case 0:
                case 80:
                    return error;
                case 12:
                    AfxThrowMemoryException();
                    return error;
                case 22:
                case 34:
                    AfxThrowInvalidArgException();
                    return error;
                default:
                    AfxThrowInvalidArgException();
                    return 0;
            }
        }

        internal static unsafe void* @new(uint size, void* _Where)
        {
            return _Where;
        }

        internal static unsafe void kzv(CArchive* self, void* lpBuf, uint nCount)
        {
            if (aats(self, lpBuf, nCount) != nCount)
            {
                AfxThrowArchiveException(3, 0);
            }
        }

        internal static unsafe int kzw(CArchive* self)
        {
            // Returns 1 when the loading bit is clear, meaning the archive is storing; for example
            // a mode word of 1 gives 0.
            return ~*(int*)((byte*)self + 24) & 1;
        }

        internal static void kzx(int hr)
        {
            // This HRESULT gets a memory exception; every other code becomes an OLE exception.
            if (hr == -2147024882)
            {
                AfxThrowMemoryException();
            }
            AfxThrowOleException(hr);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool kzz(ATL.COleDateTime* self, _SYSTEMTIME* sysTime)
        {
            // Conversion is tried only when the status word at offset 8 is 0; any other status
            // gives false without touching sysTime.
            return *(int*)((byte*)self + 8) == 0 && VariantTimeToSystemTime(*(double*)self, sysTime) != 0;
        }

        internal static unsafe ATL.COleDateTime.DateTimeStatus laa(ATL.COleDateTime* self)
        {
            return (ATL.COleDateTime.DateTimeStatus)(*(int*)((byte*)self + 8));
        }

        internal static unsafe ATL.CTime* lae(ATL.CTime* self, long time)
        {
            *(long*)self = time;
            return self;
        }

        internal static unsafe int lah(ATL.COleDateTime* self, _SYSTEMTIME* systimeSrc)
        {
            return lai(systimeSrc, (double*)self);
        }

        /// <summary>
        /// Sets the date value and the status word to 0.
        /// </summary>
        internal static unsafe ATL.COleDateTime* lac(ATL.COleDateTime* self)
        {
            *(double*)self = 0d;
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void laj(CWnd* self, CDataExchange* pDX)
        {
        }

        internal static unsafe void* lal(uint nSize)
        {
            return @new(nSize);
        }

        internal static unsafe void lam(void* p)
        {
            delete(p);
        }

        internal static unsafe void lan(CWnd* self, int bErase)
        {
            InvalidateRect(*(HWND__**)((byte*)self + 32), null, bErase);
        }

        internal static unsafe CObject* lbm()
        {
            // Memory is freed through the unwind helper only if the constructor throws; a null
            // allocation yields a null document with no constructor call.
            CRalriRiaDoc* memory = (CRalriRiaDoc*)@new(84u);
            bool constructed = false;
            CRalriRiaDoc* document;
            try
            {
                document = memory != null ? lbs(memory) : null;
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    ___CxxCallUnwindDelDtor((delegate*<void*, void>)(&lam), (void*)memory);
                }
            }
            return (CObject*)document;
        }

        internal static unsafe CRuntimeClass* lbn()
        {
            return aaut();
        }

        internal static unsafe AFX_MSGMAP* lbq(CRalriRiaDoc* self)
        {
            return lbr();
        }

        internal static unsafe int lbv(CRalriRiaDoc* self)
        {
            return aauq((CDocument*)self) != 0 ? 1 : 0;
        }

        internal static unsafe void lbw(CRalriRiaDoc* self, CArchive* ar)
        {
        }

        internal static unsafe void lbx(CDocument* self, int bModified)
        {
            *(int*)((byte*)self + 72) = bModified;
        }

        internal static unsafe int lby(CDocument* self)
        {
            return *(int*)((byte*)self + 72);
        }

        internal static unsafe void lcb(CNumericEdit* self)
        {
            aawe((CEdit*)self);
        }

        internal static unsafe int lcc(CSerialMFC* self, sbyte* lpszDevice, CWnd* pwndDest, uint nComMsg, int lParam, uint dwInQueue, uint dwOutQueue)
        {
            // A null destination window is passed on as a null handle, so no window receives the
            // serial port messages.
            HWND__* destination = pwndDest == null ? null : *(HWND__**)((byte*)pwndDest + 32);
            return aaqe((CSerialWnd*)self, lpszDevice, destination, nComMsg, lParam, dwInQueue, dwOutQueue);
        }

        internal static unsafe CObject* ldb()
        {
            // Same allocate-then-construct pattern as the document factory, with the larger
            // 3808-byte view block.
            CRalriRiaView* memory = (CRalriRiaView*)@new(3808u);
            bool constructed = false;
            CRalriRiaView* view;
            try
            {
                view = memory != null ? ldh(memory) : null;
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    ___CxxCallUnwindDelDtor((delegate*<void*, void>)(&lam), (void*)memory);
                }
            }
            return (CObject*)view;
        }

        internal static unsafe CRuntimeClass* ldc()
        {
            return aawd();
        }

        internal static unsafe AFX_MSGMAP* ldf(CRalriRiaView* self)
        {
            return ldg();
        }

        internal static unsafe void ldk(CSerialMFC* self)
        {
            aaqc((CSerialWnd*)self);
        }

        internal static unsafe DlgResizeHelper* ldl(DlgResizeHelper* self)
        {
            *(int*)((byte*)self + 4) = (int)leu((std.el*)self);
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void ldm(DlgResizeHelper* self)
        {
            lev((std.el*)self);
        }

        internal static unsafe void ldp(CRalriRiaView* self, CDataExchange* pDX)
        {
            // Every control and value is bound by its dialog item ID; the offset of each field
            // inside the view must match the control it is bound to.
            DDX_Control(pDX, 1293, (CWnd*)((byte*)self + 152));
            DDX_Control(pDX, 1028, (CWnd*)((byte*)self + 488));
            DDX_Control(pDX, 1164, (CWnd*)((byte*)self + 236));
            DDX_Control(pDX, 1168, (CWnd*)((byte*)self + 320));
            DDX_Control(pDX, 1306, (CWnd*)((byte*)self + 404));
            DDX_Control(pDX, 1298, (CWnd*)((byte*)self + 572));
            DDX_Control(pDX, 1302, (CWnd*)((byte*)self + 660));
            DDX_Control(pDX, 1303, (CWnd*)((byte*)self + 776));
            DDX_Control(pDX, 1299, (CWnd*)((byte*)self + 892));
            DDX_Control(pDX, 1157, (CWnd*)((byte*)self + 1324));
            DDX_Text(pDX, 1154, (ATL.aj*)((byte*)self + 1696));
            DDX_Text(pDX, 1155, (ATL.aj*)((byte*)self + 1700));
            DDX_Text(pDX, 1156, (ATL.aj*)((byte*)self + 1704));
            DDX_Text(pDX, 1158, (ATL.aj*)((byte*)self + 1708));
            DDX_Text(pDX, 1159, (ATL.aj*)((byte*)self + 1716));
            DDX_Text(pDX, 1160, (ATL.aj*)((byte*)self + 1720));
            DDX_Text(pDX, 1161, (ATL.aj*)((byte*)self + 1724));
            DDX_Text(pDX, 1162, (ATL.aj*)((byte*)self + 1728));
            // Checkbox states are stored as ints at the offsets that the toggle handlers below
            // flip.
            DDX_Check(pDX, 1163, (int*)((byte*)self + 1732));
            DDX_Check(pDX, 1165, (int*)((byte*)self + 1736));
            DDX_Check(pDX, 1167, (int*)((byte*)self + 1740));
            DDX_Check(pDX, 1169, (int*)((byte*)self + 1748));
            DDX_Control(pDX, 1300, (CWnd*)((byte*)self + 1008));
            DDX_Control(pDX, 1301, (CWnd*)((byte*)self + 1124));
        }

        internal static unsafe int ldq(CRalriRiaView* self, tagCREATESTRUCTA* cs)
        {
            return aavu((CView*)self, cs);
        }

        internal static unsafe void ldu(CRalriRiaView* self)
        {
        }

        internal static unsafe int ldv(CRalriRiaView* self, CPrintInfo* pInfo)
        {
            return aavq((CView*)self, pInfo);
        }

        internal static unsafe void ldw(CRalriRiaView* self, CDC* pDC, CPrintInfo* pInfo)
        {
        }

        internal static unsafe void ldx(CRalriRiaView* self, CDC* pDC, CPrintInfo* pInfo)
        {
        }

        internal static unsafe void ldy(CRalriRiaView* self, CDC* pDC, CPrintInfo* pInfo)
        {
        }

        internal static unsafe void ldz(CRalriRiaView* self, uint nType, int cx, int cy)
        {
            aavp((CScrollView*)self, nType, cx, cy);
            // The base scroll view is sized first, then the resize helper moves its child controls
            // to fit the new client area.
            ljd((DlgResizeHelper*)((byte*)self + 1804));
        }

        internal static unsafe int leb(CRalriRiaView* self, tagMSG* pMsg)
        {
            return aavf((CFormView*)self, pMsg);
        }

        internal static unsafe void lej(CRalriRiaView* self)
        {
            // Flips the stored checkbox state: 1 becomes 0, and any other value, including 0,
            // becomes 1.
            int* check = (int*)((byte*)self + 1732);
            *check = *check != 1 ? 1 : 0;
        }

        internal static unsafe void lek(CRalriRiaView* self)
        {
            int* check = (int*)((byte*)self + 1740);
            *check = *check != 1 ? 1 : 0;
        }

        internal static unsafe void len(CRalriRiaView* self)
        {
            int* check = (int*)((byte*)self + 1748);
            *check = *check != 1 ? 1 : 0;
        }

        internal static unsafe std.el* ler(std.el* self)
        {
            *(int*)((byte*)self + 4) = (int)leu(self);
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void les(std.el* self)
        {
            lev(self);
        }

        internal static unsafe std.er* lew(std.er* self, std.em* _Al)
        {
            return self;
        }

        internal static unsafe std.em* lex(std.em* self)
        {
            return self;
        }

        internal static unsafe std.em* lex(std.em* self, std.em* source)
        {
            return self;
        }

        internal static unsafe std.eq._Node** ley(std.eq._Node* _Pnode)
        {
            return (std.eq._Node**)_Pnode;
        }

        internal static unsafe std.eq._Node** lez(std.eq._Node* _Pnode)
        {
            return (std.eq._Node**)((byte*)_Pnode + 4);
        }

        internal static unsafe std.es* lfb(std.es* self, std.em* _Al)
        {
            return self;
        }

        internal static unsafe void lfc(std.et* self, std.eq._Node* _Ptr, uint count)
        {
            delete((void*)_Ptr);
        }

        internal static unsafe void lfe(std.eu* self, std.eq._Node** _Ptr, std.eq._Node** _Val)
        {
            if (_Ptr != null)
            {
                *_Ptr = *_Val;
            }
        }

        internal static unsafe void lff(std.eu* self, std.eq._Node** _Ptr)
        {
        }

        internal static unsafe std.eq* lfg(std.eq* self, std.em* _Al)
        {
            return self;
        }

        internal static unsafe void lfh(std.et* self, std.eq._Node* _Ptr)
        {
        }

        internal static unsafe std.eu* lfi(std.eu* self, std.em* allocator)
        {
            return self;
        }

        internal static unsafe void lfk(std.eq._Node** _Ptr, std.eq._Node** _Val)
        {
            if (_Ptr != null)
            {
                *_Ptr = *_Val;
            }
        }

        internal static unsafe void lfl(std.eq._Node** _Ptr)
        {
        }

        internal static unsafe std.et* lfm(std.et* self, std.em* allocator)
        {
            return self;
        }

        internal static unsafe void lfn(std.eq._Node* _Ptr)
        {
        }

        internal static unsafe int lfo(CFormView* self, int xLeft, int yTop, tagVARIANT* pvarChild)
        {
            return aauu((CWnd*)self, xLeft, yTop, pvarChild);
        }

        internal static unsafe int lfp(CFormView* self, int* pxLeft, int* pyTop, int* pcxWidth, int* pcyHeight, tagVARIANT varChild)
        {
            return aauv((CWnd*)self, varChild, pxLeft, pyTop, pcxWidth, pcyHeight);
        }

        internal static unsafe int lfq(CFormView* self, tagVARIANT varChild, ushort** pszName)
        {
            return aauw((CWnd*)self, varChild, pszName);
        }

        internal static unsafe int lfr(CFormView* self, tagVARIANT varChild, IDispatch** ppdispChild)
        {
            return aaux((CWnd*)self, varChild, ppdispChild);
        }

        internal static unsafe int lfs(CFormView* self, int* pcountChildren)
        {
            *pcountChildren = aauy((CWnd*)self);
            return 0;
        }

        internal static unsafe void lft(CWnd* self, uint nFlags, CPoint point)
        {
            aauz(self);
        }

        internal static unsafe int lfu(CComboBox* self)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 327u, 0u, 0);
        }

        internal static unsafe int SendMessage(HWND__* hWnd, uint Msg, uint wParam, int lParam)
        {
            return SendMessageA(hWnd, Msg, wParam, lParam);
        }

        internal static unsafe int lfv(CComboBox* self, int nIndex, sbyte* lpszString)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 330u, (uint)nIndex, (int)lpszString);
        }

        internal static unsafe void lfw(CComboBox* self)
        {
            SendMessageA(*(HWND__**)((byte*)self + 32), 331u, 0u, 0);
        }

        internal static unsafe int lfx(CComboBox* self, int nSelect)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 334u, (uint)nSelect, 0);
        }

        internal static unsafe uint lfy(CDC* self)
        {
            return RealizePalette(*(HDC__**)((byte*)self + 4));
        }

        internal static unsafe int lfz(CPalette* self, tagLOGPALETTE* lpLogPalette)
        {
            return aavg((CGdiObject*)self, (void*)CreatePalette(lpLogPalette));
        }

        internal static unsafe tagRECT* lga(CRect* self)
        {
            return (tagRECT*)self;
        }

        internal static unsafe void lgb(CWnd* self, tagRECT* lpRect)
        {
            GetWindowRect(*(HWND__**)((byte*)self + 32), lpRect);
        }

        internal static unsafe CRect* lgo(CRect* self)
        {
            return self;
        }

        internal static unsafe CRuntimeClass* lhp()
        {
            return aawk();
        }

        internal static unsafe void lhv(CDlgGPS* self, CDataExchange* pDX)
        {
            DDX_Control(pDX, 1058, (CWnd*)((byte*)self + 452));
            DDX_Control(pDX, 1057, (CWnd*)((byte*)self + 368));
            DDX_Control(pDX, 1056, (CWnd*)((byte*)self + 284));
            DDX_Control(pDX, 1055, (CWnd*)((byte*)self + 200));
            DDX_Control(pDX, 1054, (CWnd*)((byte*)self + 116));
            DDX_Control(pDX, 1281, (CWnd*)((byte*)self + 536));
            DDX_Control(pDX, 1280, (CWnd*)((byte*)self + 652));
            DDX_Control(pDX, 1279, (CWnd*)((byte*)self + 768));
            DDX_Control(pDX, 1278, (CWnd*)((byte*)self + 884));
            DDX_Control(pDX, 1297, (CWnd*)((byte*)self + 1000));
            DDX_Control(pDX, 1377, (CWnd*)((byte*)self + 1116));
            DDX_Control(pDX, 1375, (CWnd*)((byte*)self + 1200));
            DDX_Control(pDX, 1376, (CWnd*)((byte*)self + 1284));
            // The radio group starting at item 1375 keeps its selected index at offset 1460, the
            // same field the two handlers below set.
            DDX_Radio(pDX, 1375, (int*)((byte*)self + 1460));
            DDX_Control(pDX, 1052, (CWnd*)((byte*)self + 1368));
            DDX_Text(pDX, 1276, (ATL.aj*)((byte*)self + 1452));
            DDX_Text(pDX, 1216, (ATL.aj*)((byte*)self + 1456));
        }

        internal static unsafe AFX_MSGMAP* lhw(CDlgGPS* self)
        {
            return lhx();
        }

        internal static unsafe void lia(CDlgGPS* self)
        {
            aauz((CWnd*)self);
        }

        internal static unsafe void lie(CDlgGPS* self)
        {
            *(int*)((byte*)self + 1460) = 0;
            aatz((CWnd*)self, 0);
        }

        internal static unsafe void lif(CDlgGPS* self)
        {
            *(int*)((byte*)self + 1460) = 1;
            aatz((CWnd*)self, 0);
        }

        internal static unsafe void lig(CDlgGPS* self)
        {
        }

        internal static unsafe void lih(CDlgGPS* self)
        {
            // The combo's current selection plus one gives the active slot count; with no
            // selection the combo returns -1, so the count is 0.
            int count = SendMessageA(*(HWND__**)((byte*)self + 1400), 327u, 0u, 0) + 1;
            // Every slot from count - 1 through 3 is hidden, each as a pair of controls; a count
            // of 0 starts at -1, which matches no case.
            for (int slot = count - 1; slot <= 3; slot++)
            {
                switch (slot)
                {
                    case 0:
                        aaua((CWnd*)((byte*)self + 884), 0);
                        aaua((CWnd*)((byte*)self + 200), 0);
                        break;
                    case 1:
                        aaua((CWnd*)((byte*)self + 768), 0);
                        aaua((CWnd*)((byte*)self + 284), 0);
                        break;
                    case 2:
                        aaua((CWnd*)((byte*)self + 652), 0);
                        aaua((CWnd*)((byte*)self + 368), 0);
                        break;
                    case 3:
                        aaua((CWnd*)((byte*)self + 536), 0);
                        aaua((CWnd*)((byte*)self + 452), 0);
                        break;
                }
            }
            // A count of 1 leaves all four pairs hidden; for count 3, pairs 0 and 1 are shown
            // again.
            if (count != 1)
            {
                // Dialog data is pushed to the controls both before and after the visibility
                // changes.
                aatz((CWnd*)self, 0);
                for (int index = 2; index <= count; index++)
                {
                    switch (index - 2)
                    {
                        case 0:
                            aaua((CWnd*)((byte*)self + 884), 1);
                            aaua((CWnd*)((byte*)self + 200), 1);
                            break;
                        case 1:
                            aaua((CWnd*)((byte*)self + 768), 1);
                            aaua((CWnd*)((byte*)self + 284), 1);
                            break;
                        case 2:
                            aaua((CWnd*)((byte*)self + 652), 1);
                            aaua((CWnd*)((byte*)self + 368), 1);
                            break;
                        case 3:
                            aaua((CWnd*)((byte*)self + 536), 1);
                            aaua((CWnd*)((byte*)self + 452), 1);
                            break;
                    }
                }
                aatz((CWnd*)self, 0);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool kww(ATL.aj* str1, ATL.aj* str2)
        {
            return aasz(str1, aaup((ATL.at*)str2)) == 0;
        }

        internal static unsafe void lin(CWnd* self)
        {
            aauz(self);
        }

        internal static unsafe HBITMAP__* lio(CStatic* self, HBITMAP__* hBitmap)
        {
            return (HBITMAP__*)SendMessageA(*(HWND__**)((byte*)self + 32), 370u, 0u, (int)hBitmap);
        }

        internal static unsafe HICON__* lip(CWnd* self, HICON__* hIcon, int bBigIcon)
        {
            return (HICON__*)SendMessageA(*(HWND__**)((byte*)self + 32), 128u, (uint)bBigIcon, (int)hIcon);
        }

        internal static unsafe CWinApp* AfxGetApp()
        {
            return *(CWinApp**)((byte*)AfxGetModuleState() + 4);
        }

        internal static unsafe HICON__* liq(CWinApp* self, uint nIDResource)
        {
            ushort resourceId = (ushort)nIDResource;
            // The integer resource ID is passed in place of a name pointer, and 14 is the
            // icon-group resource type used to find the module that holds it.
            return LoadIconA(AfxFindResourceHandle((sbyte*)resourceId, (sbyte*)14), (sbyte*)resourceId);
        }

        internal static unsafe std._Iterator_base* lir(std._Iterator_base* self)
        {
            *(int*)self = 0;
            return self;
        }

        internal static unsafe sbyte* liu(std.logic_error* self)
        {
            return aawn((std.aq*)((byte*)self + 12));
        }

        internal static unsafe DlgResizeHelper.CtrlSize* liz(DlgResizeHelper.CtrlSize* self)
        {
            *(int*)((byte*)self + 20) = 0;
            *(int*)((byte*)self + 24) = 0;
            return self;
        }

        internal static unsafe int lje(DlgResizeHelper* self, int a_itemId, DlgResizeHelper.EHFix a_hFix, DlgResizeHelper.EVFix a_vFix)
        {
            // Looks up the child window by its ID in the dialog handle stored at offset 12, then
            // registers it with the given fix modes.
            return lje(self, GetDlgItem(*(HWND__**)((byte*)self + 12), a_itemId), a_hFix, a_vFix);
        }
    }
}
