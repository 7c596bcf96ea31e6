/*
 * Holds low-level accessors and thin wrappers for framework objects. Most of them read or write a
 * field at a fixed byte offset, or forward a window handle stored at offset 32 to a Win32 call.
 * Socket-server array serialization picks its direction from bit 0 of the archive flags at offset
 * 24. It moves the element count first and then the raw element pointers in bounded chunks. The
 * document and view factories allocate fixed-size blocks and free them if construction throws.
 * Data-exchange methods bind control IDs to member offsets, which the toggle, radio and combo
 * handlers then read or change.
 */
using System.Runtime.InteropServices;

namespace LoggerClient
{
    internal partial class Module1
    {
        /// <summary>
        /// Returns the 32-bit value at byte offset 8 of the command object; kws reads offset 4 the
        /// same way.
        /// </summary>
        internal static unsafe int kwr(CCommand* self)
        {
            return *(int*)((byte*)self + 8);
        }

        internal static unsafe int kws(CCommand* self)
        {
            return *(int*)((byte*)self + 4);
        }

        /// <summary>
        /// The timeout is an int at byte offset 20, and CCommand_SetTimeout writes the same slot,
        /// so the two must agree on this offset.
        /// </summary>
        internal static unsafe int CCommand_GetTimeout(CCommand* self)
        {
            return *(int*)((byte*)self + 20);
        }

        internal static unsafe void CCommand_SetTimeout(CCommand* self, int nTimeout)
        {
            *(int*)((byte*)self + 20) = nTimeout;
        }

        /// <summary>
        /// Is true only when CString_Compare returns 0; the U1 marshalling makes the result a
        /// one-byte boolean.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool CString_Equal(ATL.CString* str1, sbyte* psz2)
        {
            return CString_Compare(str1, psz2) == 0;
        }

        /// <summary>
        /// Copies 18 string fields, one at each 4-byte step from offset 4 through 72 ((72 - 4) / 4
        /// + 1 = 18), each through CString_Assign. Offset 0 of the item is not copied. Returns self
        /// so assignments can chain.
        /// </summary>
        internal static unsafe CDataItem* CDataItem_Assign(CDataItem* self, CDataItem* stringSrc)
        {
            for (int offset = 4; offset <= 72; offset += 4)
            {
                CString_Assign((ATL.CString*)((byte*)self + offset), (ATL.CString*)((byte*)stringSrc + offset));
            }
            return self;
        }

        /// <summary>
        /// CObject_Dump, kxd, CObject_Serialize and kxf have empty bodies, and CObject_Construct
        /// only returns self, so calling any of them changes nothing.
        /// </summary>
        internal static unsafe void CObject_Dump(CObject* self, CDumpContext* dc)
        {
        }

        internal static unsafe void kxd(CObject* self)
        {
        }

        internal static unsafe void CObject_Serialize(CObject* self, CArchive* ar)
        {
        }

        internal static unsafe void kxf(CObject* self)
        {
        }

        internal static unsafe CObject* CObject_Construct(CObject* self)
        {
            return self;
        }

        /// <summary>
        /// Sets both colors on the pane at index ix, then invalidates the whole status bar window
        /// (null rectangle, no erase) so the new colors are drawn on the next paint.
        /// </summary>
        internal static unsafe void XStatusBar_SetBkColor(XStatusBar* self, int ix, uint on, uint off)
        {
            XPaneInfo_SetBkColor(XStatusBar_GetPaneInfo(self, ix), on, off);
            InvalidateRect(*(HWND__**)((byte*)self + 32), null, 0);
        }

        /// <summary>
        /// Same lookup as XStatusBar_GetPaneInfo, returned unchanged.
        /// </summary>
        internal static unsafe XPaneInfo* XStatusBar_GetPane(XStatusBar* self, int ix)
        {
            return XStatusBar_GetPaneInfo(self, ix);
        }

        /// <summary>
        /// Each GetMessageMap here ignores self and returns the class's own static map from its
        /// GetThisMessageMap.
        /// </summary>
        internal static unsafe AFX_MSGMAP* CRalriRiaApp_GetMessageMap(CRalriRiaApp* self)
        {
            return CRalriRiaApp_GetThisMessageMap();
        }

        /// <summary>
        /// Only the string at offset 20 is constructed; PORT_PARAM_Destruct releases that same
        /// string, so the two must be called in pairs on one object.
        /// </summary>
        internal static unsafe PORT_PARAM* PORT_PARAM_Construct(PORT_PARAM* self)
        {
            CString_Construct((ATL.CString*)((byte*)self + 20));
            return self;
        }

        internal static unsafe void PORT_PARAM_Destruct(PORT_PARAM* self)
        {
            CString_Destruct((ATL.CString*)((byte*)self + 20));
        }

