internal unsafe partial class Module1
{
    /// <summary>
    /// nType 0 flips the 2/4 pair and nType 1 the 8/16 pair, depending on
    /// CReportCtrl_ExamItemStates. Any other value does nothing. The count is read once, so items
    /// added during the loop are skipped.
    /// </summary>
    internal static void InvertItems(CReportCtrl* self, int nType)
    {
        int checkItem;
        int selItem;
        // The count comes from message 4100, the same one GetItemCount sends. A count of zero or
        // less skips both loops.
        int count = SendMessageA(*(int*)((byte*)self + 32), 4100, 0, 0);
        if (nType == 0)
        {
            selItem = 0;
            if (0 < count)
            {
                do
                {
                    int selState;
                    // An item for which CReportCtrl_ExamItemStates reports no flag 2 gets 2, and
                    // any other item gets 4. Passing the result to SetItemStates toggles state bit
                    // 2 on each item.
                    if (Module1.CReportCtrl_ExamItemStates(self, selItem, 2) == 0)
                    {
                        selState = 2;
                    }
                    else
                    {
                        selState = 4;
                    }
                    Module1.SetItemStates(self, selItem, (uint)selState);
                    selItem = selItem + 1;
                }
                while (selItem < count);
            }
        }
        else if (nType == 1)
        {
            checkItem = 0;
            if (0 < count)
            {
                do
                {
                    int checkState;
                    // Requesting 8 makes SetItemStates call EnsureSingleCheck for this item. When
                    // the field at +104 is 2, that can uncheck items that an earlier pass of this
                    // loop just checked.
                    if (Module1.CReportCtrl_ExamItemStates(self, checkItem, 8) == 0)
                    {
                        checkState = 8;
                    }
                    else
                    {
                        checkState = 16;
                    }
                    Module1.SetItemStates(self, checkItem, (uint)checkState);
                    checkItem = checkItem + 1;
                }
                while (checkItem < count);
            }
        }
    }

    /// <summary>
    /// Builds one flag from each of three pairs, so the result holds exactly one of 2/4, one of
    /// 8/16 and one of 32/64. These are the flags SetItemStatesNoVerify accepts. Example: state bit
    /// 2 set, unchecked and state bit 1 clear gives 2|16|64 = 82.
    /// </summary>
    internal static uint GetItemStates(CReportCtrl* self, int nItem)
    {
        int selState;
        // Message 4140 is the one GetItemState sends. With mask 2, a nonzero reply gives 2 and
        // zero gives 4.
        if (SendMessageA(*(int*)((byte*)self + 32), 4140, (uint)nItem, 2) == 0)
        {
            selState = 4;
        }
        else
        {
            selState = 2;
        }
        uint states = (uint)selState;
        // Only a positive CListCtrl_GetCheck result counts as checked. Zero or a negative value
        // yields 16.
        if (Module1.CListCtrl_GetCheck((CListCtrl*)self, nItem) > 0)
        {
            states = states | 8;
        }
        else
        {
            states = states | 16;
        }
        // The same query with mask 1 picks 32 for a nonzero reply and 64 for zero.
        if (SendMessageA(*(int*)((byte*)self + 32), 4140, (uint)nItem, 1) != 0)
        {
            states = states | 32;
        }
        else
        {
            states = states | 64;
        }
        return states;
    }

    /// <summary>
    /// Applies the flags first. If 8 was requested, it then runs EnsureSingleCheck for nItem, so in
    /// single-check mode the item just checked is the one kept. The return value comes from
    /// SetItemStatesNoVerify alone; the check rule does not change it.
    /// </summary>
    internal static int SetItemStates(CReportCtrl* self, int nItem, uint dwNewStates)
    {
        int result;
        result = Module1.SetItemStatesNoVerify(self, nItem, dwNewStates);
        if ((dwNewStates & 8) != 0)
        {
            Module1.EnsureSingleCheck(self, nItem);
        }
        return result;
    }

    /// <summary>
    /// Returns how many items were passed to SetItemStates, or 0 when either flag set is zero.
    /// dwOldStates 1 selects every item without asking CReportCtrl_ExamItemStates. Any other value
    /// selects the items for which that call returns nonzero.
    /// </summary>
    internal static int SetAllItemStates(CReportCtrl* self, uint dwOldStates, uint dwNewStates)
    {
        if (dwNewStates != 0 && dwOldStates != 0)
        {
            int item;
            int changed = 0;
            int count = SendMessageA(*(int*)((byte*)self + 32), 4100, 0, 0);
            item = 0;
            if (0 < count)
            {
                do
                {
                    // Example: count 4, dwOldStates 1 and dwNewStates 2 passes all four items and
                    // returns 4.
                    if (dwOldStates == 1 || Module1.CReportCtrl_ExamItemStates(self, item, dwOldStates) != 0)
                    {
                        Module1.SetItemStates(self, item, dwNewStates);
                        changed = changed + 1;
                    }
                    item = item + 1;
                }
                while (item < count);
            }
            // SetItemStates already ran the check rule per item. This final pass from
            // CReportCtrl_GetFirstItem's result enforces it once more over the whole list.
            if ((dwNewStates & 8) != 0)
            {
                Module1.EnsureSingleCheck(self, -1);
            }
            return changed;
        }
        return 0;
    }

