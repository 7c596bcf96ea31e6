internal unsafe partial class Module1
{
    /// <summary>
    /// nType 0 flips the 2/4 pair and nType 1 the 8/16 pair, depending on
    /// CReportCtrl_ExamItemStates. Any other value does nothing. The count is read once, so items
    /// added during the loop are skipped.
    /// </summary>
    internal static void InvertItems(CReportCtrl* b, int nType)
    {
        int c;
        int f;
        int h = SendMessageA(*(int*)((byte*)b + 32), 4100, 0, 0);
        if (nType == 0)
        {
            f = 0;
            if (0 < h)
            {
                do
                {
                    int p;
                    if (Module1.CReportCtrl_ExamItemStates(b, f, 2) == 0)
                    {
                        p = 2;
                    }
                    else
                    {
                        p = 4;
                    }
                    int l = p;
                    Module1.SetItemStates(b, f, (uint)l);
                    f = f + 1;
                }
                while (f < h);
            }
        }
        else if (nType == 1)
        {
            c = 0;
            if (0 < h)
            {
                do
                {
                    int q;
                    if (Module1.CReportCtrl_ExamItemStates(b, c, 8) == 0)
                    {
                        q = 8;
                    }
                    else
                    {
                        q = 16;
                    }
                    int i = q;
                    Module1.SetItemStates(b, c, (uint)i);
                    c = c + 1;
                }
                while (c < h);
            }
        }
    }

    /// <summary>
    /// Always returns exactly one flag from each pair: 2 or 4, 8 or 16, 32 or 64. The result can be
    /// passed back to SetItemStates to restore the same state.
    /// </summary>
    internal static uint GetItemStates(CReportCtrl* b, int nItem)
    {
        int f;
        if (SendMessageA(*(int*)((byte*)b + 32), 4140, (uint)nItem, 2) == 0)
        {
            f = 4;
        }
        else
        {
            f = 2;
        }
        uint c = (uint)f;
        if (Module1.CListCtrl_GetCheck((CListCtrl*)b, nItem) > 0)
        {
            c = c | 8;
        }
        else
        {
            c = c | 16;
        }
        if (SendMessageA(*(int*)((byte*)b + 32), 4140, (uint)nItem, 1) != 0)
        {
            c = c | 32;
        }
        else
        {
            c = c | 64;
        }
        return c;
    }

    internal static int SetItemStates(CReportCtrl* b, int nItem, uint dwNewStates)
    {
        int c;
        c = Module1.SetItemStatesNoVerify(b, nItem, dwNewStates);
        if ((dwNewStates & 8) != 0)
        {
            Module1.EnsureSingleCheck(b, nItem);
        }
        return c;
    }

    /// <summary>
    /// Returns 0 and touches nothing if either mask is 0. An old mask of exactly 1 matches every
    /// item. The return value counts the items passed to SetItemStates.
    /// </summary>
    internal static int SetAllItemStates(CReportCtrl* b, uint dwOldStates, uint dwNewStates)
    {
        if (dwNewStates != 0 && dwOldStates != 0)
        {
            int c;
            int f = 0;
            int h = SendMessageA(*(int*)((byte*)b + 32), 4100, 0, 0);
            c = 0;
            if (0 < h)
            {
                do
                {
                    if (dwOldStates == 1 || Module1.CReportCtrl_ExamItemStates(b, c, dwOldStates) != 0)
                    {
                        Module1.SetItemStates(b, c, dwNewStates);
                        f = f + 1;
                    }
                    c = c + 1;
                }
                while (c < h);
            }
            // SetItemStates already ran the check rule per item. This final pass from
            // CReportCtrl_GetFirstItem's result enforces it once more over the whole list.
            if ((dwNewStates & 8) != 0)
            {
                Module1.EnsureSingleCheck(b, -1);
            }
            return f;
        }
        return 0;
    }

    /// <summary>
    /// Acts only when the field at +104 is 2. Every item other than the start item is unchecked
    /// through CListCtrl_SetCheck.
    /// </summary>
    internal static void EnsureSingleCheck(CReportCtrl* b, int nItem)
    {
        int c;
        int f;
        if (*(int*)((byte*)b + 104) == 2)
        {
            // A negative nItem starts from whatever CReportCtrl_GetFirstItem(b, 8, -1) returns. If
            // that is negative too, nothing changes.
            if (nItem < 0)
            {
                f = Module1.CReportCtrl_GetFirstItem(b, 8, -1);
            }
            else
            {
                f = nItem;
            }
            if (f >= 0)
            {
                int h = SendMessageA(*(int*)((byte*)b + 32), 4100, 0, 0);
                c = 0;
                if (c < h)
                {
                    do
                    {
                        if (c != f && Module1.CListCtrl_GetCheck((CListCtrl*)b, c) != 0)
                        {
                            Module1.CListCtrl_SetCheck((CListCtrl*)b, c, 0);
                        }
                        c = c + 1;
                    }
                    while (c < h);
                }
            }
        }
    }

    /// <summary>
    /// Each pair of flags sets and clears the same thing: 2/4 for state bit 2, 8/16 via
    /// CListCtrl_SetCheck, 32/64 for state bit 1. The set runs before the clear, so passing both
    /// flags of a pair (for example 2|4) leaves that bit cleared.
    /// </summary>
    internal static int SetItemStatesNoVerify(CReportCtrl* b, int nItem, uint dwNewStates)
    {
        int c;
        if (dwNewStates == 0)
        {
            return 0;
        }
        // c stays 0 or 1. The result is 1 only if every requested call returned a value with its
        // low bit set. Zero flags give 0 without touching the item.
        c = 1;
        if ((dwNewStates & 2) != 0)
        {
            c = Module1.CListCtrl_SetItemState((CListCtrl*)b, nItem, 2, 2) & 1;
        }
        if ((dwNewStates & 4) != 0)
        {
            c = c & Module1.CListCtrl_SetItemState((CListCtrl*)b, nItem, 0, 2);
        }
        if ((dwNewStates & 8) != 0)
        {
            c = c & Module1.CListCtrl_SetCheck((CListCtrl*)b, nItem, 1);
        }
        if ((dwNewStates & 16) != 0)
        {
            c = c & Module1.CListCtrl_SetCheck((CListCtrl*)b, nItem, 0);
        }
        if ((dwNewStates & 32) != 0)
        {
            c = c & Module1.CListCtrl_SetItemState((CListCtrl*)b, nItem, 1, 1);
        }
        if ((dwNewStates & 64) != 0)
        {
            c = c & Module1.CListCtrl_SetItemState((CListCtrl*)b, nItem, 0, 1);
        }
        return c;
    }

    internal static int CheckItem(CReportCtrl* b, int nItem, int bCheck)
    {
        int c;
        c = Module1.CListCtrl_SetCheck((CListCtrl*)b, nItem, bCheck);
        if (c != 0 && bCheck != 0)
        {
            Module1.EnsureSingleCheck(b, nItem);
        }
        return c;
    }

    /// <summary>
    /// A null b sends to handle 0 instead of dereferencing.
    /// </summary>
    internal static CHeaderCtrl* GetHeaderCtrl(CReportCtrl* b)
    {
        int c;
        if (b == null)
        {
            c = 0;
        }
        else
        {
            c = *(int*)((byte*)b + 32);
        }
        return (CHeaderCtrl*)Module1.CWnd_FromHandle(SendMessageA(c, 4127, 0, 0));
    }

    /// <summary>
    /// Keeps each item's CItemData columns in step with the header. It must run for every column
    /// insert or delete, with the same nColumn.
    /// </summary>
    internal static void UpdateColumn(CReportCtrl* b, int nColumn, int bInsert)
    {
        int c;
        int f;
        CItemData* h;
        f = Module1.CReportCtrl_GetItemCount(b, 1);
        c = 0;
        if (0 < f)
        {
            do
            {
                h = Module1.CListCtrl_GetItemData((CListCtrl*)b, c);
                if (bInsert != 0)
                {
                    Module1.CItemData_InsertColumn(h, nColumn);
                }
                else
                {
                    Module1.CItemData_DeleteColumn(h, nColumn);
                }
                c = c + 1;
            }
            while (c < f);
        }
    }

    /// <summary>
    /// Writes the user value into CItemData and then stores the CItemData pointer back as lParam.
    /// Returns 0 if the item has no CItemData.
    /// </summary>
    internal static int SetItemData(CReportCtrl* b, int nItem, uint dwData)
    {
        CItemData* c;
        c = Module1.CListCtrl_GetItemData((CListCtrl*)b, nItem);
        if (c == null)
        {
            return 0;
        }
        *(int*)c = (int)dwData;
        return Module1.CListCtrl_SetItem((CListCtrl*)b, nItem, 0, 4, null, 0, 0, 0, (int)c);
    }

    /// <summary>
    /// Returns 0 both when the item has no CItemData and when the stored value is 0.
    /// </summary>
    internal static uint GetItemData(CReportCtrl* b, int nItem)
    {
        CItemData* c;
        int f;
        c = Module1.CListCtrl_GetItemData((CListCtrl*)b, nItem);
        if (c == null)
        {
            f = 0;
        }
        else
        {
            f = *(int*)c;
        }
        return (uint)f;
    }

    internal static int GetItem(CReportCtrl* b, tagLVITEMA* pItem)
    {
        CItemData* c;
        int f;
        f = SendMessageA(*(int*)((byte*)b + 32), 4101, 0, (int)pItem);
        if (f != 0 && (*(int*)pItem & 4) != 0)
        {
            // The control returns the CItemData pointer here; it is replaced by the user value
            // kept in its first int.
            c = (CItemData*)*(int*)((byte*)pItem + 32);
            if (c != null)
            {
                *(int*)((byte*)pItem + 32) = *(int*)c;
            }
        }
        return f;
    }

    /// <summary>
    /// With mask 4, lParam is stored inside the item's CItemData and the control keeps the
    /// CItemData pointer instead. If the item has no CItemData, lParam is passed on unchanged.
    /// </summary>
    internal static int SetItem(CReportCtrl* b, int nItem, int nSubItem, uint nMask, sbyte* lpszItem, int nImage, uint nState, uint nStateMask, int lParam)
    {
        CItemData* c;
        if ((nMask & 4) != 0)
        {
            c = Module1.CListCtrl_GetItemData((CListCtrl*)b, nItem);
            if (c != null)
            {
                *(int*)c = lParam;
                lParam = (int)c;
            }
        }
        return Module1.CListCtrl_SetItem((CListCtrl*)b, nItem, nSubItem, nMask, lpszItem, nImage, nState, nStateMask, lParam);
    }

    /// <summary>
    /// Hoare-style partition. The pivot is taken by value, not position, from the middle slot: nLow
    /// 0 and nHigh 5 give pArr[2]. The left part is sorted by recursion and the right part by
    /// looping, which keeps the right side off the stack.
    /// </summary>
    internal static void QuickSortRecursive(CReportCtrl* b, int* pArr, int nLow, int nHigh)
    {
        int c;
        int f;
        int h;
        int i;
        byte* l;
        l = (byte*)b + 132;
        while (true)
        {
            f = nHigh;
            c = nLow;
            h = *(pArr + (nLow + nHigh) / 2);
            do
            {
                // The flag at +132 picks the direction. When it is zero both comparisons are
                // reversed, so the same scan sorts descending.
                if (*(int*)l != 0)
                {
                    // These scans have no index bound. They stop only because
                    // CReportCtrl_CompareItems returns 0 when the pivot value meets itself, so
                    // CReportCtrl_CompareItems must be consistent.
                    if (Module1.CReportCtrl_CompareItems(b, *(pArr + c), h) < 0)
                    {
                        do
                        {
                            c = c + 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(b, *(pArr + c), h) < 0);
                    }
                    if (Module1.CReportCtrl_CompareItems(b, *(pArr + f), h) > 0)
                    {
                        do
                        {
                            f = f - 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(b, *(pArr + f), h) > 0);
                    }
                }
                else
                {
                    if (Module1.CReportCtrl_CompareItems(b, *(pArr + c), h) > 0)
                    {
                        do
                        {
                            c = c + 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(b, *(pArr + c), h) > 0);
                    }
                    if (Module1.CReportCtrl_CompareItems(b, *(pArr + f), h) < 0)
                    {
                        do
                        {
                            f = f - 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(b, *(pArr + f), h) < 0);
                    }
                }
                // Once the two indices cross, [nLow, f] and [c, nHigh] are the two parts still to
                // be sorted.
                if (f < c)
                {
                    break;
                }
                if (f != c)
                {
                    i = *(pArr + f);
                    *(pArr + f) = *(pArr + c);
                    *(pArr + c) = i;
                }
                f = f - 1;
                c = c + 1;
            }
            while (c <= f);
            if (nLow < f)
            {
                Module1.QuickSortRecursive(b, pArr, nLow, f);
            }
            if (c >= nHigh)
            {
                break;
            }
            nLow = c;
        }
    }

    internal static int* IntArrayElementAt(IntArray* b, int nIndex)
    {
        int c;
        // Valid range is 0 <= nIndex < the size at +8; anything else throws. Elements are 4 bytes
        // each, starting at the pointer at +4.
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (int*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static void SerializeIntArray(IntArray* b, CArchive* c)
    {
        // Bit 1 at +24 marks a loading archive. The count comes before the elements, so store and
        // load must keep this order.
        if ((*(int*)((byte*)c + 24) & 1) == 0)
        {
            Module1.CArchive_WriteCount(c, (uint)(*(int*)((byte*)b + 8)));
        }
        else
        {
            uint f = Module1.CArchive_ReadCount(c);
            // The array is resized to the count read before any element is read into it.
            Module1.IntArray_SetSize(b, (int)f, -1);
        }
        Module1.SerializeIntElements(c, (int*)(*(int*)((byte*)b + 4)), *(int*)((byte*)b + 8));
    }

    internal static uint* UIntArrayElementAt(UIntArray* b, int nIndex)
    {
        int c;
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (uint*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    /// <summary>
    /// Example: size 10, nIndex 2, nCount 3 gives c = 5. Five elements move from index 5 to index 2
    /// and the size becomes 7. The buffer is not shrunk.
    /// </summary>
    internal static void RemoveUIntAt(UIntArray* b, int nIndex, int nCount)
    {
        int c;
        int f;
        uint h;
        int i;
        int l;
        c = nIndex + nCount;
        if (nIndex >= 0)
        {
            if (nCount >= 0)
            {
                l = *(int*)((byte*)b + 8);
                if (c <= l)
                {
                    // If nIndex + nCount overflows, c drops below one of its operands and the call
                    // throws instead of moving memory.
                    if (c >= nIndex && c >= nCount)
                    {
                        i = l - c;
                        if (i != 0)
                        {
                            h = (uint)(i * 4);
                            f = *(int*)((byte*)b + 4);
                            Module1.CheckedMemmove((void*)(nIndex * 4 + f), h, (void*)(c * 4 + f), h);
                        }
                        *(int*)((byte*)b + 8) = *(int*)((byte*)b + 8) - nCount;
                        return;
                    }
                }
            }
        }
        AfxThrowInvalidArgException();
    }

    internal static void SerializeUIntArray(UIntArray* b, CArchive* c)
    {
        if ((*(int*)((byte*)c + 24) & 1) == 0)
        {
            Module1.CArchive_WriteCount(c, (uint)(*(int*)((byte*)b + 8)));
        }
        else
        {
            uint f = Module1.CArchive_ReadCount(c);
            Module1.UIntArray_SetSize(b, (int)f, -1);
        }
        Module1.SerializeUIntElements(c, (uint*)(*(int*)((byte*)b + 4)), *(int*)((byte*)b + 8));
    }

    internal static int* IntArrayGetAt(IntArray* b, int nIndex)
    {
        int c;
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (int*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static uint* UIntArrayGetAt(UIntArray* b, int nIndex)
    {
        int c;
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (uint*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static void SerializeIntElements(CArchive* ar, int* pElements, int nCount)
    {
        uint b;
        uint c;
        uint f;
        uint h;
        int* i;
        int* l;
        // A null buffer is accepted only with a count of 0. That count writes or reads nothing.
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            c = (uint)nCount;
            l = pElements;
            if ((uint)nCount > 0)
            {
                do
                {
                    // 536870911 elements times 4 is 2147483644 bytes, so each chunk's byte count
                    // fits in a positive int.
                    if (c < MaxElementsPerChunk)
                    {
                        h = c;
                    }
                    else
                    {
                        h = MaxElementsPerChunk;
                    }
                    Module1.CArchive_Write(ar, (void*)l, h * 4);
                    c = c - h;
                    l = (int*) ((byte*)l + h * 4);
                }
                while (c > 0);
            }
        }
        else
        {
            b = (uint)nCount;
            i = pElements;
            if ((uint)nCount > 0)
            {
                do
                {
                    if (b < MaxElementsPerChunk)
                    {
                        f = b;
                    }
                    else
                    {
                        f = MaxElementsPerChunk;
                    }
                    uint p = f * 4;
                    // A short read leaves b nonzero and ends in an archive exception. A partially
                    // filled buffer is never returned silently.
                    if (Module1.CArchive_Read(ar, (void*)i, p) != p)
                    {
                        break;
                    }
                    b = b - f;
                    i = (int*) ((byte*)i + f * 4);
                }
                while (b > 0);
                if (b != 0)
                {
                    Module1.AfxThrowArchiveException(ArchiveEndOfFile, 0);
                }
            }
        }
    }

    internal static void SerializeUIntElements(CArchive* ar, uint* pElements, int nCount)
    {
        uint b;
        uint c;
        uint f;
        uint h;
        uint* i;
        uint* l;
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            c = (uint)nCount;
            l = pElements;
            if ((uint)nCount > 0)
            {
                do
                {
                    if (c < MaxElementsPerChunk)
                    {
                        h = c;
                    }
                    else
                    {
                        h = MaxElementsPerChunk;
                    }
                    Module1.CArchive_Write(ar, (void*)l, h * 4);
                    c = c - h;
                    l = (uint*) ((byte*)l + h * 4);
                }
                while (c > 0);
            }
        }
        else
        {
            b = (uint)nCount;
            i = pElements;
            if ((uint)nCount > 0)
            {
                do
                {
                    if (b < MaxElementsPerChunk)
                    {
                        f = b;
                    }
                    else
                    {
                        f = MaxElementsPerChunk;
                    }
                    uint p = f * 4;
                    if (Module1.CArchive_Read(ar, (void*)i, p) != p)
                    {
                        break;
                    }
                    b = b - f;
                    i = (uint*) ((byte*)i + f * 4);
                }
                while (b > 0);
                if (b != 0)
                {
                    Module1.AfxThrowArchiveException(ArchiveEndOfFile, 0);
                }
            }
        }
    }

    /// <summary>
    /// Code 0 and code 80 both count as success. 12 raises a memory exception; any other code
    /// raises an invalid-argument exception.
    /// </summary>
    internal static void CheckedMemmove(void* _S1, uint _S1max, void* _S2, uint _N)
    {
        switch (memmove_s(_S1, _S1max, _S2, _N))
        {
            case 0:
            case 80:
                break;
            case 12:
                Module1.AfxThrowMemoryException();
                break;
            case 22:
            case 34:
                Module1.AfxThrowInvalidArgException();
                break;
            default:
                Module1.AfxThrowInvalidArgException();
                break;
        }
    }

    internal static int SetListItem(CListCtrl* b, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4102, 0, (int)pItem);
    }

    internal static uint GetItemState(CListCtrl* b, int nItem, uint nMask)
    {
        return (uint)SendMessageA(*(int*)((byte*)b + 32), 4140, (uint)nItem, (int)nMask);
    }

    /// <summary>
    /// A null image list sends a null handle, which removes the header's list.
    /// </summary>
    internal static CImageList* SetHeaderImageList(CHeaderCtrl* b, CImageList* pImageList)
    {
        _IMAGELIST* c;
        if (pImageList == null)
        {
            c = null;
        }
        else
        {
            c = *(_IMAGELIST**)((byte*)pImageList + 4);
        }
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)b + 32), 4616, 0, (int)c));
    }

    internal static _IMAGELIST* GetSafeImageListHandle(CImageList* b)
    {
        int c;
        if (b == null)
        {
            c = 0;
        }
        else
        {
            c = *(int*)((byte*)b + 4);
        }
        return (_IMAGELIST*)c;
    }

    internal static CImageList* GetHeaderImageList(CHeaderCtrl* b)
    {
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)b + 32), 4617, 0, 0));
    }

    /// <summary>
    /// Each side moves inward: left 10 with l = 2 becomes 12, right 50 with r = 3 becomes 47.
    /// </summary>
    internal static void DeflateRect(CRect* c, int l, int t, int r, int b)
    {
        *(int*)c = *(int*)c + l;
        *(int*)((byte*)c + 4) = *(int*)((byte*)c + 4) + t;
        *(int*)((byte*)c + 8) = *(int*)((byte*)c + 8) - r;
        *(int*)((byte*)c + 12) = *(int*)((byte*)c + 12) - b;
    }

    internal static CFont* GetWindowFont(CWnd* b)
    {
        return (CFont*)Module1.CGdiObject_FromHandle((void*)SendMessageA(*(int*)((byte*)b + 32), 49, 0, 0));
    }

    internal static CFont* FontFromHandle(HFONT__* hFont)
    {
        return (CFont*)Module1.CGdiObject_FromHandle((void*)hFont);
    }

    internal static CImageList* GetListImageList(CListCtrl* b, int nImageList)
    {
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)b + 32), 4098, (uint)nImageList, 0));
    }

    internal static CImageList* SetListImageList(CListCtrl* b, CImageList* pImageList, int nImageListType)
    {
        _IMAGELIST* c;
        if (pImageList == null)
        {
            c = null;
        }
        else
        {
            c = *(_IMAGELIST**)((byte*)pImageList + 4);
        }
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)b + 32), 4099, (uint)nImageListType, (int)c));
    }

    internal static int GetListItem(CListCtrl* b, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4101, 0, (int)pItem);
    }

    internal static void OnLButtonDown(CWnd* b, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(b);
    }

    internal static void OnLButtonUp(CWnd* b, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(b);
    }

    internal static void OnLButtonDblClk(CWnd* b, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(b);
    }

    internal static void OnRButtonDown(CWnd* b, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(b);
    }

    internal static void OnRButtonDblClk(CWnd* b, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(b);
    }

    internal static int SubItemHitTest(CListCtrl* b, tagLVHITTESTINFO* pInfo)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4153, 0, (int)pInfo);
    }

    /// <summary>
    /// Converts the rectangle's corners to position plus width and height: {10, 20, 110, 70} gives
    /// 10, 20, 100, 50.
    /// </summary>
    internal static void MoveWindow(CWnd* b, tagRECT* lpRect, int bRepaint)
    {
        int c;
        int f;
        c = *(int*)lpRect;
        f = *(int*)((byte*)lpRect + 4);
        Module1.CWnd_MoveWindow(b, c, f, *(int*)((byte*)lpRect + 8) - c, *(int*)((byte*)lpRect + 12) - f, bRepaint);
    }

    internal static void CopyRectFrom(CRect* b, tagRECT* srcRect)
    {
        CopyRect((tagRECT*)b, srcRect);
    }

    internal static int EnsureVisible(CListCtrl* b, int nItem, int bPartialOK)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4115, (uint)nItem, (ushort)bPartialOK);
    }

    internal static int RedrawWnd(CWnd* b, tagRECT* lpRectUpdate, CRgn* prgnUpdate, uint flags)
    {
        void* c;
        if (prgnUpdate == null)
        {
            c = null;
        }
        else
        {
            c = *(void**)((byte*)prgnUpdate + 4);
        }
        return RedrawWindow(*(int*)((byte*)b + 32), lpRectUpdate, (HRGN__*)c, flags);
    }

    internal static ATL.CComBSTR* ConstructBstr(ATL.CComBSTR* b)
    {
        *(int*)b = 0;
        return b;
    }

    internal static void DestroyBstr(ATL.CComBSTR* b)
    {
        SysFreeString(*(ushort**)b);
    }

    internal static ushort** GetBstrAddress(ATL.CComBSTR* b)
    {
        return (ushort**)b;
    }

    internal static ushort* GetBstr(ATL.CComBSTR* b)
    {
        return *(ushort**)b;
    }

    /// <summary>
    /// Writes lParam directly, without the CItemData wrapping that SetItemData uses.
    /// </summary>
    internal static int SetListItemData(CListCtrl* b, int nItem, uint dwData)
    {
        return Module1.CListCtrl_SetItem(b, nItem, 0, 4, null, 0, 0, 0, (int)dwData);
    }

    internal static int InsertColumn(CListCtrl* b, int nCol, tagLVCOLUMNA* pColumn)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4123, (uint)nCol, (int)pColumn);
    }

    internal static int InsertItem(CListCtrl* b, int nItem, sbyte* lpszItem, int nImage)
    {
        return Module1.CListCtrl_InsertItem(b, 3, nItem, lpszItem, 0, 0, nImage, 0);
    }

    internal static int InsertItem(CListCtrl* b, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4103, 0, (int)pItem);
    }

    /// <summary>
    /// b is ignored; this releases whichever window is locked, since only one window can be locked
    /// at a time.
    /// </summary>
    internal static void UnlockUpdate(CWnd* b)
    {
        LockWindowUpdate(0);
    }

    internal static int LockUpdate(CWnd* b)
    {
        return LockWindowUpdate(*(int*)((byte*)b + 32));
    }

    internal static int DeleteItem(CListCtrl* b, int nItem)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4104, (uint)nItem, 0);
    }

    internal static int InsertItem(CListCtrl* b, int nItem, sbyte* lpszItem)
    {
        return Module1.CListCtrl_InsertItem(b, 1, nItem, lpszItem, 0, 0, 0, 0);
    }

    internal static ATL.CString* StringArrayElementAt(CStringArray* b, int nIndex)
    {
        int c;
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (ATL.CString*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static ATL.CString* StringArrayGetAt(CStringArray* b, int nIndex)
    {
        int c;
        if (nIndex >= 0)
        {
            c = *(int*)((byte*)b + 8);
            if (nIndex < c)
            {
                return (ATL.CString*) (nIndex * 4 + *(int*)((byte*)b + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static int StringArrayGetSize(CStringArray* b)
    {
        return *(int*)((byte*)b + 8);
    }

    internal static int GetItemCount(CListCtrl* b)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4100, 0, 0);
    }

    internal static uint GetExtendedStyle(CListCtrl* b)
    {
        return (uint)SendMessageA(*(int*)((byte*)b + 32), 4151, 0, 0);
    }

    /// <summary>
    /// Both dates need status 0 (valid). Otherwise the result is false, so IsGreater and IsLess can
    /// both be false for the same pair.
    /// </summary>
    internal static bool IsGreater(ATL.COleDateTime* b, ATL.COleDateTime* date)
    {
        double c;
        double f;
        double h;
        double i;
        double l;
        double p;
        int q;
        if (*(int*)((byte*)b + 8) == 0)
        {
            if (0 == *(int*)((byte*)date + 8))
            {
                f = *(double*)b;
                // Negative OLE dates hold the time of day as a positive fraction counted away from
                // zero. The mapping makes them order correctly: -1.25 becomes -0.75 and -1.75
                // becomes -0.25, so 18:00 on day -1 compares later than 06:00 on that day.
                if (f >= 0)
                {
                    p = f;
                }
                else
                {
                    l = ceil(f);
                    p = l - (f - l);
                }
                c = *(double*)date;
                if (c >= 0)
                {
                    i = c;
                }
                else
                {
                    h = ceil(c);
                    i = h - (c - h);
                }
                if (p > i)
                {
                    q = 1;
                }
                else
                {
                    q = 0;
                }
                return q != 0;
            }
        }
        return false;
    }

    /// <summary>
    /// Same rules as IsGreater: an invalid date on either side gives false, and negative values are
    /// remapped before the comparison.
    /// </summary>
    internal static bool IsLess(ATL.COleDateTime* b, ATL.COleDateTime* date)
    {
        double c;
        double f;
        double h;
        double i;
        double l;
        double p;
        int q;
        if (*(int*)((byte*)b + 8) == 0)
        {
            if (0 == *(int*)((byte*)date + 8))
            {
                f = *(double*)b;
                if (f >= 0)
                {
                    p = f;
                }
                else
                {
                    l = ceil(f);
                    p = l - (f - l);
                }
                c = *(double*)date;
                if (c >= 0)
                {
                    i = c;
                }
                else
                {
                    h = ceil(c);
                    i = h - (c - h);
                }
                if (p < i)
                {
                    q = 1;
                }
                else
                {
                    q = 0;
                }
                return q != 0;
            }
        }
        return false;
    }

    internal static void SelDocToPrintDoDataExchange(CSelDocToPrintDlg* b, CDataExchange* pDX)
    {
        Module1.DDX_Text(pDX, 1128, (ATL.CString*)((byte*)b + 116));
        Module1.DDX_Radio(pDX, 1129, (int*)((byte*)b + 120));
        Module1.DDX_Radio(pDX, 1131, (int*)((byte*)b + 124));
    }

    internal static AFX_MSGMAP* SelDocToPrintGetMessageMap(CSelDocToPrintDlg* b)
    {
        return Module1.CSelDocToPrintDlg_GetThisMessageMap();
    }

    /// <summary>
    /// Both radio groups start on their second button (index 1). The fields are written before the
    /// CWnd_UpdateData call. Returning 1 leaves focus to the system.
    /// </summary>
    internal static int SelDocToPrintOnInitDialog(CSelDocToPrintDlg* b)
    {
        HICON__* c;
        Module1.CDialog_OnInitDialog((CDialog*)b);
        Module1.AfxGetModuleState();
        c = LoadIconA(Module1.AfxFindResourceHandle((sbyte*) 172, (sbyte*) 14), (sbyte*) 172);
        *(HICON__**)((byte*)b + 128) = c;
        // The same icon is set for both sizes (1 and 0).
        SendMessageA(*(int*)((byte*)b + 32), 128, 1, (int)c);
        SendMessageA(*(int*)((byte*)b + 32), 128, 0, *(int*)((byte*)b + 128));
        *(int*)((byte*)b + 120) = 1;
        *(int*)((byte*)b + 124) = 1;
        Module1.CWnd_UpdateData((CWnd*)b, 0);
        return 1;
    }

    internal static void SelDocToPrintSelectSecondOption(CSelDocToPrintDlg* b)
    {
        *(int*)((byte*)b + 120) = 1;
        Module1.CWnd_UpdateData((CWnd*)b, 0);
    }

    internal static void SelDocToPrintSelectFirstOption(CSelDocToPrintDlg* b)
    {
        *(int*)((byte*)b + 120) = 0;
        Module1.CWnd_UpdateData((CWnd*)b, 0);
    }

    internal static void SelExcelIntervalDoDataExchange(CSelExcelInterval* b, CDataExchange* pDX)
    {
        Module1.DDX_Control(pDX, 1343, (CWnd*)((byte*)b + 128));
    }

    internal static AFX_MSGMAP* SelExcelIntervalGetMessageMap(CSelExcelInterval* b)
    {
        return Module1.CSelExcelInterval_GetThisMessageMap();
    }

    /// <summary>
    /// The handle at +160 belongs to the control bound at +128 in SelExcelIntervalDoDataExchange.
    /// Finding no item leaves the window from CWnd_GetDlgItem(b, 1) as it is.
    /// </summary>
    internal static void SelExcelIntervalOnListClick(CSelExcelInterval* b, tagNMHDR* pNMHDR, int* pResult)
    {
        int c;
        c = Module1.SendMessageA(*(int*)((byte*)b + 160), 4108, uint.MaxValue, 0x00000002);
        if (c != -1)
        {
            Module1.CWnd_EnableWindow(Module1.CWnd_GetDlgItem((CWnd*)b, 1), 1);
        }
        *pResult = 0;
    }

    internal static int GetNextItem(CListCtrl* b, int nItem, int nFlags)
    {
        return SendMessageA(*(int*)((byte*)b + 32), 4108, (uint)nItem, (ushort)nFlags);
    }

    /// <summary>
    /// The whole bar is invalidated without erasing the background.
    /// </summary>
    internal static void SetPaneOnOff(XStatusBar* b, int ix, uint on, uint off)
    {
        Module1.XPaneInfo_SetFgColor(Module1.XStatusBar_GetPaneInfo(b, ix), on, off);
        InvalidateRect(*(int*)((byte*)b + 32), null, 0);
    }

    /// <summary>
    /// The value is always stored; the repaint, with erase, happens only when redraw is true.
    /// </summary>
    internal static void SetBorderThickness(CSxGroupBox* b, int thickness, bool redraw)
    {
        *(int*)((byte*)b + 104) = thickness;
        if (redraw)
        {
            InvalidateRect(*(int*)((byte*)b + 32), null, 1);
        }
    }

    internal static void SetListCtrlHandle(CPrintListCtrl* b, HWND__* hListCtrl)
    {
        *(HWND__**)((byte*)b + 4) = hListCtrl;
    }

    internal static void SelfPrgDoDataExchange(CSelfPrgDlg* b, CDataExchange* pDX)
    {
        Module1.DDX_Control(pDX, 1234, (CWnd*)((byte*)b + 116));
        Module1.DDX_Control(pDX, 1233, (CWnd*)((byte*)b + 200));
        Module1.DDX_Control(pDX, 1223, (CWnd*)((byte*)b + 284));
        Module1.DDX_Control(pDX, 1236, (CWnd*)((byte*)b + 368));
        Module1.DDX_Control(pDX, 1230, (CWnd*)((byte*)b + 452));
        Module1.DDX_Control(pDX, 1237, (CWnd*)((byte*)b + 536));
        Module1.DDX_Control(pDX, 1228, (CWnd*)((byte*)b + 788));
        Module1.DDX_Control(pDX, 1224, (CWnd*)((byte*)b + 872));
        Module1.DDX_Control(pDX, 1225, (CWnd*)((byte*)b + 956));
        Module1.DDX_Control(pDX, 1196, (CWnd*)((byte*)b + 1040));
        Module1.DDX_Control(pDX, 5, (CWnd*)((byte*)b + 1124));
        Module1.DDX_Control(pDX, 4, (CWnd*)((byte*)b + 1208));
        Module1.DDX_Control(pDX, 3, (CWnd*)((byte*)b + 1292));
        Module1.DDX_Control(pDX, 2, (CWnd*)((byte*)b + 1376));
        Module1.DDX_Control(pDX, 1138, (CWnd*)((byte*)b + 1460));
        Module1.DDX_Control(pDX, 1193, (CWnd*)((byte*)b + 1596));
        Module1.DDX_Control(pDX, 1178, (CWnd*)((byte*)b + 1732));
        Module1.DDX_Control(pDX, 1192, (CWnd*)((byte*)b + 1820));
        Module1.DDX_Text(pDX, 1226, (ATL.CString*)((byte*)b + 1940));
        Module1.DDX_Control(pDX, 1227, (CWnd*)((byte*)b + 2628));
        Module1.DDX_Control(pDX, 1265, (CWnd*)((byte*)b + 1956));
        // Control 1265 is bound both as a control and as a check state stored at +2040.
        Module1.DDX_Check(pDX, 1265, (int*)((byte*)b + 2040));
        Module1.DDX_Control(pDX, 1319, (CWnd*)((byte*)b + 2044));
        Module1.DDX_Control(pDX, 1329, (CWnd*)((byte*)b + 2128));
        Module1.DDX_Control(pDX, 6, (CWnd*)((byte*)b + 38896));
        Module1.DDX_Control(pDX, 1232, (CWnd*)((byte*)b + 40532));
        Module1.DDX_Control(pDX, 1235, (CWnd*)((byte*)b + 40684));
        Module1.DDX_Control(pDX, 1231, (CWnd*)((byte*)b + 40836));
        Module1.DDX_Control(pDX, 1364, (CWnd*)((byte*)b + 40988));
    }

    internal static AFX_MSGMAP* SelfPrgGetMessageMap(CSelfPrgDlg* b)
    {
        return Module1.CSelfPrgDlg_GetThisMessageMap();
    }

    internal static void SelfPrgOnListNotify(CSelfPrgDlg* b, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    internal static int SelfPrgPreTranslateMessage(CSelfPrgDlg* b, tagMSG* pMsg)
    {
        // Escape pressed (WM_KEYDOWN 256 with VK_ESCAPE 27) is swallowed, so it does not close the
        // dialog; every other message goes through CDialog_PreTranslateMessage.
        if (*(int*)((byte*)pMsg + 4) == 256 && *(int*)((byte*)pMsg + 8) == 27)
        {
            return 1;
        }
        return Module1.CDialog_PreTranslateMessage((CDialog*)b, pMsg);
    }

    internal static void SelfPrgOnDestroy(CSelfPrgDlg* b)
    {
        Module1.CWnd_OnDestroy((CWnd*)b);
    }

    internal static void SelfPrgOnListClick(CSelfPrgDlg* b, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    internal static void SelfPrgOnListDoubleClick(CSelfPrgDlg* b, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    /// <summary>
    /// Only the value 1 is reset; any other value of the byte at +1936 is kept.
    /// </summary>
    internal static void SelfPrgOnResetFlag(CSelfPrgDlg* b, tagNMHDR* pNMHDR, int* pResult)
    {
        if (*(byte*)((byte*)b + 1936) == 1)
        {
            *(sbyte*)((byte*)b + 1936) = 0;
        }
        *pResult = 0;
    }
}