        /// <summary>
        /// Tears down only the dialog base part; CNumericEdit_Destruct and CSerialMFC_Destruct
        /// forward to their bases the same way.
        /// </summary>
        internal static unsafe void CAboutDlg_Destruct(CAboutDlg* self)
        {
            CDialog_Destruct((CDialog*)self);
        }

        internal static unsafe AFX_MSGMAP* CAboutDlg_GetMessageMap(CAboutDlg* self)
        {
            return CAboutDlg_GetThisMessageMap();
        }

        internal static unsafe void kyy(CRalriRiaApp* self)
        {
        }

        internal static unsafe void kyz(CRalriRiaApp* self)
        {
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool CString_NotEqual(ATL.CString* str1, sbyte* psz2)
        {
            return CString_Compare(str1, psz2) != 0;
        }

        /// <summary>
        /// Bit 0 of the archive flags at offset 24 clear means storing, as in CArchive_IsStoring.
        /// When storing, the element count at offset 8 is written. When loading, the stored count
        /// is read and the array is resized to it before any element is read.
        /// </summary>
        internal static unsafe void SocketServerArray_Serialize(SocketServerArray* self, CArchive* ar)
        {
            if ((*(int*)((byte*)ar + 24) & 1) == 0)
            {
                CArchive_WriteCount(ar, (uint)(*(int*)((byte*)self + 8)));
            }
            else
            {
                uint count = CArchive_ReadCount(ar);
                SocketServerArray_SetSize(self, (int)count, -1);
            }
            // The buffer pointer at offset 4 and the count at offset 8 are read only after
            // SetSize, so a load fills the resized buffer using the new count.
            SerializeSocketServerElements(ar, *(CSocketServer***)((byte*)self + 4), *(int*)((byte*)self + 8));
        }

        /// <summary>
        /// Moves the element pointers as raw 4-byte values, at most MaxElementsPerChunk elements
        /// per archive call. A zero count transfers nothing. A nonzero count with a null buffer
        /// raises an invalid-argument exception before any transfer.
        /// </summary>
        internal static unsafe void SerializeSocketServerElements(CArchive* ar, CSocketServer** pElements, int nCount)
        {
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
                    // Each pass takes the smaller of what remains and the chunk limit; with 3
                    // elements left and a larger limit, a single 12-byte write empties the loop.
                    uint chunk = remaining < MaxElementsPerChunk ? remaining : MaxElementsPerChunk;
                    CArchive_Write(ar, (void*)elements, chunk * 4u);
                    remaining -= chunk;
                    elements = (CSocketServer**)((byte*)elements + chunk * 4u);
                }
            }
            else
            {
                while (remaining > 0u)
                {
                    uint chunk = remaining < MaxElementsPerChunk ? remaining : MaxElementsPerChunk;
                    uint bytes = chunk * 4u;
                    // A short read means the archive ended early: the end-of-file archive
                    // exception is raised and the rest of the buffer stays unfilled.
                    if (CArchive_Read(ar, (void*)elements, bytes) != bytes)
                    {
                        AfxThrowArchiveException(ArchiveEndOfFile, 0);
                        return;
                    }
                    remaining -= chunk;
                    elements = (CSocketServer**)((byte*)elements + bytes);
                }
            }
        }

        /// <summary>
        /// Cuts the template ID to 16 bits and passes it as a pointer value, the Win32
        /// integer-resource form, to the overload that takes a template name.
        /// </summary>
        internal static unsafe int CDialog_Create(CDialog* self, uint nIDTemplate, CWnd* pParentWnd)
        {
            return CDialog_Create(self, (sbyte*)(ushort)nIDTemplate, pParentWnd);
        }

        /// <summary>
        /// Re-enables the window whose handle is at offset 32; CWnd_BeginModalState disables that
        /// same handle, so the two bracket a modal period.
        /// </summary>
        internal static unsafe void CWnd_EndModalState(CWnd* self)
        {
            EnableWindow(*(HWND__**)((byte*)self + 32), 1);
        }

        internal static unsafe void CWnd_BeginModalState(CWnd* self)
        {
            EnableWindow(*(HWND__**)((byte*)self + 32), 0);
        }