    /// <summary>
    /// Acts only when the field at +104 is 2. Every item other than the start item is unchecked
    /// through CListCtrl_SetCheck.
    /// </summary>
    internal static void EnsureSingleCheck(CReportCtrl* self, int nItem)
    {
        int item;
        int checkedItem;
        if (*(int*)((byte*)self + 104) == 2)
        {
            // A negative nItem starts from whatever CReportCtrl_GetFirstItem(self, 8, -1) returns.
            // If that is negative too, nothing changes.
            if (nItem < 0)
            {
                checkedItem = Module1.CReportCtrl_GetFirstItem(self, 8, -1);
            }
            else
            {
                checkedItem = nItem;
            }
            if (checkedItem >= 0)
            {
                // The count is read only after the start item is known. The loop skips only
                // checkedItem and calls CListCtrl_SetCheck only on items that are currently
                // checked.
                int count = SendMessageA(*(int*)((byte*)self + 32), 4100, 0, 0);
                item = 0;
                if (item < count)
                {
                    do
                    {
                        // Example: items 0 to 3 with items 1 and 3 checked and nItem 1. Item 3 is
                        // unchecked, items 0 and 2 are not touched, and item 1 stays checked.
                        if (item != checkedItem && Module1.CListCtrl_GetCheck((CListCtrl*)self, item) != 0)
                        {
                            Module1.CListCtrl_SetCheck((CListCtrl*)self, item, 0);
                        }
                        item = item + 1;
                    }
                    while (item < count);
                }
            }
        }
    }

    /// <summary>
    /// Each pair of flags sets and clears the same thing: 2/4 for state bit 2, 8/16 via
    /// CListCtrl_SetCheck, 32/64 for state bit 1. The set runs before the clear, so passing both
    /// flags of a pair (for example 2|4) leaves that bit cleared.
    /// </summary>
    internal static int SetItemStatesNoVerify(CReportCtrl* self, int nItem, uint dwNewStates)
    {
        int result;
        if (dwNewStates == 0)
        {
            return 0;
        }
        // result stays 0 or 1. The result is 1 only if every requested call returned a value with
        // its low bit set. Zero flags give 0 without touching the item.
        result = 1;
        if ((dwNewStates & 2) != 0)
        {
            // Flag 2 calls CListCtrl_SetItemState with state 2 and mask 2. Flag 4 passes state 0
            // with the same mask.
            result = Module1.CListCtrl_SetItemState((CListCtrl*)self, nItem, 2, 2) & 1;
        }
        if ((dwNewStates & 4) != 0)
        {
            result = result & Module1.CListCtrl_SetItemState((CListCtrl*)self, nItem, 0, 2);
        }
        if ((dwNewStates & 8) != 0)
        {
            // Flags 8 and 16 pass 1 and 0 to CListCtrl_SetCheck. No single-check rule runs here;
            // SetItemStates adds that on top.
            result = result & Module1.CListCtrl_SetCheck((CListCtrl*)self, nItem, 1);
        }
        if ((dwNewStates & 16) != 0)
        {
            result = result & Module1.CListCtrl_SetCheck((CListCtrl*)self, nItem, 0);
        }
        if ((dwNewStates & 32) != 0)
        {
            // Flags 32 and 64 set and clear state bit 1 through mask 1.
            result = result & Module1.CListCtrl_SetItemState((CListCtrl*)self, nItem, 1, 1);
        }
        if ((dwNewStates & 64) != 0)
        {
            result = result & Module1.CListCtrl_SetItemState((CListCtrl*)self, nItem, 0, 1);
        }
        return result;
    }

    /// <summary>
    /// The single-check rule runs only when the check call returned nonzero and bCheck is nonzero.
    /// Unchecking never touches other items.
    /// </summary>
    internal static int CheckItem(CReportCtrl* self, int nItem, int bCheck)
    {
        int result;
        result = Module1.CListCtrl_SetCheck((CListCtrl*)self, nItem, bCheck);
        if (result != 0 && bCheck != 0)
        {
            Module1.EnsureSingleCheck(self, nItem);
        }
        return result;
    }

    /// <summary>
    /// A null self sends to handle 0 instead of dereferencing.
    /// </summary>
    internal static CHeaderCtrl* GetHeaderCtrl(CReportCtrl* self)
    {
        int hwnd;
        if (self == null)
        {
            hwnd = 0;
        }
        else
        {
            hwnd = *(int*)((byte*)self + 32);
        }
        // Message 4127 goes to the list's window, and the handle it returns is wrapped by
        // CWnd_FromHandle.
        return (CHeaderCtrl*)Module1.CWnd_FromHandle(SendMessageA(hwnd, 4127, 0, 0));
    }

    /// <summary>
    /// Walks the items and, depending on bInsert, inserts or deletes entry nColumn in each item's
    /// CItemData.
    /// </summary>
    internal static void UpdateColumn(CReportCtrl* self, int nColumn, int bInsert)
    {
        int item;
        int count;
        CItemData* data;
        // The count comes from CReportCtrl_GetItemCount with argument 1, not from message 4100.
        count = Module1.CReportCtrl_GetItemCount(self, 1);
        item = 0;
        if (0 < count)
        {
            do
            {
                data = Module1.CListCtrl_GetItemData((CListCtrl*)self, item);
                if (bInsert != 0)
                {
                    Module1.CItemData_InsertColumn(data, nColumn);
                }
                else
                {
                    Module1.CItemData_DeleteColumn(data, nColumn);
                }
                item = item + 1;
            }
            while (item < count);
        }
    }

    /// <summary>
    /// The item's lParam holds a CItemData pointer whose first int is the caller's value. This
    /// writes dwData into that int and stores the same pointer back with mask 4, so the item keeps
    /// its CItemData. Returns 0 when the item has none.
    /// </summary>
    internal static int SetItemData(CReportCtrl* self, int nItem, uint dwData)
    {
        CItemData* data;
        data = Module1.CListCtrl_GetItemData((CListCtrl*)self, nItem);
        if (data == null)
        {
            return 0;
        }
        *(int*)data = (int)dwData;
        return Module1.CListCtrl_SetItem((CListCtrl*)self, nItem, 0, 4, null, 0, 0, 0, (int)data);
    }

    /// <summary>
    /// Reads the caller's value from the first int of the item's CItemData. An item without one
    /// gives 0, which looks the same as a stored 0.
    /// </summary>
    internal static uint GetItemData(CReportCtrl* self, int nItem)
    {
        CItemData* data;
        int value;
        data = Module1.CListCtrl_GetItemData((CListCtrl*)self, nItem);
        if (data == null)
        {
            value = 0;
        }
        else
        {
            value = *(int*)data;
        }
        return (uint)value;
    }

