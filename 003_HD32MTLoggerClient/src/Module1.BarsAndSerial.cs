/*
 * Low-level helpers behind several window classes and containers, each reading and writing object
 * fields at fixed byte offsets. The point vector keeps 16-byte points between three pointers at
 * +4, +8 and +12. Every iterator comparison first checks that both sides name the same non-null
 * container. The graph bar reacts to graph changes by finding the graph's combo entry through its
 * item data, updating the list view, and clearing then restoring a style bit around the update.
 * The sizing-bar tests read a dock id that OnWindowPosChanging refreshes, status-bar panes are
 * 104-byte records, and each serial call records its error code at +8 before returning it.
 */
using System.Runtime.CompilerServices;

internal unsafe partial class Module1 {
    /// <summary>
    /// Only timer 1 is acted on: it calls Led_SetLed with the values at +84 and +92 and a fixed 1,
    /// stops timer 1 on the window at +32 and clears +108. Every timer id, 1 included, then gets
    /// default handling.
    /// </summary>
    internal static void Led_OnTimer(CLed* self, uint nIDEvent) {
        if (nIDEvent == 1U) {
            Led_SetLed(self, *(int*)((byte*)self + 84), 1, *(int*)((byte*)self + 92));
            KillTimer(*(int*)((byte*)self + 32), 1U);
            *(int*)((byte*)self + 108) = 0;
        }
        CWnd_Default((CWnd*)self);
    }
    /// <summary>
    /// Returning nonzero without drawing tells Windows the background is handled, so no erase
    /// happens before painting.
    /// </summary>
    internal static int Led_OnEraseBkgnd(CLed* self, CDC* pDC) {
        return 1;
    }
    /// <summary>
    /// MFC's Attach returns 0 for a null handle, so a failed CreateBitmap gives 0 here.
    /// </summary>
    internal static int CBitmap_CreateBitmap(CBitmap* self, int nWidth, int nHeight, uint nPlanes, uint nBitcount, void* lpBits) {
        return CGdiObject_Attach((CGdiObject*)self, (void*)CreateBitmap(nWidth, nHeight, nPlanes, nBitcount, lpBits));
    }
    /// <summary>
    /// A point is two doubles, x at 0 and y at +8. That makes 16 bytes, the size the vector and
    /// iterator functions shift by 4 to count.
    /// </summary>
    internal static SSinglePoint* SinglePoint_Construct(SSinglePoint* self, double _x, double _y) {
        *(double*)self = _x;
        *(double*)((byte*)self + 8) = _y;
        return self;
    }
    /// <summary>
    /// Splits the point into x and y and forwards them to the coordinate overload of aacx with the
    /// same flag and result pointer.
    /// </summary>
    internal static int aacx(CPointsCollection* self, SSinglePoint* csp, int bReScan, int* res) {
        return aacx(self, *(double*)csp, *(double*)((byte*)csp + 8), bReScan, res);
    }
    /// <summary>
    /// Returns -1 for every input without reading the collection or writing result.
    /// </summary>
    internal static int aadb(CPointsCollection* self, double _x, double _y, SSinglePoint* result) {
        return -1;
    }
    /// <summary>
    /// Empties the point storage through aadk, then zeroes the four doubles from +24 to +48.
    /// </summary>
    internal static void PointsCollection_RemoveAll(CPointsCollection* self) {
        aadk((std.PointVector*)self);
        *(double*)((byte*)self + 48) = 0.0;
        *(double*)((byte*)self + 32) = 0.0;
        *(double*)((byte*)self + 40) = 0.0;
        *(double*)((byte*)self + 24) = 0.0;
    }
    /// <summary>
    /// Layout: first element at +4, end of used elements at +8, end of the allocated block at +12.
    /// All three at zero means no buffer, which Capacity tests.
    /// </summary>
    internal static std.PointVector* PointVector_Construct(std.PointVector* self) {
        *(int*)((byte*)self + 4) = 0;
        *(int*)((byte*)self + 8) = 0;
        *(int*)((byte*)self + 12) = 0;
        return self;
    }
    /// <summary>
    /// Capacity is (block end − first) &gt;&gt; 4. For example, first 0x1000 and block end 0x1040
    /// give 64 bytes, so 4 points. A null first pointer gives 0 without reading +12.
    /// </summary>
    internal static uint PointVector_Capacity(std.PointVector* self) {
        uint first = (uint)*(int*)((byte*)self + 4);
        int count;
        if (first == 0U) {
            count = 0;
        } else {
            count = (*(int*)((byte*)self + 12) - (int)first >> 4);
        }
        return (uint)count;
    }
    /// <summary>
    /// The iterator records the vector itself as its container and the +8 pointer as its position.
    /// A first pointer above last is reported through _invalid_parameter_noinfo, and the iterator
    /// is still filled.
    /// </summary>
    internal static std.PointIterator* PointVector_End(std.PointVector* self, std.PointIterator* iterator) {
        SSinglePoint* last = (SSinglePoint*)*(int*)((byte*)self + 8);
        *(int*)iterator = 0;
        if (!((uint)*(int*)((byte*)self + 4) <= (uint)last)) {
            _invalid_parameter_noinfo();
        }
        *(int*)iterator = (int)self;
        *(int*)((byte*)iterator + 4) = (int)last;
        return iterator;
    }
    /// <summary>
    /// All three pointers are cleared before the zero test, so capacity 0 leaves an empty vector
    /// and returns false.
    /// </summary>
    internal static bool PointVector_Buy(std.PointVector* self, uint _Capacity) {
        *(int*)((byte*)self + 4) = 0;
        *(int*)((byte*)self + 8) = 0;
        *(int*)((byte*)self + 12) = 0;
        if (_Capacity == 0U) {
            return false;
        }
        // 268435455 × 16 = 4294967280, the largest count whose byte size fits in 32 bits; larger
        // requests go to PointVector_Xlen.
        if (268435455U < _Capacity) {
            PointVector_Xlen();
        }
        // For capacity 10 the block end is set 160 bytes past the buffer, and +8 equals first
        // because nothing is used yet.
        SSinglePoint* buffer = PointAllocator_Allocate((std.PointAllocator*)self, _Capacity);
        *(int*)((byte*)self + 4) = (int)buffer;
        *(int*)((byte*)self + 8) = (int)buffer;
        *(int*)((byte*)self + 12) = (int)((int)_Capacity * 16 + (int)buffer);
        return true;
    }
    /// <summary>
    /// These constructors store nothing; the allocator holds no state.
    /// </summary>
    internal static std.PointVectorVal* PointVectorVal_Construct(std.PointVectorVal* self, std.PointAllocator* _Al) {
        return self;
    }
    internal static std.PointAllocator* PointAllocator_Construct(std.PointAllocator* self) {
        return self;
    }
    [SpecialName]
    internal static std.PointAllocator* PointAllocator_Construct(std.PointAllocator* self, std.PointAllocator* _Al) {
        return self;
    }
    /// <summary>
    /// Both iterators must carry the same non-null container in their first word. The distance is
    /// the position difference shifted by 4, so 0x1030 and 0x1000 give 3. A mismatch is reported,
    /// and the subtraction still runs.
    /// </summary>
    internal static int PointIterator_Difference(std.PointIterator* self, std.PointConstIterator* _Right) {
        uint container = (uint)*(int*)self;
        if (container == 0U || (int)container != *(int*)_Right) {
            _invalid_parameter_noinfo();
        }
        return *(int*)((byte*)self + 4) - *(int*)((byte*)_Right + 4) >> 4;
    }
    /// <summary>
    /// Same bound as PointAllocator_MaxSize and the limit tested in PointVector_Buy.
    /// </summary>
    internal static uint PointVector_MaxSize(std.PointVector* self) {
        return 268435455U;
    }
    internal static int PointConstIterator_Difference(std.PointConstIterator* self, std.PointConstIterator* _Right) {
        uint container = (uint)*(int*)self;
        if (container == 0U || (int)container != *(int*)_Right) {
            _invalid_parameter_noinfo();
        }
        return *(int*)((byte*)self + 4) - *(int*)((byte*)_Right + 4) >> 4;
    }
    /// <summary>
    /// Uses the same container check; the result is true exactly when PointConstIterator_Equal
    /// would give false.
    /// </summary>
    internal static bool PointConstIterator_NotEqual(std.PointConstIterator* self, std.PointConstIterator* _Right) {
        uint container = (uint)*(int*)self;
        if (container == 0U || (int)container != *(int*)_Right) {
            _invalid_parameter_noinfo();
        }
        return (byte)((*(int*)((byte*)self + 4) == *(int*)((byte*)_Right + 4)) ? 1 : 0) == 0;
    }
    internal static uint PointAllocator_MaxSize(std.PointAllocator* self) {
        return 268435455U;
    }
    internal static bool PointConstIterator_Equal(std.PointConstIterator* self, std.PointConstIterator* _Right) {
        uint container = (uint)*(int*)self;
        if (container == 0U || (int)container != *(int*)_Right) {
            _invalid_parameter_noinfo();
        }
        return *(int*)((byte*)self + 4) == *(int*)((byte*)_Right + 4);
    }
    /// <summary>
    /// Returns the raw element pointer held in the iterator slot; the tag overload below does the
    /// same.
    /// </summary>
    internal static SSinglePoint* _Checked_base(SSinglePoint** _It) {
        return (SSinglePoint*)*(int*)_It;
    }
    internal static std.random_access_iterator_tag* _Iter_random(std.random_access_iterator_tag* self, SSinglePoint** first, SSinglePoint** last) {
        return self;
    }
    /// <summary>
    /// Returns a default tag; the pointer argument is not read.
    /// </summary>
    internal static std._Undefined_move_tag _Move_cat(SSinglePoint** self) {
        std._Undefined_move_tag tag = default(std._Undefined_move_tag);
        return tag;
    }
    internal static SSinglePoint* _Checked_base(SSinglePoint** _It, std._Unchanged_checked_iterator_base_type_tag __unnamed001) {
        return (SSinglePoint*)*(int*)_It;
    }
    internal static AFX_MSGMAP* CPointViewBar_GetMessageMap(CPointViewBar* self) {
        return CPointViewBar_GetThisMessageMap();
    }
    /// <summary>
    /// The handle at +300 is the graph combo box (ComboBox_DeleteString and ComboBox_GetCount send
    /// these same messages), and +392 is the list view. When the change's +12 field is 0, style bit
    /// 268435456 is cleared for the update and set again at the end only if it was set before.
    /// </summary>
    internal static void CPointViewBar_OnGraphDeleted(CPointViewBar* self, SGraphChange* sgc) {
        uint wasVisible = 0U;
        if (*(int*)((byte*)sgc + 12) == 0) {
            wasVisible = CWnd_GetStyle((CWnd*)self) & 268435456U;
            if (wasVisible != 0U) {
                CWnd_ModifyStyle((CWnd*)self, 268435456U, 0U, 0U);
            }
        }
        // The selection is read before the entry is deleted, because deleting an item changes what
        // the combo reports as selected.
        int selectedId = CPointViewBar_GetSelectedGraphId(self);
        int index = 0;
        bool found = false;
        // Linear search for the entry whose item data (message 336, as in GetSelectedGraphId)
        // equals the graph id at offset 0 of the change. If no entry matches, nothing is removed.
        while (index < SendMessageA(*(int*)((byte*)self + 300), 326U, 0U, 0)) {
            if (SendMessageA(*(int*)((byte*)self + 300), 336U, (uint)index, 0) == *(int*)sgc) {
                found = true;
                break;
            }
            index++;
        }
        if (found) {
            SendMessageA(*(int*)((byte*)self + 300), 324U, (uint)index, 0);
            // If the combo is now empty, the list gets 4105 and the combo 331. Otherwise, if the
            // removed graph was the selected one, index 0 is selected and OnGraphSelChange is
            // called directly.
            if (SendMessageA(*(int*)((byte*)self + 300), 326U, 0U, 0) == 0) {
                SendMessageA(*(int*)((byte*)self + 392), 4105U, 0U, 0);
                SendMessageA(*(int*)((byte*)self + 300), 331U, 0U, 0);
            } else if (selectedId == *(int*)sgc) {
                SendMessageA(*(int*)((byte*)self + 300), 334U, 0U, 0);
                CPointViewBar_OnGraphSelChange(self);
            }
        }
        if (*(int*)((byte*)sgc + 12) == 0 && wasVisible != 0U) {
            CWnd_ModifyStyle((CWnd*)self, 0U, 268435456U, 0U);
        }
    }
    /// <summary>
    /// Clears the list only when the cleared graph is the selected one. The style-bit handling
    /// matches OnGraphDeleted.
    /// </summary>
    internal static void CPointViewBar_OnGraphPointsCleared(CPointViewBar* self, SGraphChange* sgc) {
        uint wasVisible = 0U;
        if (*(int*)((byte*)sgc + 12) == 0) {
            wasVisible = CWnd_GetStyle((CWnd*)self) & 268435456U;
            if (wasVisible != 0U) {
                CWnd_ModifyStyle((CWnd*)self, 268435456U, 0U, 0U);
            }
        }
        if (CPointViewBar_GetSelectedGraphId(self) == *(int*)sgc) {
            SendMessageA(*(int*)((byte*)self + 392), 4105U, 0U, 0);
        }
        if (*(int*)((byte*)sgc + 12) == 0 && wasVisible != 0U) {
            CWnd_ModifyStyle((CWnd*)self, 0U, 268435456U, 0U);
        }
    }
    /// <summary>
    /// Acts only when the flag at +452 is nonzero and the change concerns the selected graph. It
    /// then sends 4138, the message CListCtrl_Update uses, for the point index at +4 of the change.
    /// </summary>
    internal static void CPointViewBar_OnPointChanged(CPointViewBar* self, SGraphChange* sgc) {
        uint wasVisible = 0U;
        int selectedId = CPointViewBar_GetSelectedGraphId(self);
        if (*(int*)((byte*)self + 452) != 0 && selectedId == *(int*)sgc) {
            if (*(int*)((byte*)sgc + 12) == 0) {
                wasVisible = CWnd_GetStyle((CWnd*)self) & 268435456U;
                if (wasVisible != 0U) {
                    CWnd_ModifyStyle((CWnd*)self, 268435456U, 0U, 0U);
                }
            }
            SendMessageA(*(int*)((byte*)self + 392), 4138U, (uint)*(int*)((byte*)sgc + 4), 0);
            if (*(int*)((byte*)sgc + 12) == 0 && wasVisible != 0U) {
                CWnd_ModifyStyle((CWnd*)self, 0U, 268435456U, 0U);
            }
        }
    }
    /// <summary>
    /// Same filter and style-bit wrapping as OnPointChanged, but it sends 4104 for the point index.
    /// </summary>
    internal static void CPointViewBar_OnPointDeleted(CPointViewBar* self, SGraphChange* sgc) {
        uint wasVisible = 0U;
        int selectedId = CPointViewBar_GetSelectedGraphId(self);
        if (*(int*)((byte*)self + 452) != 0 && selectedId == *(int*)sgc) {
            if (*(int*)((byte*)sgc + 12) == 0) {
                wasVisible = CWnd_GetStyle((CWnd*)self) & 268435456U;
                if (wasVisible != 0U) {
                    CWnd_ModifyStyle((CWnd*)self, 268435456U, 0U, 0U);
                }
            }
            SendMessageA(*(int*)((byte*)self + 392), 4104U, (uint)*(int*)((byte*)sgc + 4), 0);
            if (*(int*)((byte*)sgc + 12) == 0 && wasVisible != 0U) {
                CWnd_ModifyStyle((CWnd*)self, 0U, 268435456U, 0U);
            }
        }
    }
    /// <summary>
    /// Gives -1 when the combo reports no selection. Otherwise it returns the selected entry's item
    /// data, which the handlers above compare with graph ids.
    /// </summary>
    internal static int CPointViewBar_GetSelectedGraphId(CPointViewBar* self) {
        int result = -1;
        int selection = SendMessageA(*(int*)((byte*)self + 300), 327U, 0U, 0);
        if (selection != -1) {
            result = SendMessageA(*(int*)((byte*)self + 300), 336U, (uint)selection, 0);
        }

        return result;
    }
    /// <summary>
    /// The low word of wParam is the control id and the high word the notification code. Control
    /// 11005 with code 1 runs the selection handler, and every command then reaches base handling.
    /// </summary>
    internal static int CPointViewBar_OnCommand(CPointViewBar* self, uint wParam, int lParam) {
        if ((ushort)wParam == 11005 && ((ushort)(wParam >> 16) == 1)) {
            CPointViewBar_OnGraphSelChange(self);
        }
        return CWnd_OnCommand((CWnd*)self, wParam, lParam);
    }
    internal static void CPointViewBar_OnGraphSelChange(CPointViewBar* self) {
        aafp(self, 0);
    }
    internal static AFX_MSGMAP* C3DListCtrl_GetMessageMap(C3DListCtrl* self) {
        return C3DListCtrl_GetThisMessageMap();
    }
    /// <summary>
    /// Offset 44 of CREATESTRUCTA is the extended style; 512 is ORed in and all other creation
    /// values pass to the base unchanged.
    /// </summary>
    internal static int C3DListCtrl_PreCreateWindow(C3DListCtrl* self, tagCREATESTRUCTA* cs) {
        *(int*)((byte*)cs + 44) = *(int*)((byte*)cs + 44) | 512;
        return CWnd_PreCreateWindow((CWnd*)self, cs);
    }
    /// <summary>
    /// These list and combo wrappers send to the window handle at +32 and return the control's
    /// reply.
    /// </summary>
    internal static int CListCtrl_RedrawItems(CListCtrl* self, int nFirst, int nLast) {
        return SendMessageA(*(int*)((byte*)self + 32), 4117U, (uint)nFirst, nLast);
    }
    internal static void CListCtrl_SetItemCount(CListCtrl* self, int nItems) {
        SendMessageA(*(int*)((byte*)self + 32), 4143U, (uint)nItems, 0);
    }
    internal static int CListCtrl_Update(CListCtrl* self, int nItem) {
        return SendMessageA(*(int*)((byte*)self + 32), 4138U, (uint)nItem, 0);
    }
    internal static int ComboBox_DeleteString(CComboBox* self, uint nIndex) {
        return SendMessageA(*(int*)((byte*)self + 32), 324U, nIndex, 0);
    }
    internal static int ComboBox_GetCount(CComboBox* self) {
        return SendMessageA(*(int*)((byte*)self + 32), 326U, 0U, 0);
    }
    internal static int ComboBox_SetItemData(CComboBox* self, int nIndex, uint dwItemData) {
        return SendMessageA(*(int*)((byte*)self + 32), 337U, (uint)nIndex, (int)dwItemData);
    }
    /// <summary>
    /// cx is cut to its low 16 bits and zero-extended, so -1 reaches the control as 65535.
    /// </summary>
    internal static int CListCtrl_SetColumnWidth(CListCtrl* self, int nCol, int cx) {
        return SendMessageA(*(int*)((byte*)self + 32), 4126U, (uint)nCol, (ushort)cx);
    }
    internal static void SizingControlBarArray_Destruct(SizingControlBarArray* self) {
        CPtrArray_Destruct((CPtrArray*)self);
    }
    internal static CRuntimeClass* CSizingControlBar_GetBaseClass() {
        return CControlBar_GetThisClass();
    }
    internal static AFX_MSGMAP* CSizingControlBar_GetMessageMap(CSizingControlBar* self) {
        return CSizingControlBar_GetThisMessageMap();
    }
    /// <summary>
    /// Floating means docked neither horizontally nor vertically. Both tests read the dock id at
    /// +236, which OnWindowPosChanging refreshes.
    /// </summary>
    internal static int CSizingControlBar_IsFloating(CSizingControlBar* self) {
        int result;
        if (((CSizingControlBar_IsHorzDocked(self) == 0) && (CSizingControlBar_IsVertDocked(self) == 0)))
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result;
    }
    /// <summary>
    /// Ids 59419 and 59422 count as horizontal. IsVertDocked takes 59420 and 59421, so no id is
    /// both.
    /// </summary>
    internal static int CSizingControlBar_IsHorzDocked(CSizingControlBar* self)
    {
        int result;
        switch (*(int*)((byte*)self + 236))
        {
            case 59419:
            case 59422:
                result = 1;
                break;
            default:
                result = 0;
                break;
        }
        return result;
    }
    internal static int CSizingControlBar_IsVertDocked(CSizingControlBar* self)
    {
        int result;
        switch (*(int*)((byte*)self + 236))
        {
            case 59420:
            case 59421:
                result = 1;
                break;
            default:
                result = 0;
                break;
        }
        return result;
    }
    /// <summary>
    /// Values 10 and 11 at +176, the codes GetEdgeHTCode gives for edges 0 and 2, use the
    /// horizontal test; any other value uses the vertical one. For example, dock id 59419 with
    /// value 12 gives 0.
    /// </summary>
    internal static int CSizingControlBar_IsSideTracking(CSizingControlBar* self)
    {
        int result;
        switch (*(int*)((byte*)self + 176))
        {
            case 10:
            case 11:
                result = CSizingControlBar_IsHorzDocked(self);
                break;
            default:
                result = CSizingControlBar_IsVertDocked(self);
                break;
        }
        return result;
    }
    /// <summary>
    /// Flag 32 is ORed into the WINDOWPOS flags at offset 24 before the base handler sees them. The
    /// parent's control id is then stored at +236 for the dock tests. When the bar is docked and
    /// the flags include 64, +224 is set to 1; nothing here clears it.
    /// </summary>
    internal static void CSizingControlBar_OnWindowPosChanging(CSizingControlBar* self, tagWINDOWPOS* lpwndpos) {
        *(int*)((byte*)lpwndpos + 24) = (*(int*)((byte*)lpwndpos + 24) | 32);
        CControlBar_OnWindowPosChanging((CControlBar*)self, lpwndpos);
        CWnd* frame = CWnd_FromHandle(GetParent(*(int*)((byte*)self + 32)));
        *(int*)((byte*)self + 236) = CWnd_GetDlgCtrlID(frame);
        if ((((Module1.CSizingControlBar_IsFloating(self)) == 0) && ((*(int*)((byte*)lpwndpos + 24) & 64) != 0))) {
            *(int*)((byte*)self + 224) = 1;
        }
    }
    /// <summary>
    /// Hit-test 20 hides the bar through the frame at +136, with bShow and bDelay both 0. Every
    /// code then gets default handling.
    /// </summary>
    internal static void CSizingControlBar_OnNcLButtonUp(CSizingControlBar* self, uint nHitTest, CPoint point) {
        if (nHitTest == 20U) {
            CFrameWnd_ShowControlBar(*(int*)((byte*)self + 136), (CControlBar*)self, 0, 0);
        }
        CWnd_Default((CWnd*)self);
    }
    /// <summary>
    /// The int at +232 is zeroed first, so it holds 0 if SystemParametersInfoA fails; on success
    /// the system writes its value there.
    /// </summary>
    internal static void CSizingControlBar_OnSettingChange(CSizingControlBar* self, uint uFlags, sbyte* lpszSection) {
        CWnd_OnSettingChange((CWnd*)self, uFlags, lpszSection);
        CSizingControlBar* dragFullWindows = (CSizingControlBar*)((byte*)self + 232);
        *(int*)dragFullWindows = 0;
        SystemParametersInfoA(38U, 0U, (void*)dragFullWindows, 0U);
    }
    /// <summary>
    /// Edges 0, 1, 2 and 3 map to 10, 12, 11 and 15; any other edge gives 0.
    /// </summary>
    internal static uint CSizingControlBar_GetEdgeHTCode(CSizingControlBar* self, int nEdge) {
        if (nEdge == 0) {
            return 10U;
        }
        if (nEdge == 1) {
            return 12U;
        }
        if (nEdge == 2) {
            return 11U;
        }
        int result;
        if (nEdge != 3) {
            result = 0;
        } else {
            result = 15;
        }
        return (uint)result;
    }
    internal static CSCBButton* CSCBButton_Construct(CSCBButton* self) {
        *(int*)((byte*)self + 4) = 0;
        *(int*)self = 0;
        return self;
    }
    /// <summary>
    /// Appends at the size read from +8, so a three-element array stores at index 3 and returns 3.
    /// SetAtGrow enlarges the storage as needed.
    /// </summary>
    internal static int SizingControlBarArray_Add(SizingControlBarArray* self, CSizingControlBar* newElement) {
        int index = *(int*)((byte*)self + 8);
        CPtrArray_SetAtGrow((CPtrArray*)self, index, (void*)newElement);
        return index;
    }
    /// <summary>
    /// Valid range is 0 &lt;= nIndex &lt; size at +8. Slots are 4-byte pointers from the data at
    /// +4, so index 2 is data + 8. AfxThrowInvalidArgException throws, so the null return is not
    /// reached.
    /// </summary>
    internal static CSizingControlBar** SizingControlBarArray_ElementAt(SizingControlBarArray* self, int nIndex) {
        if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8)) {
            return (CSizingControlBar**)(nIndex * 4 + *(int*)((byte*)self + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    internal static int CPtrArray_Add(CPtrArray* self, void* newElement) {
        int index = *(int*)((byte*)self + 8);
        CPtrArray_SetAtGrow(self, index, newElement);
        return index;
    }
    internal static void CPtrArray_RemoveAll(CPtrArray* self) {
        // Size 0 with grow-by -1 keeps the array's current growth setting.
        CPtrArray_SetSize(self, 0, -1);
    }
    internal static void** CPtrArray_ElementAt(CPtrArray* self, int nIndex) {
        if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8)) {
            return (void**)(nIndex * 4 + *(int*)((byte*)self + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    /// <summary>
    /// Same checked lookup as CPtrArray_ElementAt.
    /// </summary>
    internal static void** aaiu(CPtrArray* self, int nIndex) {
        if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8)) {
            return (void**)(nIndex * 4 + *(int*)((byte*)self + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    /// <summary>
    /// The CDC wrappers pass the device-context handle stored at +4.
    /// </summary>
    internal static int DC_PatBlt(CDC* self, int x, int y, int nWidth, int nHeight, uint dwRop) {
        return PatBlt(*(int*)((byte*)self + 4), x, y, nWidth, nHeight, dwRop);
    }
    /// <summary>
    /// A null CRgn becomes a null HRGN; otherwise the region's handle at +4 is used. The returned
    /// HDC is wrapped by DC_FromHandle.
    /// </summary>
    internal static CDC* CWnd_GetDCEx(CWnd* self, CRgn* prgnClip, uint flags) {
        void* region;
        if (prgnClip == null) {
            region = null;
        } else {
            region = (void*)(*(int*)((byte*)prgnClip + 4));
        }
        return DC_FromHandle(GetDCEx(*(int*)((byte*)self + 32), (HRGN__*)region, flags));
    }
    internal static CSize* CSize_Negate(CSize* self, CSize* result) {
        *(int*)result = -*(int*)self;
        *(int*)((byte*)result + 4) = -*(int*)((byte*)self + 4);
        return result;
    }
    /// <summary>
    /// Bit 8 is always added to the flags at +208, and 4 as well when bNotify is nonzero, giving
    /// 12. Bits already set stay set.
    /// </summary>
    internal static void CFrameWnd_DelayRecalcLayout(CFrameWnd* self, int bNotify) {
        int notifyFlag;
        if (bNotify == 0) {
            notifyFlag = 0;
        } else {
            notifyFlag = 4;
        }
        int flags = notifyFlag;
        *(int*)((byte*)self + 208) = (*(int*)((byte*)self + 208) | (flags | 8));
    }
    /// <summary>
    /// Integer division truncates toward zero: left 0 and right 5 give 2, while left -5 and right 0
    /// give -2.
    /// </summary>
    internal static CPoint* Rect_CenterPoint(CRect* self, CPoint* result) {
        *(int*)result = (*(int*)((byte*)self + 8) + *(int*)self) / 2;
        *(int*)((byte*)result + 4) = (*(int*)((byte*)self + 12) + *(int*)((byte*)self + 4)) / 2;
        return result;
    }
    internal static CWnd* CWnd_SetCapture(CWnd* self) {
        return CWnd_FromHandle(SetCapture(*(int*)((byte*)self + 32)));
    }
    internal static int Rect_PtInRect(CRect* self, tagPOINT point) {
        return PtInRect((tagRECT*)self, point);
    }
    internal static int CWnd_OnNcHitTest(CWnd* self, CPoint point) {
        return CWnd_Default(self);
    }
    internal static CPoint* CPoint_Negate(CPoint* self, CPoint* result) {
        *(int*)result = -*(int*)self;
        *(int*)((byte*)result + 4) = -*(int*)((byte*)self + 4);
        return result;
    }
    internal static void aaji(CWnd* self, uint nHitTest, CPoint point) {
        CWnd_Default(self);
    }
    internal static void aajj(CWnd* self, uint nHitTest, CPoint point) {
        CWnd_Default(self);
    }
    internal static int CPtrArray_GetSize(CPtrArray* self) {
        return *(int*)((byte*)self + 8);
    }
    internal static void aajl(CWnd* self, uint nHitTest, CPoint point) {
        CWnd_Default(self);
    }
    /// <summary>
    /// Copies 60 bytes, the size of LOGFONTA, of the font behind the handle at +4 into the pane at
    /// +32. XPaneInfo_GetFont returns this copy, not the CFont.
    /// </summary>
    internal static void XPaneInfo_SetFont(XPaneInfo* self, CFont* newFont) {
        GetObjectA(*(int*)((byte*)newFont + 4), 60, (void*)((byte*)self + 32));
    }
    /// <summary>
    /// on selects the colour at +8 and off selects the one at +4, which are the slots
    /// XPaneInfo_SetFgColor fills.
    /// </summary>
    internal static uint XPaneInfo_GetFgColor(XPaneInfo* self, bool on) {
        int index;
        if (!on) {
            index = 0;
        } else {
            index = 1;
        }
        return (uint)(*(int*)((byte*)self + index * 4 + 4));
    }
    /// <summary>
    /// on selects +16 and off selects +12, which are the slots XPaneInfo_SetBkColor fills.
    /// </summary>
    internal static uint XPaneInfo_GetBkColor(XPaneInfo* self, bool on) {
        int index;
        if (!on) {
            index = 0;
        } else {
            index = 1;
        }
        return (uint)(*(int*)((byte*)self + index * 4 + 12));
    }
    internal static CProgressCtrl* XPaneInfo_GetProgressCtrl(XPaneInfo* self) {
        return (CProgressCtrl*)*(int*)((byte*)self + 28);
    }
    internal static tagLOGFONTA* XPaneInfo_GetFont(XPaneInfo* self) {
        return (tagLOGFONTA*)((byte*)self + 32);
    }
    internal static int aajt(XPaneInfo* self) {
        return *(int*)((byte*)self + 92);
    }
    /// <summary>
    /// An out-of-range ix throws in XStatusBar_GetPaneInfo. Otherwise it reads the pane's +28 slot,
    /// as XPaneInfo_GetProgressCtrl does.
    /// </summary>
    internal static CProgressCtrl* XStatusBar_GetProgressCtrl(XStatusBar* self, int ix) {
        return (CProgressCtrl*)*(int*)((byte*)XStatusBar_GetPaneInfo(self, ix) + 28);
    }
    /// <summary>
    /// An off colour of 4294967295 means system colour 4 with each channel halved. The masks and
    /// shifts turn 0x00C0D0E0 into 0x00606870, and no channel spills into the next.
    /// </summary>
    internal static void XPaneInfo_SetFgColor(XPaneInfo* self, uint newOnColor, uint newOffColor) {
        *(int*)((byte*)self + 8) = (int)newOnColor;
        if (newOffColor != 4294967295U) {
            *(int*)((byte*)self + 4) = (int)newOffColor;
            return;
        }
        uint sysColor = GetSysColor(4);
        *(int*)((byte*)self + 4) = ((((byte)(sysColor >> 16) & 254) << 8 | ((ushort)sysColor >> 8 & 254)) << 7 | ((byte)sysColor >> 1));
    }
    /// <summary>
    /// Uses the same sentinel as XPaneInfo_SetFgColor, but the system colour is stored without
    /// halving.
    /// </summary>
    internal static void XPaneInfo_SetBkColor(XPaneInfo* self, uint newOnColor, uint newOffColor) {
        *(int*)((byte*)self + 16) = (int)newOnColor;
        if (newOffColor != 4294967295U) {
            *(int*)((byte*)self + 12) = (int)newOffColor;
            return;
        }
        *(int*)((byte*)self + 12) = (int)GetSysColor(4);
    }
    /// <summary>
    /// Writes the same slots as XPaneInfo_SetText: the on value to +24 and the off value to +20.
    /// </summary>
    internal static void XPaneInfo_SetBitmap(XPaneInfo* self, sbyte* newOnBitmap, sbyte* newOffBitmap) {
        CString_Assign((ATL.CString*)((byte*)self + 24), newOnBitmap);
        CString_Assign((ATL.CString*)((byte*)self + 20), newOffBitmap);
    }
    internal static void XPaneInfo_SetText(XPaneInfo* self, sbyte* onText, sbyte* offText) {
        CString_Assign((ATL.CString*)((byte*)self + 24), onText);
        CString_Assign((ATL.CString*)((byte*)self + 20), offText);
    }
    /// <summary>
    /// Each call adds one to the offset at +96, wraps it to nullValue once it passes maxWidth, and
    /// moves the rect's left edge left by it. With maxWidth 50 and nullValue 0, offset 10 becomes
    /// 11 and left drops by 11. Offset 50 becomes 51, wraps to 0, and left stays put.
    /// </summary>
    internal static void XPaneInfo_HScroll(XPaneInfo* self, CRect* rect, int maxWidth, int nullValue) {
        *(int*)((byte*)self + 96) += 1;
        if (*(int*)((byte*)self + 96) > maxWidth) {
            *(int*)((byte*)self + 96) = nullValue;
        }
        *(int*)rect -= *(int*)((byte*)self + 96);
    }
    /// <summary>
    /// Vertical counterpart of XPaneInfo_HScroll, using the offset at +100 and the rect's top.
    /// </summary>
    internal static void XPaneInfo_VScroll(XPaneInfo* self, CRect* rect, int maxHeight, int nullValue) {
        *(int*)((byte*)self + 100) += 1;
        if (*(int*)((byte*)self + 100) > maxHeight) {
            *(int*)((byte*)self + 100) = nullValue;
        }
        *(int*)((byte*)rect + 4) -= *(int*)((byte*)self + 100);
    }
    internal static AFX_MSGMAP* XStatusBar_GetMessageMap(XStatusBar* self) {
        return XStatusBar_GetThisMessageMap();
    }
    /// <summary>
    /// The rect grows by 1 on each side, so (10,2,50,20) becomes (9,1,51,21). Pane ix's progress
    /// control moves there with width 42 and height 20, and no repaint is requested.
    /// </summary>
    internal static void XStatusBar_MoveProgressCtrl(XStatusBar* self, CDC* pDC, int ix, CRect* rect, XPaneInfo* aktPane) {
        InflateRect((tagRECT*)rect, 1, 1);
        XPaneInfo* pane = XStatusBar_GetPaneInfo(self, ix);
        int left;
        int top = *(int*)((byte*)rect + 4);
        left = *(int*)rect;
        CWnd_MoveWindow(*(int*)((byte*)pane + 28), left, top, *(int*)((byte*)rect + 8) - left, *(int*)((byte*)rect + 12) - top, 0);
    }
    /// <summary>
    /// The pane array sits at +152, with its data pointer at +156 and size at +160. Records are 104
    /// bytes, so ix 2 is data + 208.
    /// </summary>
    internal static XPaneInfo* XStatusBar_GetPaneInfo(XStatusBar* self, int ix) {
        if (ix >= 0 && ix < *(int*)((byte*)self + 152 + 8)) {
            return (XPaneInfo*)(ix * 104 + *(int*)((byte*)self + 152 + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    /// <summary>
    /// Only the timer whose id is stored at +200 invalidates the whole client area without erasing.
    /// Other ids are ignored and get no default handling.
    /// </summary>
    internal static void XStatusBar_OnTimer(XStatusBar* self, uint nIDEvent) {
        if ((int)nIDEvent == *(int*)((byte*)self + 200)) {
            InvalidateRect(*(int*)((byte*)self + 32), 0, 0);
        }
    }
    /// <summary>
    /// The timer is killed only when an id is stored, but +200 is zeroed in every case before base
    /// destruction.
    /// </summary>
    internal static void XStatusBar_OnDestroy(XStatusBar* self) {
        uint timerId = (uint)*(int*)((byte*)self + 200);
        if (timerId != 0U) {
            KillTimer(*(int*)((byte*)self + 32), timerId);
        }
        *(int*)((byte*)self + 200) = 0;
        CControlBar_OnDestroy((CControlBar*)self);
    }
    internal static int PaneInfoArray_GetSize(PaneInfoArray* self) {
        return *(int*)((byte*)self + 8);
    }
    /// <summary>
    /// ElementAt and GetAt both check bounds and step 104 bytes per record.
    /// </summary>
    internal static XPaneInfo* PaneInfoArray_ElementAt(PaneInfoArray* self, int nIndex) {
        if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8)) {
            return (XPaneInfo*)(nIndex * 104 + *(int*)((byte*)self + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    /// <summary>
    /// Bit 1 of the archive flags at +24 sets the direction. Clear writes the count; set reads a
    /// count and resizes the array. The data pointer is read after the resize, so loading fills the
    /// new storage.
    /// </summary>
    internal static void PaneInfoArray_Serialize(PaneInfoArray* self, CArchive* ar) {
        if ((*(int*)((byte*)ar + 24) & 1) == 0) {
            CArchive_WriteCount(ar, (uint)*(int*)((byte*)self + 8));
        } else {
            uint count = CArchive_ReadCount(ar);
            PaneInfoArray_SetSize(self, (int)count, -1);
        }
        SerializePaneInfoElements(ar, (XPaneInfo*)*(int*)((byte*)self + 4), *(int*)((byte*)self + 8));
    }
    internal static XPaneInfo* PaneInfoArray_GetAt(PaneInfoArray* self, int nIndex) {
        if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8)) {
            return (XPaneInfo*)(nIndex * 104 + *(int*)((byte*)self + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }
    /// <summary>
    /// Destroys the value at +4 and pushes the association onto the free list at +16 through its
    /// +108 link, which follows the 4-byte key and 104-byte value. Then it decrements the count at
    /// +12 and calls PaneInfoMap_RemoveAll when the count hits 0.
    /// </summary>
    internal static void PaneInfoMap_FreeAssoc(PaneInfoMap* self, PaneInfoMap.CAssoc* pAssocNew) {
        XPaneInfo_Destruct((XPaneInfo*)((byte*)pAssocNew + 4));
        *(int*)((byte*)pAssocNew + 108) = *(int*)((byte*)self + 16);
        *(int*)((byte*)self + 16) = (int)pAssocNew;
        *(int*)((byte*)self + 12) += -1;
        if (*(int*)((byte*)self + 12) == 0) {
            PaneInfoMap_RemoveAll(self);
        }
    }
    /// <summary>
    /// A null buffer is allowed only with a zero count. Records move as raw 104-byte images in
    /// chunks of at most 20648881. 20648881 × 104 = 2147483624 stays below 2^31, and 3 records go
    /// in one 312-byte chunk.
    /// </summary>
    internal static void SerializePaneInfoElements(CArchive* ar, XPaneInfo* pElements, int nCount) {
        if (nCount != 0 && pElements == null) {
            AfxThrowInvalidArgException();
        }
        uint remaining;
        uint chunkBytes;
        if ((*(int*)((byte*)ar + 24) & 1) == 0) {
            remaining = (uint)nCount;
            XPaneInfo* current = pElements;
            if (nCount != 0) {
                do {
                    uint chunk;
                    if (remaining < 20648881U) {
                        chunk = remaining;
                    } else {
                        chunk = 20648881U;
                    }
                    uint bytes = chunk * 104U;
                    CArchive_Write(ar, (void*)current, bytes);
                    remaining -= chunk;
                    current = (XPaneInfo*)((byte*)current + bytes);
                } while (remaining > 0U);
            }
        } else {
            remaining = (uint)nCount;
            XPaneInfo* current2 = pElements;
            if (nCount != 0) {
                do {
                    uint chunk;
                    if (remaining < 20648881U) {
                        chunk = remaining;
                    } else {
                        chunk = 20648881U;
                    }
                    chunkBytes = chunk * 104U;
                    uint bytes = chunkBytes;
                    // A short read ends the loop with records still remaining, which raises the
                    // end-of-file exception below; records already read stay in the buffer.
                    if (CArchive_Read(ar, (void*)current2, bytes) != bytes) {
                        break;
                    }
                    remaining -= chunk;
                    current2 = (XPaneInfo*)((byte*)current2 + chunkBytes);
                } while (remaining > 0U);
                if (remaining != 0U) {
                    AfxThrowArchiveException(ArchiveEndOfFile, 0);
                }
            }
        }
    }
    /// <summary>
    /// Drops the low 4 bits of the unsigned key: keys 48 to 63 all give 3, and -16 gives 268435455.
    /// </summary>
    internal static uint HashKey(int key) {
        return (uint)key >> 4;
    }
    /// <summary>
    /// Null pointers throw; otherwise equal ints give 1 and different ones 0.
    /// </summary>
    internal static int CompareElements(int* pElement1, int* pElement2) {
        if (pElement1 == null || pElement2 == null) {
            AfxThrowInvalidArgException();
        }
        return ((*pElement1 == *pElement2) ? 1 : 0);
    }
    internal static void PaneInfoMap_CAssoc_Destruct(PaneInfoMap.CAssoc* self) {
        XPaneInfo_Destruct((XPaneInfo*)((byte*)self + 4));
    }
    internal static void PaneInfoMap_CPair_Destruct(PaneInfoMap.CPair* self) {
        XPaneInfo_Destruct((XPaneInfo*)((byte*)self + 4));
    }
    /// <summary>
    /// The key is the first int and the XPaneInfo is built at +4; CPair uses the same layout.
    /// </summary>
    internal static PaneInfoMap.CAssoc* PaneInfoMap_CAssoc_Construct(PaneInfoMap.CAssoc* self, int key) {
        *(int*)self = key;
        XPaneInfo_Construct((XPaneInfo*)((byte*)self + 4));
        return self;
    }
    internal static PaneInfoMap.CPair* PaneInfoMap_CPair_Construct(PaneInfoMap.CPair* self, int keyval) {
        *(int*)self = keyval;
        XPaneInfo_Construct((XPaneInfo*)((byte*)self + 4));
        return self;
    }
    internal static void aamq(CWnd* self, uint nFlags, CPoint point) {
        CWnd_Default(self);
    }
    internal static int aamr(CControlBar* self) {
        return *(int*)((byte*)self + 116);
    }
    internal static void CWnd_ScreenToClient(CWnd* self, tagPOINT* lpPoint) {
        ScreenToClient(*(int*)((byte*)self + 32), lpPoint);
    }
    internal static int DC_StretchBlt(CDC* self, int x, int y, int nWidth, int nHeight, CDC* pSrcDC, int xSrc, int ySrc, int nSrcWidth, int nSrcHeight, uint dwRop) {
        HDC__* sourceDc;
        if (pSrcDC == null) {
            sourceDc = null;
        } else {
            sourceDc = (HDC__*)(*(int*)((byte*)pSrcDC + 4));
        }
        return StretchBlt(*(int*)((byte*)self + 4), x, y, nWidth, nHeight, sourceDc, xSrc, ySrc, nSrcWidth, nSrcHeight, dwRop);
    }
    /// <summary>
    /// AfxFindResourceHandle picks the module holding the named resource of type 2, and attaching
    /// gives 0 when LoadBitmapA fails.
    /// </summary>
    internal static int CBitmap_LoadBitmap(CBitmap* self, sbyte* lpszResourceName) {
        return CGdiObject_Attach((CGdiObject*)self, (void*)LoadBitmapA(AfxFindResourceHandle(lpszResourceName, 2), lpszResourceName));
    }
    internal static int CWnd_IsZoomed(CWnd* self) {
        return IsZoomed(*(int*)((byte*)self + 32));
    }
    /// <summary>
    /// Each CSerial call below resets this code at +8 to 0 before doing anything else.
    /// </summary>
    internal static int CSerial_GetLastError(CSerial* self) {
        return *(int*)((byte*)self + 8);
    }
    /// <summary>
    /// Only the first field is written; the rest of the structure keeps whatever it held.
    /// </summary>
    internal static CSerial.CDCB* CSerial_CDCB_Construct(CSerial.CDCB* self) {
        *(int*)self = 28;
        return self;
    }
    /// <summary>
    /// Probes the device by opening it with share mode 0, and on success closes the handle at once
    /// and returns 0. Error 2 gives 1, error 5 gives 2, and any other error gives -1.
    /// </summary>
    internal static CSerial.EPort CSerial_CheckPort(sbyte* lpszDevice) {
        uint error;
        void* handle = CreateFileA(lpszDevice, 3221225472U, 0U, 0, 3U, 1073741824U, 0);
        if((int)handle != -1) {
            CloseHandle(handle);
            return (CSerial.EPort)0;
        }
        error = GetLastError();
        if(error == 2U) {
            return (CSerial.EPort)1;
        }
        int result;
        if(error == 5U) {
            result = 2;
        } else {
            result = -1;
        }
        return (CSerial.EPort)result;
    }
    /// <summary>
    /// Closes the handle at +20 before the port handle at +12, zeroing each. CloseHandle results
    /// are not checked, so both paths return the cleared 0.
    /// </summary>
    internal static int CSerial_Close(CSerial* self) {
        *(int*)((byte*)self + 8) = 0;
        if (*(int*)((byte*)self + 12) == 0) {
            return 0;
        }
        CloseHandle(*(int*)((byte*)self + 20));
        *(int*)((byte*)self + 20) = 0;
        CloseHandle(*(int*)((byte*)self + 12));
        *(int*)((byte*)self + 12) = 0;
        return *(int*)((byte*)self + 8);
    }
    /// <summary>
    /// With no port handle at +12, code 6 is both stored and returned. A failed SetCommMask stores
    /// and returns GetLastError, and success returns 0.
    /// </summary>
    internal static int CSerial_SetMask(CSerial* self, uint dwMask) {
        *(int*)((byte*)self + 8) = 0;
        if (*(int*)((byte*)self + 12) == 0) {
            *(int*)((byte*)self + 8) = 6;
            return 6;
        }
        if (SetCommMask(*(int*)((byte*)self + 12), dwMask) == 0) {
            uint lastError = GetLastError();
            *(int*)((byte*)self + 8) = (int)lastError;
            return (int)lastError;
        }
        return *(int*)((byte*)self + 8);
    }
    /// <summary>
    /// Same handle check as CSerial_SetMask; a PurgeComm failure with mask 15 leaves GetLastError
    /// at +8 as the result.
    /// </summary>
    internal static int CSerial_Purge(CSerial* self) {
        *(int*)((byte*)self + 8) = 0;
        if (*(int*)((byte*)self + 12) == 0) {
            *(int*)((byte*)self + 8) = 6;
            return 6;
        }
        if (PurgeComm(*(int*)((byte*)self + 12), 15U) == 0) {
            *(int*)((byte*)self + 8) = (int)GetLastError();
        }
        return *(int*)((byte*)self + 8);
    }
    /// <summary>
    /// Returns the event stored at +16 and resets it to -1, so a second call with no new event in
    /// between returns -1.
    /// </summary>
    internal static CSerial.EEvent CSerial_GetEventType(CSerial* self) {
        int lastEvent = *(int*)((byte*)self + 16);
        *(int*)((byte*)self + 16) = -1;
        return (CSerial.EEvent)lastEvent;
    }
}