        /// <summary>
        /// Runs memcpy_s and maps its return code to framework exceptions. Codes 0 and 80 return
        /// normally, 12 raises a memory exception, and 22, 34 or any other code raise an
        /// invalid-argument exception.
        /// </summary>
        internal static unsafe void CheckedMemcpy(void* _S1, uint _S1max, void* _S2, uint _N)
        {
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
        /// Uses the same mapping as CheckedMemcpy but also returns the code. 0 and 80 come back
        /// unchanged; an unlisted code raises the invalid-argument exception and 0 is the
        /// fall-through result.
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

        /// <summary>
        /// Placement form: ignores size and returns the given address, so nothing is allocated.
        /// </summary>
        internal static unsafe void* @new(uint size, void* _Where)
        {
            return _Where;
        }

        /// <summary>
        /// Any read shorter than nCount raises the end-of-file archive exception; a full read
        /// returns quietly.
        /// </summary>
        internal static unsafe void CArchive_EnsureRead(CArchive* self, void* lpBuf, uint nCount)
        {
            if (CArchive_Read(self, lpBuf, nCount) != nCount)
            {
                AfxThrowArchiveException(ArchiveEndOfFile, 0);
            }
        }

        /// <summary>
        /// Inverts bit 0 of the flags at offset 24. Flags 0 give 1 (storing), and flags 1 give ~1
        /// &amp; 1 = 0 (loading); higher bits never affect the result.
        /// </summary>
        internal static unsafe int CArchive_IsStoring(CArchive* self)
        {
            return ~*(int*)((byte*)self + 24) & 1;
        }

        /// <summary>
        /// The value -2147024882 raises a memory exception first; every value reaching the last
        /// line goes to AfxThrowOleException.
        /// </summary>
        internal static void AfxCheckError(int hr)
        {
            if (hr == -2147024882)
            {
                AfxThrowMemoryException();
            }
            AfxThrowOleException(hr);
        }

        /// <summary>
        /// The date is a double at offset 0 with its status at offset 8. Conversion is tried only
        /// when the status is 0, and the result is true only if VariantTimeToSystemTime also
        /// reports nonzero.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool COleDateTime_GetAsSystemTime(ATL.COleDateTime* self, _SYSTEMTIME* sysTime)
        {
            return *(int*)((byte*)self + 8) == 0 && VariantTimeToSystemTime(*(double*)self, sysTime) != 0;
        }

        internal static unsafe ATL.COleDateTime.DateTimeStatus COleDateTime_GetStatus(ATL.COleDateTime* self)
        {
            return (ATL.COleDateTime.DateTimeStatus)(*(int*)((byte*)self + 8));
        }

        /// <summary>
        /// Stores the 64-bit time value directly in the object's first 8 bytes.
        /// </summary>
        internal static unsafe ATL.CTime* CTime_Construct(ATL.CTime* self, long time)
        {
            *(long*)self = time;
            return self;
        }

        /// <summary>
        /// Writes the converted value into the double at offset 0 and returns the converter's
        /// result; the status at offset 8 is left as it was.
        /// </summary>
        internal static unsafe int COleDateTime_ConvertSystemTimeToVariantTime(ATL.COleDateTime* self, _SYSTEMTIME* systimeSrc)
        {
            return AtlConvertSystemTimeToVariantTime(systimeSrc, (double*)self);
        }

        /// <summary>
        /// A new date is 0.0 with status 0, which COleDateTime_GetAsSystemTime accepts for
        /// conversion.
        /// </summary>
        internal static unsafe ATL.COleDateTime* COleDateTime_Construct(ATL.COleDateTime* self)
        {
            *(double*)self = 0d;
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void CWnd_DoDataExchange(CWnd* self, CDataExchange* pDX)
        {
        }

        /// <summary>
        /// Forwards to global new; CObject_Delete forwards to delete and is also the release
        /// routine the factories hand to the unwind helper.
        /// </summary>
        internal static unsafe void* CObject_New(uint nSize)
        {
            return @new(nSize);
        }

        internal static unsafe void CObject_Delete(void* p)
        {
            delete(p);
        }

        /// <summary>
        /// Invalidates the whole client area; bErase decides whether the background is erased on
        /// repaint.
        /// </summary>
        internal static unsafe void CWnd_Invalidate(CWnd* self, int bErase)
        {
            InvalidateRect(*(HWND__**)((byte*)self + 32), null, bErase);
        }

        /// <summary>
        /// Allocates an 84-byte block and constructs the document in it, and a null block returns
        /// null without construction. If the constructor throws, constructed is still false in the
        /// finally block. The block is then freed through CObject_Delete before the exception
        /// leaves.
        /// </summary>
        internal static unsafe CObject* CRalriRiaDoc_CreateObject()
        {
            CRalriRiaDoc* memory = (CRalriRiaDoc*)@new(84u);
            bool constructed = false;
            CRalriRiaDoc* document;
            try
            {
                document = memory != null ? CRalriRiaDoc_Construct(memory) : null;
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    ___CxxCallUnwindDelDtor((delegate*<void*, void>)(&CObject_Delete), (void*)memory);
                }
            }
            return (CObject*)document;
        }

        internal static unsafe CRuntimeClass* CRalriRiaDoc_GetBaseClass()
        {
            return CDocument_GetThisClass();
        }

        internal static unsafe AFX_MSGMAP* CRalriRiaDoc_GetMessageMap(CRalriRiaDoc* self)
        {
            return CRalriRiaDoc_GetThisMessageMap();
        }

        /// <summary>
        /// Normalises the base result to exactly 1 or 0.
        /// </summary>
        internal static unsafe int CRalriRiaDoc_OnNewDocument(CRalriRiaDoc* self)
        {
            return CDocument_OnNewDocument((CDocument*)self) != 0 ? 1 : 0;
        }

        internal static unsafe void CRalriRiaDoc_Serialize(CRalriRiaDoc* self, CArchive* ar)
        {
        }

        /// <summary>
        /// The modified flag is the int at offset 72 of the document; CDocument_IsModified reads
        /// the same slot.
        /// </summary>
        internal static unsafe void CDocument_SetModifiedFlag(CDocument* self, int bModified)
        {
            *(int*)((byte*)self + 72) = bModified;
        }

        internal static unsafe int CDocument_IsModified(CDocument* self)
        {
            return *(int*)((byte*)self + 72);
        }

        internal static unsafe void CNumericEdit_Destruct(CNumericEdit* self)
        {
            CEdit_Destruct((CEdit*)self);
        }

        /// <summary>
        /// A null destination window gives a null handle to CSerialWnd_Open; otherwise the window's
        /// handle at offset 32 is passed along with the other arguments.
        /// </summary>
        internal static unsafe int CSerialMFC_Open(CSerialMFC* self, sbyte* lpszDevice, CWnd* pwndDest, uint nComMsg, int lParam, uint dwInQueue, uint dwOutQueue)
        {
            HWND__* destination = pwndDest == null ? null : *(HWND__**)((byte*)pwndDest + 32);
            return CSerialWnd_Open((CSerialWnd*)self, lpszDevice, destination, nComMsg, lParam, dwInQueue, dwOutQueue);
        }

        /// <summary>
        /// Follows the same allocate, construct and free-on-throw pattern as
        /// CRalriRiaDoc_CreateObject, with a 3808-byte block for the view.
        /// </summary>
        internal static unsafe CObject* CRalriRiaView_CreateObject()
        {
            CRalriRiaView* memory = (CRalriRiaView*)@new(3808u);
            bool constructed = false;
            CRalriRiaView* view;
            try
            {
                view = memory != null ? CRalriRiaView_Construct(memory) : null;
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    ___CxxCallUnwindDelDtor((delegate*<void*, void>)(&CObject_Delete), (void*)memory);
                }
            }
            return (CObject*)view;
        }