    /// <summary>
    /// Fetches the item with message 4101, the one GetListItem sends. When mask bit 4 is set and
    /// the lParam at offset 32 is a non-null CItemData pointer, it replaces that lParam with the
    /// CItemData's first int, so the caller sees its own value instead of the pointer.
    /// </summary>
    internal static int GetItem(CReportCtrl* self, tagLVITEMA* pItem)
    {
        CItemData* data;
        int result;
        result = SendMessageA(*(int*)((byte*)self + 32), 4101, 0, (int)pItem);
        if (result != 0 && (*(int*)pItem & 4) != 0)
        {
            data = (CItemData*)*(int*)((byte*)pItem + 32);
            if (data != null)
            {
                *(int*)((byte*)pItem + 32) = *(int*)data;
            }
        }
        return result;
    }

    /// <summary>
    /// Works the other way from GetItem. With mask bit 4, the caller's lParam goes into the item's
    /// CItemData and the CItemData pointer is passed on as lParam. If the item has no CItemData,
    /// lParam is passed unchanged.
    /// </summary>
    internal static int SetItem(CReportCtrl* self, int nItem, int nSubItem, uint nMask, sbyte* lpszItem, int nImage, uint nState, uint nStateMask, int lParam)
    {
        CItemData* data;
        if ((nMask & 4) != 0)
        {
            data = Module1.CListCtrl_GetItemData((CListCtrl*)self, nItem);
            if (data != null)
            {
                *(int*)data = lParam;
                lParam = (int)data;
            }
        }
        return Module1.CListCtrl_SetItem((CListCtrl*)self, nItem, nSubItem, nMask, lpszItem, nImage, nState, nStateMask, lParam);
    }

    /// <summary>
    /// Sorts the values in pArr[nLow..nHigh] in place with CReportCtrl_CompareItems. The int at
    /// +132 picks the order: nonzero sorts ascending, zero descending. The pivot is an element
    /// value, not an index, so it stays valid while elements are swapped.
    /// </summary>
    internal static void QuickSortRecursive(CReportCtrl* self, int* pArr, int nLow, int nHigh)
    {
        int low;
        int high;
        int pivot;
        int swap;
        byte* ascending;
        ascending = (byte*)self + 132;
        while (true)
        {
            high = nHigh;
            low = nLow;
            // Example: nLow 0 and nHigh 9 take the pivot from position 4, since (0 + 9) / 2 is 4
            // in integer division.
            pivot = *(pArr + (nLow + nHigh) / 2);
            do
            {
                if (*(int*)ascending != 0)
                {
                    // These scans have no index bound. They stop only because
                    // CReportCtrl_CompareItems returns 0 when the pivot value meets itself, so
                    // CReportCtrl_CompareItems must be consistent.
                    if (Module1.CReportCtrl_CompareItems(self, *(pArr + low), pivot) < 0)
                    {
                        do
                        {
                            low = low + 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(self, *(pArr + low), pivot) < 0);
                    }
                    if (Module1.CReportCtrl_CompareItems(self, *(pArr + high), pivot) > 0)
                    {
                        do
                        {
                            high = high - 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(self, *(pArr + high), pivot) > 0);
                    }
                }
                else
                {
                    if (Module1.CReportCtrl_CompareItems(self, *(pArr + low), pivot) > 0)
                    {
                        do
                        {
                            low = low + 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(self, *(pArr + low), pivot) > 0);
                    }
                    if (Module1.CReportCtrl_CompareItems(self, *(pArr + high), pivot) < 0)
                    {
                        do
                        {
                            high = high - 1;
                        }
                        while (Module1.CReportCtrl_CompareItems(self, *(pArr + high), pivot) < 0);
                    }
                }
                // Once the two indices cross, [nLow, high] and [low, nHigh] are the two parts still
                // to be sorted.
                if (high < low)
                {
                    break;
                }
                // When both indices sit on the same element, the swap is skipped, but both indices
                // still move past it.
                if (high != low)
                {
                    swap = *(pArr + high);
                    *(pArr + high) = *(pArr + low);
                    *(pArr + low) = swap;
                }
                high = high - 1;
                low = low + 1;
            }
            while (low <= high);
            // Only the left range recurses. The right range [low, nHigh] is handled by the next
            // pass of the outer loop with nLow raised to low.
            if (nLow < high)
            {
                Module1.QuickSortRecursive(self, pArr, nLow, high);
            }
            if (low >= nHigh)
            {
                break;
            }
            nLow = low;
        }
    }