        internal static unsafe CRuntimeClass* CRalriRiaView_GetBaseClass()
        {
            return CFormView_GetThisClass();
        }

        internal static unsafe AFX_MSGMAP* CRalriRiaView_GetMessageMap(CRalriRiaView* self)
        {
            return CRalriRiaView_GetThisMessageMap();
        }

        internal static unsafe void CSerialMFC_Destruct(CSerialMFC* self)
        {
            CSerialWnd_Destruct((CSerialWnd*)self);
        }

        /// <summary>
        /// The helper's leading bytes serve as the control-size list. A head node from
        /// CtrlSizeList_Buynode goes at offset 4 and a size of 0 at offset 8, the same as
        /// CtrlSizeList_Construct. DlgResizeHelper_Destruct tidies that list.
        /// </summary>
        internal static unsafe DlgResizeHelper* DlgResizeHelper_Construct(DlgResizeHelper* self)
        {
            *(int*)((byte*)self + 4) = (int)CtrlSizeList_Buynode((std.CtrlSizeList*)self);
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void DlgResizeHelper_Destruct(DlgResizeHelper* self)
        {
            CtrlSizeList_Tidy((std.CtrlSizeList*)self);
        }

        /// <summary>
        /// Binds twelve controls, eight strings and four check ints by dialog ID; pDX decides the
        /// direction of each transfer. The check ints at offsets 1732, 1740 and 1748 are the ones
        /// flipped by lej, lek and len.
        /// </summary>
        internal static unsafe void CRalriRiaView_DoDataExchange(CRalriRiaView* self, CDataExchange* pDX)
        {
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
            DDX_Text(pDX, 1154, (ATL.CString*)((byte*)self + 1696));
            DDX_Text(pDX, 1155, (ATL.CString*)((byte*)self + 1700));
            DDX_Text(pDX, 1156, (ATL.CString*)((byte*)self + 1704));
            DDX_Text(pDX, 1158, (ATL.CString*)((byte*)self + 1708));
            DDX_Text(pDX, 1159, (ATL.CString*)((byte*)self + 1716));
            DDX_Text(pDX, 1160, (ATL.CString*)((byte*)self + 1720));
            DDX_Text(pDX, 1161, (ATL.CString*)((byte*)self + 1724));
            DDX_Text(pDX, 1162, (ATL.CString*)((byte*)self + 1728));
            DDX_Check(pDX, 1163, (int*)((byte*)self + 1732));
            DDX_Check(pDX, 1165, (int*)((byte*)self + 1736));
            DDX_Check(pDX, 1167, (int*)((byte*)self + 1740));
            DDX_Check(pDX, 1169, (int*)((byte*)self + 1748));
            DDX_Control(pDX, 1300, (CWnd*)((byte*)self + 1008));
            DDX_Control(pDX, 1301, (CWnd*)((byte*)self + 1124));
        }

        internal static unsafe int CRalriRiaView_PreCreateWindow(CRalriRiaView* self, tagCREATESTRUCTA* cs)
        {
            return CView_PreCreateWindow((CView*)self, cs);
        }

        internal static unsafe void ldu(CRalriRiaView* self)
        {
        }

        internal static unsafe int CRalriRiaView_OnPreparePrinting(CRalriRiaView* self, CPrintInfo* pInfo)
        {
            return CView_DoPreparePrinting((CView*)self, pInfo);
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

        /// <summary>
        /// Lets the scroll view handle the size change first, then has the resize helper at offset
        /// 1804 reposition the controls.
        /// </summary>
        internal static unsafe void CRalriRiaView_OnSize(CRalriRiaView* self, uint nType, int cx, int cy)
        {
            CScrollView_OnSize((CScrollView*)self, nType, cx, cy);
            DlgResizeHelper_OnSize((DlgResizeHelper*)((byte*)self + 1804));
        }

        internal static unsafe int CRalriRiaView_PreTranslateMessage(CRalriRiaView* self, tagMSG* pMsg)
        {
            return CFormView_PreTranslateMessage((CFormView*)self, pMsg);
        }

        /// <summary>
        /// Flips the check value at offset 1732: 1 becomes 0 and any other value, such as 0 or 2,
        /// becomes 1. lek and len do the same for offsets 1740 and 1748; no data exchange runs
        /// here.
        /// </summary>
        internal static unsafe void lej(CRalriRiaView* self)
        {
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

        /// <summary>
        /// Same initialisation as DlgResizeHelper_Construct; CtrlSizeList_Destruct releases the
        /// nodes through CtrlSizeList_Tidy.
        /// </summary>
        internal static unsafe std.CtrlSizeList* CtrlSizeList_Construct(std.CtrlSizeList* self)
        {
            *(int*)((byte*)self + 4) = (int)CtrlSizeList_Buynode(self);
            *(int*)((byte*)self + 8) = 0;
            return self;
        }

        internal static unsafe void CtrlSizeList_Destruct(std.CtrlSizeList* self)
        {
            CtrlSizeList_Tidy(self);
        }

        /// <summary>
        /// This and the other allocator, value and node-holder constructors return self without
        /// touching memory.
        /// </summary>
        internal static unsafe std.CtrlSizeListPtr* CtrlSizeListPtr_Construct(std.CtrlSizeListPtr* self, std.CtrlSizeAllocator* _Al)
        {
            return self;
        }

        internal static unsafe std.CtrlSizeAllocator* CtrlSizeAllocator_Construct(std.CtrlSizeAllocator* self)
        {
            return self;
        }

        internal static unsafe std.CtrlSizeAllocator* CtrlSizeAllocator_Construct(std.CtrlSizeAllocator* self, std.CtrlSizeAllocator* source)
        {
            return self;
        }

        /// <summary>
        /// A node keeps its next pointer at offset 0 and its previous pointer at offset 4. These
        /// methods return the slot's address, so callers can read or relink it.
        /// </summary>
        internal static unsafe std.CtrlSizeListNod._Node** CtrlSizeList_Nextnode(std.CtrlSizeListNod._Node* _Pnode)
        {
            return (std.CtrlSizeListNod._Node**)_Pnode;
        }

        internal static unsafe std.CtrlSizeListNod._Node** CtrlSizeList_Prevnode(std.CtrlSizeListNod._Node* _Pnode)
        {
            return (std.CtrlSizeListNod._Node**)((byte*)_Pnode + 4);
        }

        internal static unsafe std.CtrlSizeListVal* CtrlSizeListVal_Construct(std.CtrlSizeListVal* self, std.CtrlSizeAllocator* _Al)
        {
            return self;
        }

        /// <summary>
        /// Frees the single node with delete; count is not used.
        /// </summary>
        internal static unsafe void CtrlSizeNodeAllocator_Deallocate(std.CtrlSizeNodeAllocator* self, std.CtrlSizeListNod._Node* _Ptr, uint count)
        {
            delete((void*)_Ptr);
        }

        /// <summary>
        /// Copies the node pointer only when the target slot is non-null, and a null slot is
        /// skipped; ConstructNodePointer behaves the same way.
        /// </summary>
        internal static unsafe void CtrlSizeNodePtrAllocator_ConstructValue(std.CtrlSizeNodePtrAllocator* self, std.CtrlSizeListNod._Node** _Ptr, std.CtrlSizeListNod._Node** _Val)
        {
            if (_Ptr != null)
            {
                *_Ptr = *_Val;
            }
        }

        /// <summary>
        /// The destroy methods for node pointers and nodes have empty bodies; memory is released
        /// only by CtrlSizeNodeAllocator_Deallocate.
        /// </summary>
        internal static unsafe void CtrlSizeNodePtrAllocator_Destroy(std.CtrlSizeNodePtrAllocator* self, std.CtrlSizeListNod._Node** _Ptr)
        {
        }

        internal static unsafe std.CtrlSizeListNod* CtrlSizeListNod_Construct(std.CtrlSizeListNod* self, std.CtrlSizeAllocator* _Al)
        {
            return self;
        }

        internal static unsafe void CtrlSizeNodeAllocator_Destroy(std.CtrlSizeNodeAllocator* self, std.CtrlSizeListNod._Node* _Ptr)
        {
        }

        internal static unsafe std.CtrlSizeNodePtrAllocator* CtrlSizeNodePtrAllocator_Construct(std.CtrlSizeNodePtrAllocator* self, std.CtrlSizeAllocator* allocator)
        {
            return self;
        }

        internal static unsafe void ConstructNodePointer(std.CtrlSizeListNod._Node** _Ptr, std.CtrlSizeListNod._Node** _Val)
        {
            if (_Ptr != null)
            {
                *_Ptr = *_Val;
            }
        }

        internal static unsafe void DestroyNodePointer(std.CtrlSizeListNod._Node** _Ptr)
        {
        }

        internal static unsafe std.CtrlSizeNodeAllocator* CtrlSizeNodeAllocator_Construct(std.CtrlSizeNodeAllocator* self, std.CtrlSizeAllocator* allocator)
        {
            return self;
        }

        internal static unsafe void DestroyNode(std.CtrlSizeListNod._Node* _Ptr)
        {
        }

        /// <summary>
        /// The form view's accessibility hooks forward to the CWnd versions.
        /// </summary>
        internal static unsafe int CFormView_accHitTest(CFormView* self, int xLeft, int yTop, tagVARIANT* pvarChild)
        {
            return CWnd_accHitTest((CWnd*)self, xLeft, yTop, pvarChild);
        }

        /// <summary>
        /// The argument order changes here: varChild moves to first position for CWnd_accLocation.
        /// </summary>
        internal static unsafe int CFormView_accLocation(CFormView* self, int* pxLeft, int* pyTop, int* pcxWidth, int* pcyHeight, tagVARIANT varChild)
        {
            return CWnd_accLocation((CWnd*)self, varChild, pxLeft, pyTop, pcxWidth, pcyHeight);
        }

        internal static unsafe int CFormView_get_accName(CFormView* self, tagVARIANT varChild, ushort** pszName)
        {
            return CWnd_get_accName((CWnd*)self, varChild, pszName);
        }

        internal static unsafe int CFormView_get_accChild(CFormView* self, tagVARIANT varChild, IDispatch** ppdispChild)
        {
            return CWnd_get_accChild((CWnd*)self, varChild, ppdispChild);
        }

        /// <summary>
        /// Stores the number of windowed children and returns 0 whatever that count is.
        /// </summary>
        internal static unsafe int CFormView_get_accChildCount(CFormView* self, int* pcountChildren)
        {
            *pcountChildren = CWnd_GetWindowedChildCount((CWnd*)self);
            return 0;
        }

        /// <summary>
        /// Ignores nFlags and point and hands the current message to default processing.
        /// </summary>
        internal static unsafe void lft(CWnd* self, uint nFlags, CPoint point)
        {
            CWnd_Default(self);
        }

        /// <summary>
        /// The combo box wrappers send fixed message numbers to the handle at offset 32 and return
        /// SendMessageA's result unchanged. ComboBox_InsertString passes the index as wParam and
        /// the string address as lParam.
        /// </summary>
        internal static unsafe int ComboBox_GetCurSel(CComboBox* self)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 327u, 0u, 0);
        }

        internal static unsafe int SendMessage(HWND__* hWnd, uint Msg, uint wParam, int lParam)
        {
            return SendMessageA(hWnd, Msg, wParam, lParam);
        }

        internal static unsafe int ComboBox_InsertString(CComboBox* self, int nIndex, sbyte* lpszString)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 330u, (uint)nIndex, (int)lpszString);
        }

        internal static unsafe void ComboBox_ResetContent(CComboBox* self)
        {
            SendMessageA(*(HWND__**)((byte*)self + 32), 331u, 0u, 0);
        }

        internal static unsafe int ComboBox_SetCurSel(CComboBox* self, int nSelect)
        {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 334u, (uint)nSelect, 0);
        }

        /// <summary>
        /// A device context keeps its handle at offset 4, not at offset 32 as window objects do.
        /// </summary>
        internal static unsafe uint DC_RealizePalette(CDC* self)
        {
            return RealizePalette(*(HDC__**)((byte*)self + 4));
        }

        /// <summary>
        /// Creates the palette and attaches the new handle to the GDI wrapper; the attach result is
        /// returned.
        /// </summary>
        internal static unsafe int CPalette_CreatePalette(CPalette* self, tagLOGPALETTE* lpLogPalette)
        {
            return CGdiObject_Attach((CGdiObject*)self, (void*)CreatePalette(lpLogPalette));
        }

        /// <summary>
        /// Relies on the rectangle fields starting at offset 0 of CRect.
        /// </summary>
        internal static unsafe tagRECT* Rect_ToLPRECT(CRect* self)
        {
            return (tagRECT*)self;
        }

        internal static unsafe void CWnd_GetWindowRect(CWnd* self, tagRECT* lpRect)
        {
            GetWindowRect(*(HWND__**)((byte*)self + 32), lpRect);
        }

        internal static unsafe CRect* Rect_Construct(CRect* self)
        {
            return self;
        }

        internal static unsafe CRuntimeClass* lhp()
        {
            return aawk();
        }

        /// <summary>
        /// The radio group starting at ID 1375 stores its index in the int at offset 1460, which
        /// CDlgGPS_OnRadio1 and CDlgGPS_OnRadio2 set to 0 and 1. The control pairs at offsets
        /// 884/200, 768/284, 652/368 and 536/452 are bound to IDs 1278/1055 through 1281/1058.
        /// CDlgGPS_OnComboSelChange switches those pairs.
        /// </summary>
        internal static unsafe void CDlgGPS_DoDataExchange(CDlgGPS* self, CDataExchange* pDX)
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
            DDX_Radio(pDX, 1375, (int*)((byte*)self + 1460));
            DDX_Control(pDX, 1052, (CWnd*)((byte*)self + 1368));
            DDX_Text(pDX, 1276, (ATL.CString*)((byte*)self + 1452));
            DDX_Text(pDX, 1216, (ATL.CString*)((byte*)self + 1456));
        }

        internal static unsafe AFX_MSGMAP* CDlgGPS_GetMessageMap(CDlgGPS* self)
        {
            return CDlgGPS_GetThisMessageMap();
        }

        internal static unsafe void lia(CDlgGPS* self)
        {
            CWnd_Default((CWnd*)self);
        }

        /// <summary>
        /// Sets the radio index, then runs data exchange with 0 so the member values are pushed
        /// back into the controls.
        /// </summary>
        internal static unsafe void CDlgGPS_OnRadio1(CDlgGPS* self)
        {
            *(int*)((byte*)self + 1460) = 0;
            CWnd_UpdateData((CWnd*)self, 0);
        }

        internal static unsafe void CDlgGPS_OnRadio2(CDlgGPS* self)
        {
            *(int*)((byte*)self + 1460) = 1;
            CWnd_UpdateData((CWnd*)self, 0);
        }

        internal static unsafe void lig(CDlgGPS* self)
        {
        }

        /// <summary>
        /// The combo box bound at offset 1368 has its handle at 1368 + 32 = 1400, and count is its
        /// current selection plus one.
        /// </summary>
        internal static unsafe void CDlgGPS_OnComboSelChange(CDlgGPS* self)
        {
            int count = SendMessageA(*(HWND__**)((byte*)self + 1400), 327u, 0u, 0) + 1;
            // Disables each pair from slot count-1 up to 3. Selection 2 gives count 3, so pairs 2
            // and 3 are disabled. A result of -1 gives count 0, and slot -1 matches no case, so
            // all four pairs end up disabled.
            for (int slot = count - 1; slot <= 3; slot++)
            {
                switch (slot)
                {
                    case 0:
                        CWnd_EnableWindow((CWnd*)((byte*)self + 884), 0);
                        CWnd_EnableWindow((CWnd*)((byte*)self + 200), 0);
                        break;
                    case 1:
                        CWnd_EnableWindow((CWnd*)((byte*)self + 768), 0);
                        CWnd_EnableWindow((CWnd*)((byte*)self + 284), 0);
                        break;
                    case 2:
                        CWnd_EnableWindow((CWnd*)((byte*)self + 652), 0);
                        CWnd_EnableWindow((CWnd*)((byte*)self + 368), 0);
                        break;
                    case 3:
                        CWnd_EnableWindow((CWnd*)((byte*)self + 536), 0);
                        CWnd_EnableWindow((CWnd*)((byte*)self + 452), 0);
                        break;
                }
            }
            // Enables pairs 0 through count-2 between two data exchanges: count 3 enables pairs 0
            // and 1. Count 1 skips this block, leaving every pair disabled. Count 0 enables
            // nothing but still runs both exchanges.
            if (count != 1)
            {
                CWnd_UpdateData((CWnd*)self, 0);
                for (int index = 2; index <= count; index++)
                {
                    switch (index - 2)
                    {
                        case 0:
                            CWnd_EnableWindow((CWnd*)((byte*)self + 884), 1);
                            CWnd_EnableWindow((CWnd*)((byte*)self + 200), 1);
                            break;
                        case 1:
                            CWnd_EnableWindow((CWnd*)((byte*)self + 768), 1);
                            CWnd_EnableWindow((CWnd*)((byte*)self + 284), 1);
                            break;
                        case 2:
                            CWnd_EnableWindow((CWnd*)((byte*)self + 652), 1);
                            CWnd_EnableWindow((CWnd*)((byte*)self + 368), 1);
                            break;
                        case 3:
                            CWnd_EnableWindow((CWnd*)((byte*)self + 536), 1);
                            CWnd_EnableWindow((CWnd*)((byte*)self + 452), 1);
                            break;
                    }
                }
                CWnd_UpdateData((CWnd*)self, 0);
            }
        }

        /// <summary>
        /// Compares against str2's character buffer; a result of 0 from CString_Compare means
        /// equal.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal static unsafe bool CString_Equal(ATL.CString* str1, ATL.CString* str2)
        {
            return CString_Compare(str1, CSimpleString_GetString((ATL.CSimpleString*)str2)) == 0;
        }

        internal static unsafe void lin(CWnd* self)
        {
            CWnd_Default(self);
        }

        /// <summary>
        /// Passes the bitmap handle as lParam and returns the message result cast to a bitmap
        /// handle.
        /// </summary>
        internal static unsafe HBITMAP__* CStatic_SetBitmap(CStatic* self, HBITMAP__* hBitmap)
        {
            return (HBITMAP__*)SendMessageA(*(HWND__**)((byte*)self + 32), 370u, 0u, (int)hBitmap);
        }

        /// <summary>
        /// bBigIcon travels as wParam and the icon handle as lParam; the message result is returned
        /// as an icon handle.
        /// </summary>
        internal static unsafe HICON__* CWnd_SetIcon(CWnd* self, HICON__* hIcon, int bBigIcon)
        {
            return (HICON__*)SendMessageA(*(HWND__**)((byte*)self + 32), 128u, (uint)bBigIcon, (int)hIcon);
        }

        /// <summary>
        /// Reads the application pointer stored at offset 4 of the module state.
        /// </summary>
        internal static unsafe CWinApp* AfxGetApp()
        {
            return *(CWinApp**)((byte*)AfxGetModuleState() + 4);
        }

        /// <summary>
        /// The ID is cut to 16 bits and used as an integer resource name. It first finds the module
        /// holding the resource with type 14, then loads the icon from that module.
        /// </summary>
        internal static unsafe HICON__* CWinApp_LoadIcon(CWinApp* self, uint nIDResource)
        {
            ushort resourceId = (ushort)nIDResource;
            return LoadIconA(AfxFindResourceHandle((sbyte*)resourceId, (sbyte*)14), (sbyte*)resourceId);
        }

        /// <summary>
        /// Zeroes the first int of the iterator base.
        /// </summary>
        internal static unsafe std._Iterator_base* IteratorBase_Construct(std._Iterator_base* self)
        {
            *(int*)self = 0;
            return self;
        }

        /// <summary>
        /// Returns the character buffer of the string stored at offset 12 of the error object.
        /// </summary>
        internal static unsafe sbyte* LogicError_What(std.logic_error* self)
        {
            return BasicString_CStr((std.basic_string*)((byte*)self + 12));
        }

        /// <summary>
        /// Zeroes the ints at offsets 20 and 24; other fields keep whatever they held.
        /// </summary>
        internal static unsafe DlgResizeHelper.CtrlSize* CtrlSize_Construct(DlgResizeHelper.CtrlSize* self)
        {
            *(int*)((byte*)self + 20) = 0;
            *(int*)((byte*)self + 24) = 0;
            return self;
        }

        /// <summary>
        /// Looks up the child window with a_itemId under the dialog handle stored at offset 12 of
        /// the helper. That handle is passed to the overload that takes a window handle.
        /// </summary>
        internal static unsafe int DlgResizeHelper_Fix(DlgResizeHelper* self, int a_itemId, DlgResizeHelper.EHFix a_hFix, DlgResizeHelper.EVFix a_vFix)
        {
            return DlgResizeHelper_Fix(self, GetDlgItem(*(HWND__**)((byte*)self + 12), a_itemId), a_hFix, a_vFix);
        }
    }
}