    /// <summary>
    /// Returns a pointer to element nIndex, with the buffer address at +4 and the size at +8. An
    /// index below 0, or at or above the size, goes to AfxThrowInvalidArgException. Example: size 3
    /// accepts 0, 1 and 2 and rejects 3.
    /// </summary>
    internal static int* IntArrayElementAt(IntArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                // The address is computed in 32-bit int arithmetic at 4 bytes per element.
                return (int*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    /// <summary>
    /// Bit 1 of the int at ar+24 selects the direction. When clear, the size is written with
    /// CArchive_WriteCount. When set, a count is read and the array is resized with
    /// IntArray_SetSize. In both cases the elements follow the count.
    /// </summary>
    internal static void SerializeIntArray(IntArray* self, CArchive* ar)
    {
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            Module1.CArchive_WriteCount(ar, (uint)(*(int*)((byte*)self + 8)));
        }
        else
        {
            uint count = Module1.CArchive_ReadCount(ar);
            Module1.IntArray_SetSize(self, (int)count, -1);
        }
        // The buffer at +4 and the size at +8 are read here, after any resize, so loaded elements
        // land in the resized buffer.
        Module1.SerializeIntElements(ar, (int*)(*(int*)((byte*)self + 4)), *(int*)((byte*)self + 8));
    }

    /// <summary>
    /// Same bounds rule and layout as IntArrayElementAt, for unsigned elements.
    /// </summary>
    internal static uint* UIntArrayElementAt(UIntArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                return (uint*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    /// <summary>
    /// Example: size 10, nIndex 2, nCount 3 gives end = 5. Five elements move from index 5 to index
    /// 2 and the size becomes 7. The buffer is not shrunk.
    /// </summary>
    internal static void RemoveUIntAt(UIntArray* self, int nIndex, int nCount)
    {
        int end;
        int data;
        uint bytes;
        int moveCount;
        int size;
        end = nIndex + nCount;
        if (nIndex >= 0)
        {
            if (nCount >= 0)
            {
                size = *(int*)((byte*)self + 8);
                if (end <= size)
                {
                    // If nIndex + nCount overflows, end drops below one of its operands and the
                    // call throws instead of moving memory.
                    if (end >= nIndex && end >= nCount)
                    {
                        // moveCount is the tail after the removed range. Removing up to the end
                        // gives 0, so only the size changes.
                        moveCount = size - end;
                        if (moveCount != 0)
                        {
                            bytes = (uint)(moveCount * 4);
                            data = *(int*)((byte*)self + 4);
                            Module1.CheckedMemmove((void*)(nIndex * 4 + data), bytes, (void*)(end * 4 + data), bytes);
                        }
                        *(int*)((byte*)self + 8) = *(int*)((byte*)self + 8) - nCount;
                        return;
                    }
                }
            }
        }
        AfxThrowInvalidArgException();
    }

    /// <summary>
    /// Mirrors SerializeIntArray for the unsigned array: the count comes first, then the elements
    /// through SerializeUIntElements.
    /// </summary>
    internal static void SerializeUIntArray(UIntArray* self, CArchive* ar)
    {
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            Module1.CArchive_WriteCount(ar, (uint)(*(int*)((byte*)self + 8)));
        }
        else
        {
            uint count = Module1.CArchive_ReadCount(ar);
            Module1.UIntArray_SetSize(self, (int)count, -1);
        }
        Module1.SerializeUIntElements(ar, (uint*)(*(int*)((byte*)self + 4)), *(int*)((byte*)self + 8));
    }

    /// <summary>
    /// Same checks and address computation as IntArrayElementAt.
    /// </summary>
    internal static int* IntArrayGetAt(IntArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                return (int*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    /// <summary>
    /// Same checks and address computation as UIntArrayElementAt.
    /// </summary>
    internal static uint* UIntArrayGetAt(UIntArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                return (uint*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    /// <summary>
    /// Moves nCount ints in pieces of at most MaxElementsPerChunk elements, 4 bytes each, in the
    /// direction set by bit 1 at ar+24. Example: nCount = 2 × MaxElementsPerChunk + 3 takes three
    /// pieces, the last one 12 bytes. A zero count moves nothing, and only a nonzero count requires
    /// pElements.
    /// </summary>
    internal static void SerializeIntElements(CArchive* ar, int* pElements, int nCount)
    {
        uint remainingIn;
        uint remainingOut;
        uint chunkIn;
        uint chunkOut;
        int* readPtr;
        int* writePtr;
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            remainingOut = (uint)nCount;
            writePtr = pElements;
            if ((uint)nCount > 0)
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
                    // Each piece advances writePtr by exactly the bytes just written.
                    Module1.CArchive_Write(ar, (void*)writePtr, chunkOut * 4);
                    remainingOut = remainingOut - chunkOut;
                    writePtr = (int*) ((byte*)writePtr + chunkOut * 4);
                }
                while (remainingOut > 0);
            }
        }
        else
        {
            remainingIn = (uint)nCount;
            readPtr = pElements;
            if ((uint)nCount > 0)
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
                    uint bytes = chunkIn * 4;
                    // A short read leaves remainingIn nonzero and ends in an archive exception. A
                    // partially filled buffer is never returned silently.
                    if (Module1.CArchive_Read(ar, (void*)readPtr, bytes) != bytes)
                    {
                        break;
                    }
                    remainingIn = remainingIn - chunkIn;
                    readPtr = (int*) ((byte*)readPtr + chunkIn * 4);
                }
                while (remainingIn > 0);
                if (remainingIn != 0)
                {
                    Module1.AfxThrowArchiveException(ArchiveEndOfFile, 0);
                }
            }
        }
    }

    /// <summary>
    /// The same chunked transfer as SerializeIntElements, for unsigned ints. A short read also ends
    /// in the end-of-file archive exception.
    /// </summary>
    internal static void SerializeUIntElements(CArchive* ar, uint* pElements, int nCount)
    {
        uint remainingIn;
        uint remainingOut;
        uint chunkIn;
        uint chunkOut;
        uint* readPtr;
        uint* writePtr;
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        if ((*(int*)((byte*)ar + 24) & 1) == 0)
        {
            remainingOut = (uint)nCount;
            writePtr = pElements;
            if ((uint)nCount > 0)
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
                    Module1.CArchive_Write(ar, (void*)writePtr, chunkOut * 4);
                    remainingOut = remainingOut - chunkOut;
                    writePtr = (uint*) ((byte*)writePtr + chunkOut * 4);
                }
                while (remainingOut > 0);
            }
        }
        else
        {
            remainingIn = (uint)nCount;
            readPtr = pElements;
            if ((uint)nCount > 0)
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
                    uint bytes = chunkIn * 4;
                    if (Module1.CArchive_Read(ar, (void*)readPtr, bytes) != bytes)
                    {
                        break;
                    }
                    remainingIn = remainingIn - chunkIn;
                    readPtr = (uint*) ((byte*)readPtr + chunkIn * 4);
                }
                while (remainingIn > 0);
                if (remainingIn != 0)
                {
                    Module1.AfxThrowArchiveException(ArchiveEndOfFile, 0);
                }
            }
        }
    }

    /// <summary>
    /// Turns the memmove_s result into MFC exceptions. Results 0 and 80 return normally, 12 calls
    /// AfxThrowMemoryException, and every other code, 22 and 34 included, calls
    /// AfxThrowInvalidArgException.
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

    /// <summary>
    /// Sends message 4102 with the caller's item as it is. The lParam is not routed through
    /// CItemData the way SetItem routes it.
    /// </summary>
    internal static int SetListItem(CListCtrl* self, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4102, 0, (int)pItem);
    }

    /// <summary>
    /// Returns the raw reply to message 4140, the message GetItemStates also sends, with nMask as
    /// the last argument.
    /// </summary>
    internal static uint GetItemState(CListCtrl* self, int nItem, uint nMask)
    {
        return (uint)SendMessageA(*(int*)((byte*)self + 32), 4140, (uint)nItem, (int)nMask);
    }

    /// <summary>
    /// The image list handle is read from +4 of the CImageList, and a null list sends handle 0. The
    /// handle that message 4616 returns is wrapped by CImageList_FromHandle.
    /// </summary>
    internal static CImageList* SetHeaderImageList(CHeaderCtrl* self, CImageList* pImageList)
    {
        _IMAGELIST* handle;
        if (pImageList == null)
        {
            handle = null;
        }
        else
        {
            handle = *(_IMAGELIST**)((byte*)pImageList + 4);
        }
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)self + 32), 4616, 0, (int)handle));
    }

    /// <summary>
    /// Reads the same +4 handle that SetHeaderImageList sends, giving null for a null list.
    /// </summary>
    internal static _IMAGELIST* GetSafeImageListHandle(CImageList* imageList)
    {
        int handle;
        if (imageList == null)
        {
            handle = 0;
        }
        else
        {
            handle = *(int*)((byte*)imageList + 4);
        }
        return (_IMAGELIST*)handle;
    }

    /// <summary>
    /// The handle returned by message 4617 is wrapped as a CImageList.
    /// </summary>
    internal static CImageList* GetHeaderImageList(CHeaderCtrl* self)
    {
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)self + 32), 4617, 0, 0));
    }

    /// <summary>
    /// Moves left and top inward by l and t, and right and bottom inward by r and b. Example: (0,
    /// 0, 100, 50) with 2, 3, 4, 5 becomes (2, 3, 96, 45). Negative amounts grow the rectangle.
    /// </summary>
    internal static void DeflateRect(CRect* rect, int l, int t, int r, int b)
    {
        *(int*)rect = *(int*)rect + l;
        *(int*)((byte*)rect + 4) = *(int*)((byte*)rect + 4) + t;
        *(int*)((byte*)rect + 8) = *(int*)((byte*)rect + 8) - r;
        *(int*)((byte*)rect + 12) = *(int*)((byte*)rect + 12) - b;
    }

    internal static CFont* GetWindowFont(CWnd* self)
    {
        // The handle returned by message 49 is wrapped by CGdiObject_FromHandle, the same call
        // FontFromHandle uses.
        return (CFont*)Module1.CGdiObject_FromHandle((void*)SendMessageA(*(int*)((byte*)self + 32), 49, 0, 0));
    }

    internal static CFont* FontFromHandle(HFONT__* hFont)
    {
        return (CFont*)Module1.CGdiObject_FromHandle((void*)hFont);
    }

    /// <summary>
    /// nImageList goes in as the message's first parameter, and the returned handle is wrapped as a
    /// CImageList.
    /// </summary>
    internal static CImageList* GetListImageList(CListCtrl* self, int nImageList)
    {
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)self + 32), 4098, (uint)nImageList, 0));
    }

    /// <summary>
    /// nImageListType is the first parameter and the list's +4 handle is the second, with 0 for a
    /// null list, as in SetHeaderImageList.
    /// </summary>
    internal static CImageList* SetListImageList(CListCtrl* self, CImageList* pImageList, int nImageListType)
    {
        _IMAGELIST* handle;
        if (pImageList == null)
        {
            handle = null;
        }
        else
        {
            handle = *(_IMAGELIST**)((byte*)pImageList + 4);
        }
        return Module1.CImageList_FromHandle(SendMessageA(*(int*)((byte*)self + 32), 4099, (uint)nImageListType, (int)handle));
    }

    /// <summary>
    /// Sends the same message 4101 as GetItem but leaves lParam as fetched, so a CItemData pointer
    /// stored as lParam comes back as the pointer itself.
    /// </summary>
    internal static int GetListItem(CListCtrl* self, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4101, 0, (int)pItem);
    }

    /// <summary>
    /// This mouse handler and the four that follow ignore nFlags and point and pass the message to
    /// CWnd_Default.
    /// </summary>
    internal static void OnLButtonDown(CWnd* self, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(self);
    }

    internal static void OnLButtonUp(CWnd* self, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(self);
    }

    internal static void OnLButtonDblClk(CWnd* self, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(self);
    }

    internal static void OnRButtonDown(CWnd* self, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(self);
    }

    internal static void OnRButtonDblClk(CWnd* self, uint nFlags, CPoint point)
    {
        Module1.CWnd_Default(self);
    }

    /// <summary>
    /// Message 4153 fills pInfo, and its reply is returned unchanged.
    /// </summary>
    internal static int SubItemHitTest(CListCtrl* self, tagLVHITTESTINFO* pInfo)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4153, 0, (int)pInfo);
    }

    /// <summary>
    /// Converts a left/top/right/bottom rectangle to position and size. Example: (10, 20, 110, 70)
    /// moves the window to 10, 20 with width 100 and height 50.
    /// </summary>
    internal static void MoveWindow(CWnd* self, tagRECT* lpRect, int bRepaint)
    {
        int left;
        int top;
        left = *(int*)lpRect;
        top = *(int*)((byte*)lpRect + 4);
        Module1.CWnd_MoveWindow(self, left, top, *(int*)((byte*)lpRect + 8) - left, *(int*)((byte*)lpRect + 12) - top, bRepaint);
    }

    internal static void CopyRectFrom(CRect* self, tagRECT* srcRect)
    {
        // The CRect is treated as a tagRECT, so the four ints are copied straight into it.
        CopyRect((tagRECT*)self, srcRect);
    }

    internal static int EnsureVisible(CListCtrl* self, int nItem, int bPartialOK)
    {
        // The ushort cast keeps only the low 16 bits of bPartialOK; 0 and 1 pass unchanged.
        return SendMessageA(*(int*)((byte*)self + 32), 4115, (uint)nItem, (ushort)bPartialOK);
    }

    /// <summary>
    /// A CRgn contributes the handle at its +4. A null CRgn passes a null region.
    /// </summary>
    internal static int RedrawWnd(CWnd* self, tagRECT* lpRectUpdate, CRgn* prgnUpdate, uint flags)
    {
        void* region;
        if (prgnUpdate == null)
        {
            region = null;
        }
        else
        {
            region = *(void**)((byte*)prgnUpdate + 4);
        }
        return RedrawWindow(*(int*)((byte*)self + 32), lpRectUpdate, (HRGN__*)region, flags);
    }

    /// <summary>
    /// Starts the wrapper with a null string pointer and returns self.
    /// </summary>
    internal static ATL.CComBSTR* ConstructBstr(ATL.CComBSTR* self)
    {
        *(int*)self = 0;
        return self;
    }

    internal static void DestroyBstr(ATL.CComBSTR* self)
    {
        SysFreeString(*(ushort**)self);
    }

    /// <summary>
    /// Returns the address of the stored pointer so a callee can write a new string into it.
    /// GetBstr reads that same pointer.
    /// </summary>
    internal static ushort** GetBstrAddress(ATL.CComBSTR* self)
    {
        return (ushort**)self;
    }

    internal static ushort* GetBstr(ATL.CComBSTR* self)
    {
        return *(ushort**)self;
    }

    /// <summary>
    /// Stores dwData directly as lParam with mask 4, without the CItemData wrapping that
    /// SetItemData applies.
    /// </summary>
    internal static int SetListItemData(CListCtrl* self, int nItem, uint dwData)
    {
        return Module1.CListCtrl_SetItem(self, nItem, 0, 4, null, 0, 0, 0, (int)dwData);
    }

    internal static int InsertColumn(CListCtrl* self, int nCol, tagLVCOLUMNA* pColumn)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4123, (uint)nCol, (int)pColumn);
    }

    /// <summary>
    /// Passes mask 3 along with nImage. The overload without an image passes mask 1 and image 0.
    /// </summary>
    internal static int InsertItem(CListCtrl* self, int nItem, sbyte* lpszItem, int nImage)
    {
        return Module1.CListCtrl_InsertItem(self, 3, nItem, lpszItem, 0, 0, nImage, 0);
    }

    internal static int InsertItem(CListCtrl* self, tagLVITEMA* pItem)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4103, 0, (int)pItem);
    }

    /// <summary>
    /// self is ignored; this releases whichever window is locked, since only one window can be
    /// locked at a time.
    /// </summary>
    internal static void UnlockUpdate(CWnd* self)
    {
        LockWindowUpdate(0);
    }

    /// <summary>
    /// Locks updates for this window's handle until UnlockUpdate runs, and returns the result of
    /// LockWindowUpdate.
    /// </summary>
    internal static int LockUpdate(CWnd* self)
    {
        return LockWindowUpdate(*(int*)((byte*)self + 32));
    }

    internal static int DeleteItem(CListCtrl* self, int nItem)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4104, (uint)nItem, 0);
    }

    internal static int InsertItem(CListCtrl* self, int nItem, sbyte* lpszItem)
    {
        return Module1.CListCtrl_InsertItem(self, 1, nItem, lpszItem, 0, 0, 0, 0);
    }

    /// <summary>
    /// Same bounds rule as IntArrayElementAt, with each element taking 4 bytes.
    /// </summary>
    internal static ATL.CString* StringArrayElementAt(CStringArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                return (ATL.CString*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static ATL.CString* StringArrayGetAt(CStringArray* self, int nIndex)
    {
        int size;
        if (nIndex >= 0)
        {
            size = *(int*)((byte*)self + 8);
            if (nIndex < size)
            {
                return (ATL.CString*) (nIndex * 4 + *(int*)((byte*)self + 4));
            }
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static int StringArrayGetSize(CStringArray* self)
    {
        // Reads the size at +8 with no checks.
        return *(int*)((byte*)self + 8);
    }

    internal static int GetItemCount(CListCtrl* self)
    {
        // Sends message 4100, which InvertItems, SetAllItemStates and EnsureSingleCheck also send
        // directly.
        return SendMessageA(*(int*)((byte*)self + 32), 4100, 0, 0);
    }

    internal static uint GetExtendedStyle(CListCtrl* self)
    {
        return (uint)SendMessageA(*(int*)((byte*)self + 32), 4151, 0, 0);
    }

    /// <summary>
    /// Compares the two dates' double values only when the int at +8 is 0 in both; otherwise
    /// returns false. A negative value is mirrored around its ceiling first: -1.25 has ceiling -1
    /// and becomes -1 - (-0.25) = -0.75, so -1.25 counts as greater than -1.0.
    /// </summary>
    internal static bool IsGreater(ATL.COleDateTime* self, ATL.COleDateTime* date)
    {
        double otherValue;
        double value;
        double otherCeiled;
        double otherAdjusted;
        double valueCeiled;
        double valueAdjusted;
        int greater;
        if (*(int*)((byte*)self + 8) == 0)
        {
            if (0 == *(int*)((byte*)date + 8))
            {
                value = *(double*)self;
                if (value >= 0)
                {
                    valueAdjusted = value;
                }
                else
                {
                    valueCeiled = ceil(value);
                    valueAdjusted = valueCeiled - (value - valueCeiled);
                }
                otherValue = *(double*)date;
                if (otherValue >= 0)
                {
                    otherAdjusted = otherValue;
                }
                else
                {
                    otherCeiled = ceil(otherValue);
                    otherAdjusted = otherCeiled - (otherValue - otherCeiled);
                }
                if (valueAdjusted > otherAdjusted)
                {
                    greater = 1;
                }
                else
                {
                    greater = 0;
                }
                return greater != 0;
            }
        }
        return false;
    }

    /// <summary>
    /// Same adjustment and +8 rule as IsGreater, with the comparison reversed. Equal adjusted
    /// values make both IsGreater and IsLess return false.
    /// </summary>
    internal static bool IsLess(ATL.COleDateTime* self, ATL.COleDateTime* date)
    {
        double otherValue;
        double value;
        double otherCeiled;
        double otherAdjusted;
        double valueCeiled;
        double valueAdjusted;
        int less;
        if (*(int*)((byte*)self + 8) == 0)
        {
            if (0 == *(int*)((byte*)date + 8))
            {
                value = *(double*)self;
                if (value >= 0)
                {
                    valueAdjusted = value;
                }
                else
                {
                    valueCeiled = ceil(value);
                    valueAdjusted = valueCeiled - (value - valueCeiled);
                }
                otherValue = *(double*)date;
                if (otherValue >= 0)
                {
                    otherAdjusted = otherValue;
                }
                else
                {
                    otherCeiled = ceil(otherValue);
                    otherAdjusted = otherCeiled - (otherValue - otherCeiled);
                }
                if (valueAdjusted < otherAdjusted)
                {
                    less = 1;
                }
                else
                {
                    less = 0;
                }
                return less != 0;
            }
        }
        return false;
    }

    internal static void SelDocToPrintDoDataExchange(CSelDocToPrintDlg* self, CDataExchange* pDX)
    {
        // Control 1128 exchanges text with +116. The radio groups starting at 1129 and 1131
        // exchange their indices with +120 and +124.
        Module1.DDX_Text(pDX, 1128, (ATL.CString*)((byte*)self + 116));
        Module1.DDX_Radio(pDX, 1129, (int*)((byte*)self + 120));
        Module1.DDX_Radio(pDX, 1131, (int*)((byte*)self + 124));
    }

    internal static AFX_MSGMAP* SelDocToPrintGetMessageMap(CSelDocToPrintDlg* self)
    {
        return Module1.CSelDocToPrintDlg_GetThisMessageMap();
    }

    /// <summary>
    /// Both radio groups start on their second button (index 1). The fields are written before the
    /// CWnd_UpdateData call. Returning 1 leaves focus to the system.
    /// </summary>
    internal static int SelDocToPrintOnInitDialog(CSelDocToPrintDlg* self)
    {
        HICON__* icon;
        Module1.CDialog_OnInitDialog((CDialog*)self);
        Module1.AfxGetModuleState();
        // Resource 172 is located with AfxFindResourceHandle and the icon handle is kept at +128.
        // It is then sent with message 128 twice, with first parameter 1 and then 0, so the same
        // icon serves both calls.
        icon = LoadIconA(Module1.AfxFindResourceHandle((sbyte*) 172, (sbyte*) 14), (sbyte*) 172);
        *(HICON__**)((byte*)self + 128) = icon;
        SendMessageA(*(int*)((byte*)self + 32), 128, 1, (int)icon);
        SendMessageA(*(int*)((byte*)self + 32), 128, 0, *(int*)((byte*)self + 128));
        *(int*)((byte*)self + 120) = 1;
        *(int*)((byte*)self + 124) = 1;
        Module1.CWnd_UpdateData((CWnd*)self, 0);
        return 1;
    }

    /// <summary>
    /// Sets the +120 radio value and pushes it to the controls with CWnd_UpdateData(0). The other
    /// exchanged fields are written to their controls in the same call.
    /// </summary>
    internal static void SelDocToPrintSelectSecondOption(CSelDocToPrintDlg* self)
    {
        *(int*)((byte*)self + 120) = 1;
        Module1.CWnd_UpdateData((CWnd*)self, 0);
    }

    /// <summary>
    /// Same as SelDocToPrintSelectSecondOption, but selects index 0.
    /// </summary>
    internal static void SelDocToPrintSelectFirstOption(CSelDocToPrintDlg* self)
    {
        *(int*)((byte*)self + 120) = 0;
        Module1.CWnd_UpdateData((CWnd*)self, 0);
    }

    internal static void SelExcelIntervalDoDataExchange(CSelExcelInterval* self, CDataExchange* pDX)
    {
        // Binds control 1343 to the CWnd object at +128.
        Module1.DDX_Control(pDX, 1343, (CWnd*)((byte*)self + 128));
    }

    internal static AFX_MSGMAP* SelExcelIntervalGetMessageMap(CSelExcelInterval* self)
    {
        return Module1.CSelExcelInterval_GetThisMessageMap();
    }

    /// <summary>
    /// The handle at +160 belongs to the control bound at +128 in SelExcelIntervalDoDataExchange.
    /// Finding no item leaves the window from CWnd_GetDlgItem(self, 1) as it is.
    /// </summary>
    internal static void SelExcelIntervalOnListClick(CSelExcelInterval* self, tagNMHDR* pNMHDR, int* pResult)
    {
        int selected;
        // Message 4108 is the one GetNextItem sends, and the start index uint.MaxValue is -1 as an
        // int. Only a result other than -1 enables window 1; this handler never disables it.
        selected = Module1.SendMessageA(*(int*)((byte*)self + 160), 4108, uint.MaxValue, 0x00000002);
        if (selected != -1)
        {
            Module1.CWnd_EnableWindow(Module1.CWnd_GetDlgItem((CWnd*)self, 1), 1);
        }
        *pResult = 0;
    }

    internal static int GetNextItem(CListCtrl* self, int nItem, int nFlags)
    {
        return SendMessageA(*(int*)((byte*)self + 32), 4108, (uint)nItem, (ushort)nFlags);
    }

    internal static void XStatusBar_SetFgColor(XStatusBar* self, int ix, uint on, uint off)
    {
        // Updates pane ix's colours, then invalidates the whole bar without erasing, so the change
        // appears on the next paint.
        Module1.XPaneInfo_SetFgColor(Module1.XStatusBar_GetPaneInfo(self, ix), on, off);
        InvalidateRect(*(int*)((byte*)self + 32), null, 0);
    }

    /// <summary>
    /// With redraw false, only the field at +104 changes and the new thickness waits for the next
    /// paint. With redraw true, the whole control is invalidated with erase.
    /// </summary>
    internal static void SetBorderThickness(CSxGroupBox* self, int thickness, bool redraw)
    {
        *(int*)((byte*)self + 104) = thickness;
        if (redraw)
        {
            InvalidateRect(*(int*)((byte*)self + 32), null, 1);
        }
    }

    /// <summary>
    /// Only stores the handle at +4; nothing else is done with it here.
    /// </summary>
    internal static void SetListCtrlHandle(CPrintListCtrl* self, HWND__* hListCtrl)
    {
        *(HWND__**)((byte*)self + 4) = hListCtrl;
    }

    internal static void SelfPrgDoDataExchange(CSelfPrgDlg* self, CDataExchange* pDX)
    {
        // Binds controls to member objects at fixed offsets. Control 1265 is bound at +1956 and
        // its check state is also exchanged with the int at +2040. Control 1226 exchanges text
        // with +1940.
        Module1.DDX_Control(pDX, 1234, (CWnd*)((byte*)self + 116));
        Module1.DDX_Control(pDX, 1233, (CWnd*)((byte*)self + 200));
        Module1.DDX_Control(pDX, 1223, (CWnd*)((byte*)self + 284));
        Module1.DDX_Control(pDX, 1236, (CWnd*)((byte*)self + 368));
        Module1.DDX_Control(pDX, 1230, (CWnd*)((byte*)self + 452));
        Module1.DDX_Control(pDX, 1237, (CWnd*)((byte*)self + 536));
        Module1.DDX_Control(pDX, 1228, (CWnd*)((byte*)self + 788));
        Module1.DDX_Control(pDX, 1224, (CWnd*)((byte*)self + 872));
        Module1.DDX_Control(pDX, 1225, (CWnd*)((byte*)self + 956));
        Module1.DDX_Control(pDX, 1196, (CWnd*)((byte*)self + 1040));
        Module1.DDX_Control(pDX, 5, (CWnd*)((byte*)self + 1124));
        Module1.DDX_Control(pDX, 4, (CWnd*)((byte*)self + 1208));
        Module1.DDX_Control(pDX, 3, (CWnd*)((byte*)self + 1292));
        Module1.DDX_Control(pDX, 2, (CWnd*)((byte*)self + 1376));
        Module1.DDX_Control(pDX, 1138, (CWnd*)((byte*)self + 1460));
        Module1.DDX_Control(pDX, 1193, (CWnd*)((byte*)self + 1596));
        Module1.DDX_Control(pDX, 1178, (CWnd*)((byte*)self + 1732));
        Module1.DDX_Control(pDX, 1192, (CWnd*)((byte*)self + 1820));
        Module1.DDX_Text(pDX, 1226, (ATL.CString*)((byte*)self + 1940));
        Module1.DDX_Control(pDX, 1227, (CWnd*)((byte*)self + 2628));
        Module1.DDX_Control(pDX, 1265, (CWnd*)((byte*)self + 1956));
        Module1.DDX_Check(pDX, 1265, (int*)((byte*)self + 2040));
        Module1.DDX_Control(pDX, 1319, (CWnd*)((byte*)self + 2044));
        Module1.DDX_Control(pDX, 1329, (CWnd*)((byte*)self + 2128));
        Module1.DDX_Control(pDX, 6, (CWnd*)((byte*)self + 38896));
        Module1.DDX_Control(pDX, 1232, (CWnd*)((byte*)self + 40532));
        Module1.DDX_Control(pDX, 1235, (CWnd*)((byte*)self + 40684));
        Module1.DDX_Control(pDX, 1231, (CWnd*)((byte*)self + 40836));
        Module1.DDX_Control(pDX, 1364, (CWnd*)((byte*)self + 40988));
    }

    internal static AFX_MSGMAP* SelfPrgGetMessageMap(CSelfPrgDlg* self)
    {
        return Module1.CSelfPrgDlg_GetThisMessageMap();
    }

    /// <summary>
    /// Reports 0 to the sender and does nothing else, as do the click and double-click handlers
    /// below.
    /// </summary>
    internal static void SelfPrgOnListNotify(CSelfPrgDlg* self, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    internal static int SelfPrgPreTranslateMessage(CSelfPrgDlg* self, tagMSG* pMsg)
    {
        // Escape pressed (WM_KEYDOWN 256 with VK_ESCAPE 27) is swallowed, so it does not close the
        // dialog; every other message goes through CDialog_PreTranslateMessage.
        if (*(int*)((byte*)pMsg + 4) == 256 && *(int*)((byte*)pMsg + 8) == 27)
        {
            return 1;
        }
        return Module1.CDialog_PreTranslateMessage((CDialog*)self, pMsg);
    }

    internal static void SelfPrgOnDestroy(CSelfPrgDlg* self)
    {
        Module1.CWnd_OnDestroy((CWnd*)self);
    }

    internal static void SelfPrgOnListClick(CSelfPrgDlg* self, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    internal static void SelfPrgOnListDoubleClick(CSelfPrgDlg* self, tagNMHDR* pNMHDR, int* pResult)
    {
        *pResult = 0;
    }

    internal static void SelfPrgOnResetFlag(CSelfPrgDlg* self, tagNMHDR* pNMHDR, int* pResult)
    {
        // Only a byte value of exactly 1 is cleared; any other value is left as it is. *pResult is
        // set to 0 either way.
        if (*(byte*)((byte*)self + 1936) == 1)
        {
            *(sbyte*)((byte*)self + 1936) = 0;
        }
        *pResult = 0;
    }
}
