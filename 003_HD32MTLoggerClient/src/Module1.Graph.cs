/*
 * Helpers for an MFC graph display: window, frame, container and panel objects, property pages,
 * axis rulers, an LED control, and the arrays and point vectors behind them. Every object is read
 * and written through fixed byte offsets, with 4-byte pointers and handles. Calls move down a
 * chain: a graph window holds a frame pointer at offset 88, the frame embeds its container at
 * offset 224, and the container holds a panel pointer at offset 664. Most forwarders along this
 * chain do nothing, or return zero, when the next pointer is zero. The factory functions allocate
 * a fixed-size block, return null if allocation fails, and free the block before rethrowing if the
 * constructor throws.
 */
using System;

internal partial class Module1
{
    internal const int ArchiveEndOfFile = 3;
    /// <summary>
    /// Largest element count handled in one pass: times the 4-byte element size it stays below
    /// 2^31, so the byte count in SerializeGraphPropsElements cannot overflow a uint.
    /// </summary>
    internal const uint MaxElementsPerChunk = 536870911u;

    internal static unsafe CObject* CreateGraphicsPropertyPage()
    {
        // 256 bytes is the block size this factory uses for the page object.
        CGraphicsPropertyPage* memory = (CGraphicsPropertyPage*)@new(256u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            return (CObject*)GraphicsPropertyPage_Construct(memory);
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    internal static unsafe CRuntimeClass* GraphicsPropertyPage_GetBaseClass()
    {
        return CPropertyPage_GetThisClass();
    }

    internal static unsafe void GraphPropsComboBox_Destruct(CGraphPropsComboBox* comboBox)
    {
        GraphComboBox_Destruct((CGraphComboBox*)comboBox);
    }

    internal static unsafe void GraphicsPropertyPage_DoDataExchange(CGraphicsPropertyPage* page, CDataExchange* pDX)
    {
        // Binds control 1021 to the combo object at offset 160; OnGraphSelChange later reads that
        // control's window handle at 160 + 32.
        DDX_Control(pDX, 1021, (CWnd*)((nint)page + 160));
        // The string at offset 252 moves to the dialog on load and back from it on save, following
        // the direction pDX gives.
        DDX_Text(pDX, 1002, (ATL.CString*)((nint)page + 252));
    }

    internal static unsafe AFX_MSGMAP* GraphicsPropertyPage_GetMessageMap(CGraphicsPropertyPage* page)
    {
        return CGraphicsPropertyPage_GetThisMessageMap();
    }

    internal static unsafe void ColorDialog_Destruct(CColorDialog* dialog)
    {
        CDialog_Destruct((CDialog*)dialog);
    }

    internal static unsafe void GraphicsPropertyPage_OnGraphSelChange(CGraphicsPropertyPage* page)
    {
        // Window handle of the combo bound in DoDataExchange: the combo object at offset 160 plus
        // the CWnd handle offset 32 gives 192.
        HWND__* comboWindow = (HWND__*)*(int*)((nint)page + 192);
        // CB_GETCURSEL
        zoy(page, SendMessageA(comboWindow, 327u, 0u, 0));
    }

    internal static unsafe void GraphTitlePrompt_DoDataExchange(CGraphTitlePrompt* prompt, CDataExchange* pDX)
    {
        DDX_Text(pDX, 1006, (ATL.CString*)((nint)prompt + 116));
    }

    internal static unsafe AFX_MSGMAP* GraphTitlePrompt_GetMessageMap(CGraphTitlePrompt* prompt)
    {
        return CGraphTitlePrompt_GetThisMessageMap();
    }

    internal static unsafe int GraphPropsArray_GetSize(GraphPropsArray* array)
    {
        // The element count is held at offset 8; the element buffer pointer is at offset 4.
        return *(int*)((nint)array + 8);
    }

    internal static unsafe CGraphProps** GraphPropsArray_ElementAt(GraphPropsArray* array, int nIndex)
    {
        // Accepts only 0 <= nIndex < size; an index equal to the size is rejected as well.
        if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
        {
            // Each element is a 4-byte pointer, so index 3 sits 12 bytes past the buffer start.
            return (CGraphProps**)(*(int*)((nint)array + 4) + nIndex * 4);
        }
        // Throws instead of returning; the null return after it is never reached when the throw
        // succeeds.
        AfxThrowInvalidArgException();
        return null;
    }

    internal static unsafe int GraphPropsArray_Add(GraphPropsArray* array, CGraphProps* newElement)
    {
        // Appending at index == size makes SetAtGrow extend the array by one, and the new index is
        // returned to the caller.
        int index = *(int*)((nint)array + 8);
        GraphPropsArray_SetAtGrow(array, index, newElement);
        return index;
    }

    internal static unsafe void GraphPropsArray_Serialize(GraphPropsArray* array, CArchive* archive)
    {
        // Bit 0 of the archive flags at offset 24 marks loading, so a clear bit means the array is
        // being written.
        bool isStoring = (*(int*)((nint)archive + 24) & 1) == 0;
        if (isStoring)
        {
            // Stores the element count before the elements, which is the order the load branch
            // reads them back in.
            CArchive_WriteCount(archive, (uint)*(int*)((nint)array + 8));
        }
        else
        {
            uint count = CArchive_ReadCount(archive);
            // On load the array is resized to the stored count before the raw read, so the buffer
            // is already large enough for it.
            GraphPropsArray_SetSize(array, (int)count, -1);
        }
        // Buffer and size are read again after the branch, so the load case sees the values
        // SetSize just produced.
        SerializeGraphPropsElements(archive, (CGraphProps**)*(int*)((nint)array + 4), *(int*)((nint)array + 8));
    }

    internal static unsafe void SerializeGraphPropsElements(CArchive* ar, CGraphProps** pElements, int nCount)
    {
        // A null buffer is accepted only when the count is zero; any other count with a null
        // buffer throws.
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        uint remaining = (uint)nCount;
        CGraphProps** current = pElements;
        bool isStoring = (*(int*)((nint)ar + 24) & 1) == 0;
        // The elements are copied as raw 4-byte values, in chunks of at most MaxElementsPerChunk.
        // For example, 10 elements go through in one pass of 40 bytes.
        while (remaining > 0u)
        {
            uint chunk = remaining < MaxElementsPerChunk ? remaining : MaxElementsPerChunk;
            uint chunkBytes = chunk * 4u;
            if (isStoring)
            {
                CArchive_Write(ar, (void*)current, chunkBytes);
            }
            else if (CArchive_Read(ar, (void*)current, chunkBytes) != chunkBytes)
            {
                AfxThrowArchiveException(ArchiveEndOfFile, 0);
                return;
            }
            remaining -= chunk;
            // Moves the cursor forward by the bytes just handled so the next chunk continues right
            // after them.
            current = (CGraphProps**)((nint)current + (int)chunkBytes);
        }
    }

    internal static unsafe uint ColorDialog_GetColor(CColorDialog* dialog)
    {
        return (uint)*(int*)((nint)dialog + 128);
    }

    internal static unsafe CWnd* Wnd_GetOwner(CWnd* window)
    {
        // An owner handle stored at offset 56 takes priority; if it is zero, the parent of the
        // window handle at offset 32 is used.
        uint owner = (uint)*(int*)((nint)window + 56);
        if (owner != 0u)
        {
            return CWnd_FromHandle(owner);
        }
        return CWnd_FromHandle(GetParent(*(int*)((nint)window + 32)));
    }

    internal static unsafe int GraphProps_HasCachedTools(CGraphProps* props)
    {
        // A nonzero value means GetPen and GetBrush return the stored pen at offset 76 and brush
        // at offset 80 instead of building new ones.
        return *(int*)((nint)props + 72);
    }

    internal static unsafe void PointsCollection_ClearStorage(CPointsCollection* collection)
    {
        // Offsets 4, 8 and 12 hold the first, last and end-of-storage pointers. All three are
        // zeroed after the buffer is freed, so a second call finds no storage and frees nothing.
        int* first = (int*)((nint)collection + 4);
        uint storage = (uint)*first;
        if (storage != 0u)
        {
            delete(storage);
        }
        *first = 0;
        *(int*)((nint)collection + 8) = 0;
        *(int*)((nint)collection + 12) = 0;
    }

    internal static unsafe void GraphProps_CopyFrom(CGraphProps* props, CGraphProps* grprop)
    {
        *(int*)((nint)props + 72) = *(int*)((nint)grprop + 72);
        GraphProps_SetColor(props, (uint)*(int*)((nint)grprop + 84));
        CString_Assign((ATL.CString*)((nint)props + 88), (ATL.CString*)((nint)grprop + 88));
        *(int*)((nint)props + 92) = *(int*)((nint)grprop + 92);
        *(int*)((nint)props + 96) = *(int*)((nint)grprop + 96);
    }

    internal static unsafe void AxisProps_SetTitle(CAxisProps* axis, sbyte* title)
    {
        // The title string sits at offset 0 of the axis properties, UOM at 4 and precision at 8;
        // each setter calls zqh after its store.
        CString_Assign((ATL.CString*)axis, title);
        zqh(axis);
    }

    internal static unsafe void AxisProps_SetUOM(CAxisProps* axis, sbyte* newUOM)
    {
        CString_Assign((ATL.CString*)((nint)axis + 4), newUOM);
        zqh(axis);
    }

    internal static unsafe void AxisProps_SetPrecision(CAxisProps* axis, int newPrecision)
    {
        *(int*)((nint)axis + 8) = newPrecision;
        zqh(axis);
    }

    internal static unsafe void PointVector_Tidy(std.PointVector* vector)
    {
        // Frees the point buffer if there is one, then zeroes the three pointers, leaving an empty
        // vector.
        uint storage = (uint)*(int*)((nint)vector + 4);
        if (storage != 0u)
        {
            delete(storage);
        }
        *(int*)((nint)vector + 4) = 0;
        *(int*)((nint)vector + 8) = 0;
        *(int*)((nint)vector + 12) = 0;
    }

    internal static unsafe void PointVector_Release(std.PointVector* vector)
    {
        // Does the same work as PointVector_Tidy.
        uint storage = (uint)*(int*)((nint)vector + 4);
        if (storage != 0u)
        {
            delete(storage);
        }
        *(int*)((nint)vector + 4) = 0;
        *(int*)((nint)vector + 8) = 0;
        *(int*)((nint)vector + 12) = 0;
    }

    /// <summary>
    /// Leaves the elements untouched; the only memory released for points is the buffer freed in
    /// Deallocate or the Tidy and Release functions.
    /// </summary>
    internal static unsafe void PointVector_DestroyRange(std.PointVector* vector, SSinglePoint* _First, SSinglePoint* _Last)
    {
    }

    internal static unsafe void PointAllocator_Deallocate(std.PointAllocator* allocator, SSinglePoint* _Ptr, uint count)
    {
        // The count is ignored; the whole block is freed at once.
        delete((void*)_Ptr);
    }

    internal static unsafe void DestroyPointRange(SSinglePoint* _First, SSinglePoint* _Last, std.PointAllocator* _Al)
    {
    }

    internal static unsafe std._Nonscalar_ptr_iterator_tag GetPointIteratorCategory(SSinglePoint** first, SSinglePoint** last)
    {
        // Returns an empty tag value; its only use is to choose an overload.
        return default(std._Nonscalar_ptr_iterator_tag);
    }

    internal static unsafe void DestroyPointRange(SSinglePoint* _First, SSinglePoint* _Last, std.PointAllocator* _Al, std._Nonscalar_ptr_iterator_tag category)
    {
    }

    internal static unsafe void PointAllocator_Destroy(std.PointAllocator* allocator, SSinglePoint* _Ptr)
    {
    }

    internal static unsafe void DestroyPoint(SSinglePoint* _Ptr)
    {
    }

    internal static unsafe AFX_MSGMAP* GraphComboBox_GetMessageMap(CGraphComboBox* comboBox)
    {
        return CGraphComboBox_GetThisMessageMap();
    }

    internal static unsafe int DC_DrawRectangle(CDC* dc, tagRECT* lpRect)
    {
        // Draws with the device context handle at offset 4, passing the left, top, right and
        // bottom of the RECT in that order.
        return Rectangle(*(int*)((nint)dc + 4), *(int*)lpRect, *(int*)((nint)lpRect + 4), *(int*)((nint)lpRect + 8), *(int*)((nint)lpRect + 12));
    }

    internal static unsafe void Rect_Inflate(CRect* rect, int x, int y)
    {
        InflateRect((tagRECT*)rect, x, y);
    }

    internal static unsafe uint ComboBox_GetItemData(CComboBox* comboBox, int nIndex)
    {
        // CB_GETITEMDATA
        return (uint)SendMessageA(*(int*)((nint)comboBox + 32), 336u, (uint)nIndex, 0);
    }

    internal static unsafe void VRuler_Destruct(FVRuler* ruler)
    {
        Ruler_Destruct((FRuler*)ruler);
    }

    internal static unsafe void HRuler_Destruct(FHRuler* ruler)
    {
        Ruler_Destruct((FRuler*)ruler);
    }

    internal static unsafe AFX_MSGMAP* GraphContainer_GetMessageMap(CGraphContainer* container)
    {
        return CGraphContainer_GetThisMessageMap();
    }

    /// <summary>
    /// Returns zero without painting, so the default background erase is skipped for this window.
    /// </summary>
    internal static unsafe int GraphContainer_OnEraseBkgnd(CGraphContainer* container, CDC* pDC)
    {
        return 0;
    }

    internal static unsafe uint GraphContainer_GetGraphFlags(CGraphContainer* container)
    {
        int flags = 0;
        // With no panel attached, the flags come out as 0 and GetAxisRange leaves the caller's
        // four outputs unchanged.
        uint panel = (uint)*(int*)((nint)container + 664);
        if (panel != 0u)
        {
            flags = (int)GraphPanel_GetGraphFlags((CGraphPanel*)panel);
        }
        return (uint)flags;
    }

    internal static unsafe void GraphContainer_GetAxisRange(CGraphContainer* container, double* x1, double* x2, double* y1, double* y2)
    {
        uint panel = (uint)*(int*)((nint)container + 664);
        if (panel != 0u)
        {
            GraphPanel_GetAxisRange((CGraphPanel*)panel, x1, x2, y1, y2);
        }
    }

    internal static unsafe CDC* Wnd_GetWindowDC(CWnd* window)
    {
        return DC_FromHandle(GetWindowDC(*(int*)((nint)window + 32)));
    }

    internal static unsafe int Wnd_ReleaseDC(CWnd* window, CDC* pDC)
    {
        // Releases the device context handle held at offset 4 of pDC from the window handle at
        // offset 32.
        return ReleaseDC(*(int*)((nint)window + 32), *(int*)((nint)pDC + 4));
    }

    internal static unsafe CDC* Wnd_GetDC(CWnd* window)
    {
        return DC_FromHandle(GetDC(*(int*)((nint)window + 32)));
    }

    internal static unsafe CObject* CreateGraphFrame()
    {
        // 1376 bytes are allocated, enough to cover fields used here up to offset 1372.
        CGraphFrame* memory = (CGraphFrame*)@new(1376u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            // The argument 1 is passed to the frame constructor as is.
            return (CObject*)GraphFrame_Construct(memory, 1);
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    internal static unsafe CRuntimeClass* GraphFrame_GetBaseClass()
    {
        return CFrameWnd_GetThisClass();
    }

    internal static unsafe AFX_MSGMAP* GraphFrame_GetMessageMap(CGraphFrame* frame)
    {
        return CGraphFrame_GetThisMessageMap();
    }

    internal static unsafe int GraphFrame_Create(CGraphFrame* frame, sbyte* lpszWindowName, tagRECT* rect, CWnd* pParentWnd, int bOwnTimer, uint dwStyle)
    {
        *(int*)((nint)frame + 1360) = bOwnTimer;
        return CFrameWnd_Create((CFrameWnd*)frame, 0, lpszWindowName, dwStyle, rect, pParentWnd, 0, 0u, 0);
    }

    internal static unsafe int GraphFrame_OnEraseBkgnd(CGraphFrame* frame, CDC* pDC)
    {
        return 0;
    }

    internal static unsafe void GraphFrame_BroadcastMessage(CGraphFrame* frame, uint message_id, void* param)
    {
        // The message goes to the embedded container first, then to the point-view window whose
        // handle is at offset 928, as message 50000 carrying the original id and parameter.
        GraphContainer_BroadcastMessage((CGraphContainer*)((nint)frame + 224), message_id, param);
        SendMessageA(*(int*)((nint)frame + 928), 50000u, message_id, param);
    }

    internal static unsafe void GraphFrame_UpdateWindows(CGraphFrame* frame, uint what_to_update)
    {
        GraphContainer_UpdateWindows((CGraphContainer*)((nint)frame + 224), what_to_update);
        // After the container updates, the point-view window gets message 50000 with code 10 and
        // the same update mask.
        SendMessageA(*(int*)((nint)frame + 928), 50000u, 10u, (int)what_to_update);
    }

    internal static unsafe void GraphFrame_AppendMenuItems(CGraphFrame* frame, CMenu* menu)
    {
    }

    internal static unsafe void GraphFrame_OnCommand(CGraphFrame* frameInterface, uint command_id)
    {
        // Only command 4108 is handled; any other id returns at once.
        if (command_id != 4108u)
        {
            return;
        }
        // frameInterface points 1372 bytes into the frame, so subtracting gives the frame itself.
        // The handle at -444 is therefore frame offset 928, the point-view window.
        CGraphFrame* frame = (CGraphFrame*)((nint)frameInterface - 1372);
        // Toggles the point view: visible leads to operation 2 (hide), hidden leads to operation 1
        // (show).
        if (IsWindowVisible(*(int*)((nint)frameInterface - 444)) != 0)
        {
            GraphFrame_OperateWithPointView(frame, 2u);
        }
        else
        {
            GraphFrame_OperateWithPointView(frame, 1u);
        }
    }

    internal static unsafe void GraphFrame_OperateWithPointView(CGraphFrame* frame, uint pview_operations)
    {
        // The point-view control bar is embedded at offset 896; its window handle is at 896 + 32 =
        // 928.
        CControlBar* pointView = (CControlBar*)((nint)frame + 896);
        // The operations are bit flags checked in order: 1 shows, 2 hides, 4 sends code 12, 8
        // sends code 11. A mask of 3 therefore shows the bar and then hides it again.
        if ((pview_operations & 1u) != 0u)
        {
            CFrameWnd_ShowControlBar((CFrameWnd*)frame, pointView, 1, 0);
        }
        if ((pview_operations & 2u) != 0u)
        {
            CFrameWnd_ShowControlBar((CFrameWnd*)frame, pointView, 0, 0);
        }
        if ((pview_operations & 4u) != 0u)
        {
            SendMessageA(*(int*)((nint)frame + 928), 50000u, 12u, 0);
        }
        if ((pview_operations & 8u) != 0u)
        {
            SendMessageA(*(int*)((nint)frame + 928), 50000u, 11u, 0);
        }
    }

    internal static unsafe void GraphFrame_OnTimer(CGraphFrame* frame, uint nIDEvent)
    {
        // Default timer handling runs first, for every timer id.
        CWnd_Default((CWnd*)frame);
        if (nIDEvent == 74565u)
        {
            // WM_IDLEUPDATECMDUI
            SendMessageA(*(int*)((nint)frame + 32), 867u, 1u, 0);
        }
    }

    internal static unsafe void GraphFrame_DrawToDC(CGraphFrame* frame, CDC* dest_dc, CRect* rect_to_draw)
    {
        // Drawing is handed to the embedded container, using the caller's device context and
        // rectangle.
        GraphContainer_DrawToDC((CGraphContainer*)((nint)frame + 224), dest_dc, rect_to_draw);
    }

    internal static unsafe int Wnd_IsWindowVisible(CWnd* window)
    {
        return IsWindowVisible(*(int*)((nint)window + 32));
    }

    internal static unsafe int Rect_IsEmpty(CRect* rect)
    {
        return IsRectEmpty((tagRECT*)rect);
    }

    internal static unsafe int OffScreen_GetFlag(FOffScreen* offScreen)
    {
        // The flag lives at offset 32; GetFlag and SetFlag only read and store it.
        return *(int*)((nint)offScreen + 32);
    }

    internal static unsafe void OffScreen_SetFlag(FOffScreen* offScreen, int Flag)
    {
        *(int*)((nint)offScreen + 32) = Flag;
    }

    /// <summary>
    /// Maps a value from a source range, with its minimum at offset 0, into a target range at 16
    /// and 24, using the scale stored at offset 32. For example, with a source minimum of 0, a
    /// scale of 2 and a target minimum of 10, an input of 5 gives 20.
    /// </summary>
    internal static unsafe double Coordinates_Convert(CCoordinates* coordinates, double value)
    {
        double targetMin = *(double*)((nint)coordinates + 16);
        double targetMax = *(double*)((nint)coordinates + 24);
        // A zero-width target range returns its one value directly, without using the stored
        // scale.
        if (targetMin == targetMax)
        {
            return targetMin;
        }
        double sourceMin = *(double*)coordinates;
        double scale = *(double*)((nint)coordinates + 32);
        return (value - sourceMin) * scale + targetMin;
    }

    internal static unsafe SSinglePoint* SinglePoint_Construct(SSinglePoint* point)
    {
        *(double*)point = 0d;
        *(double*)((nint)point + 8) = 0d;
        return point;
    }

    internal static unsafe int PointsCollection_GetSize(CPointsCollection* collection)
    {
        uint first = (uint)*(int*)((nint)collection + 4);
        if (first == 0u)
        {
            return 0;
        }
        // Points are 16 bytes (two doubles), so the byte distance shifted right by 4 is the count:
        // 48 bytes give 3. A null buffer counts as 0.
        return *(int*)((nint)collection + 8) - (int)first >> 4;
    }

    internal static unsafe sbyte* AxisProps_GetUOM(CAxisProps* axis)
    {
        return CSimpleString_GetString((ATL.CSimpleString*)((nint)axis + 4));
    }

    internal static unsafe CPen* GraphProps_GetPen(CGraphProps* props)
    {
        // With cached tools the stored pen is returned. Otherwise a new solid pen, one unit wide,
        // is built from the color at offset 84 on each call, and nothing here keeps it.
        if (*(int*)((nint)props + 72) != 0)
        {
            return (CPen*)*(int*)((nint)props + 76);
        }
        CPen* memory = (CPen*)@new(8u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            return Pen_Construct(memory, 0, 1, (uint)*(int*)((nint)props + 84));
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    internal static unsafe CBrush* GraphProps_GetBrush(CGraphProps* props)
    {
        // Same pattern as GetPen: the cached brush at offset 80 when the flag is set, otherwise a
        // new brush in the color at offset 84, built on each call.
        if (*(int*)((nint)props + 72) != 0)
        {
            return (CBrush*)*(int*)((nint)props + 80);
        }
        CBrush* memory = (CBrush*)@new(8u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            return Brush_Construct(memory, (uint)*(int*)((nint)props + 84));
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    /// <summary>
    /// Always runs the destructor. Bit 0 of flags decides whether the memory is also freed, and the
    /// pointer is returned either way.
    /// </summary>
    internal static unsafe void* OffScreen_DeletingDestructor(FOffScreen* offScreen, uint flags)
    {
        HD32MTLoggerClient.Module1.OffScreen_Destruct(offScreen);
        if ((flags & 1u) != 0u)
        {
            delete((void*)offScreen);
        }
        return (void*)offScreen;
    }

    internal static unsafe AFX_MSGMAP* GraphPanel_GetMessageMap(CGraphPanel* panel)
    {
        return CGraphPanel_GetThisMessageMap();
    }

    internal static unsafe int GraphPanel_OnEraseBkgnd(CGraphPanel* panel, CDC* pDC)
    {
        return 0;
    }

    internal static unsafe int GraphPanel_GetPointMarkerSize(CGraphPanel* panel, CDC* dest_dc)
    {
        // LOGPIXELSY
        return (int)(GetDeviceCaps(*(int*)((nint)dest_dc + 8), 90) * 0.02857142857142857);
    }

    internal static unsafe void GraphPanel_DrawPointMarker(CGraphPanel* panel, CDC* dc, int x, int y)
    {
        int size = GraphPanel_GetPointMarkerSize(panel, dc);
        // Rectangle excludes its right and bottom edges, so the +1 keeps the square centred. Size
        // 2 at (10,10) draws from 8,8 up to 13,13, filling pixels 8 to 12.
        Rectangle(*(int*)((nint)dc + 4), x - size, y - size, x + size + 1, y + size + 1);
    }

    internal static unsafe void GraphPanel_SetMinX(CGraphPanel* panel, double x, int bRedraw)
    {
        // Replaces whichever of X1 and X2 is currently the smaller; when they are equal, X1 is
        // replaced. With X1=10 and X2=0, X2 becomes x.
        double smaller = GraphPanel_GetX1(panel) < GraphPanel_GetX2(panel) ? GraphPanel_GetX1(panel) : GraphPanel_GetX2(panel);
        if (smaller == GraphPanel_GetX1(panel))
        {
            GraphPanel_SetAxisRange(panel, x, GraphPanel_GetX2(panel), GraphPanel_GetY1(panel), GraphPanel_GetY2(panel), bRedraw);
        }
        else
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), x, GraphPanel_GetY1(panel), GraphPanel_GetY2(panel), bRedraw);
        }
    }

    internal static unsafe void GraphPanel_SetMaxX(CGraphPanel* panel, double x, int bRedraw)
    {
        // Replaces whichever of X1 and X2 is currently the larger; when they are equal, X1 is
        // replaced. Together with SetMinX this keeps the axis direction chosen by the order of X1
        // and X2.
        double larger = GraphPanel_GetX1(panel) > GraphPanel_GetX2(panel) ? GraphPanel_GetX1(panel) : GraphPanel_GetX2(panel);
        if (larger == GraphPanel_GetX1(panel))
        {
            GraphPanel_SetAxisRange(panel, x, GraphPanel_GetX2(panel), GraphPanel_GetY1(panel), GraphPanel_GetY2(panel), bRedraw);
        }
        else
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), x, GraphPanel_GetY1(panel), GraphPanel_GetY2(panel), bRedraw);
        }
    }

    internal static unsafe void GraphPanel_SetMinY(CGraphPanel* panel, double y, int bRedraw)
    {
        // Same selection as SetMinX, applied to Y1 and Y2.
        double smaller = GraphPanel_GetY1(panel) < GraphPanel_GetY2(panel) ? GraphPanel_GetY1(panel) : GraphPanel_GetY2(panel);
        if (smaller == GraphPanel_GetY1(panel))
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), GraphPanel_GetX2(panel), y, GraphPanel_GetY2(panel), bRedraw);
        }
        else
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), GraphPanel_GetX2(panel), GraphPanel_GetY1(panel), y, bRedraw);
        }
    }

    internal static unsafe void GraphPanel_SetMaxY(CGraphPanel* panel, double y, int bRedraw)
    {
        // Same selection as SetMaxX, applied to Y1 and Y2.
        double larger = GraphPanel_GetY1(panel) > GraphPanel_GetY2(panel) ? GraphPanel_GetY1(panel) : GraphPanel_GetY2(panel);
        if (larger == GraphPanel_GetY1(panel))
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), GraphPanel_GetX2(panel), y, GraphPanel_GetY2(panel), bRedraw);
        }
        else
        {
            GraphPanel_SetAxisRange(panel, GraphPanel_GetX1(panel), GraphPanel_GetX2(panel), GraphPanel_GetY1(panel), y, bRedraw);
        }
    }

    internal static unsafe void GraphPanel_GetAxisRange(CGraphPanel* panel, double* x1, double* x2, double* y1, double* y2)
    {
        *x1 = GraphPanel_GetX1(panel);
        *x2 = GraphPanel_GetX2(panel);
        *y1 = GraphPanel_GetY1(panel);
        *y2 = GraphPanel_GetY2(panel);
    }

    internal static unsafe uint GraphPanel_GetGraphFlags(CGraphPanel* panel)
    {
        return (uint)*(int*)((nint)panel + 132);
    }

    internal static unsafe uint GraphPanel_SetGraphFlags(CGraphPanel* panel, uint new_flags, int bRedraw)
    {
        // Returns the previous flags in every case. The store and the optional redraw happen only
        // when the value actually changes.
        uint oldFlags = (uint)*(int*)((nint)panel + 132);
        if (oldFlags != new_flags)
        {
            *(int*)((nint)panel + 132) = (int)new_flags;
            if (bRedraw != 0)
            {
                GraphPanel_Redraw(panel, 0);
            }
        }
        return oldFlags;
    }

    internal static unsafe int GraphPanel_OnSetCursor(CGraphPanel* panel, CWnd* pWnd, uint nHitTest, uint message)
    {
        // When the field at offset 92 is nonzero and abdi accepts the hit, returns 1 to show the
        // cursor was set; otherwise default handling decides.
        if (*(int*)((nint)panel + 92) != 0 && abdi(*(int*)((nint)panel + 136), (CWnd*)panel, nHitTest) != 0)
        {
            return 1;
        }
        return CWnd_Default((CWnd*)panel);
    }

    internal static unsafe void GraphPanel_OnButtonUp(CGraphPanel* panel, uint nFlags, CPoint point)
    {
        if (*(int*)((nint)panel + 92) != 0)
        {
            // zvp runs only while the field at offset 92 is nonzero; default processing follows in
            // every case.
            zvp(panel);
        }
        CWnd_Default((CWnd*)panel);
    }

    internal static unsafe int GraphPanel_PreTranslateMessage(CGraphPanel* panel, tagMSG* pMsg)
    {
        // TTM_RELAYEVENT
        SendMessageA(*(int*)((nint)panel + 212), 1031u, 0u, pMsg);
        return CWnd_PreTranslateMessage((CWnd*)panel, pMsg);
    }

    internal static unsafe void GraphPanel_ToggleGraphFlag(CGraphPanel* panel, uint graph_flag, int bUpdate)
    {
        uint flags = GraphPanel_GetGraphFlags(panel);
        // All bits of graph_flag set turns them off; otherwise all are turned on. Flags 0101 with
        // flag 0011 gives 0111, not a per-bit flip.
        if ((flags & graph_flag) == graph_flag)
        {
            flags = flags & ~graph_flag;
        }
        else
        {
            flags = flags | graph_flag;
        }
        GraphPanel_SetGraphFlags(panel, flags, bUpdate);
    }

    internal static unsafe CObject* CreateGraphPropertyPage()
    {
        // 184 bytes are allocated for this page object.
        CGraphPropertyPage* memory = (CGraphPropertyPage*)@new(184u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            return (CObject*)GraphPropertyPage_Construct(memory);
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    internal static unsafe CRuntimeClass* GraphPropertyPage_GetBaseClass()
    {
        return CPropertyPage_GetThisClass();
    }

    internal static unsafe void GraphPropertyPage_DoDataExchange(CGraphPropertyPage* page, CDataExchange* pDX)
    {
        // Four doubles at offsets 136 to 160 map to edit controls 1012, 1013, 1016 and 1017, and
        // three ints at 168 to 176 map to check boxes.
        DDX_Text(pDX, 1012, (double*)((nint)page + 136));
        DDX_Text(pDX, 1013, (double*)((nint)page + 144));
        DDX_Text(pDX, 1016, (double*)((nint)page + 152));
        DDX_Text(pDX, 1017, (double*)((nint)page + 160));
        DDX_Check(pDX, 1024, (int*)((nint)page + 168));
        DDX_Check(pDX, 1026, (int*)((nint)page + 172));
        DDX_Check(pDX, 1018, (int*)((nint)page + 176));
    }

    internal static unsafe AFX_MSGMAP* GraphPropertyPage_GetMessageMap(CGraphPropertyPage* page)
    {
        return CGraphPropertyPage_GetThisMessageMap();
    }

    internal static unsafe uint PointVector_GetSize(std.PointVector* vector)
    {
        uint first = (uint)*(int*)((nint)vector + 4);
        if (first == 0u)
        {
            return 0u;
        }
        // Same 16-byte element count as PointsCollection_GetSize, returned unsigned.
        return (uint)(*(int*)((nint)vector + 8) - (int)first >> 4);
    }

    internal static unsafe std.PointIterator* PointVector_Begin(std.PointVector* vector, std.PointIterator* result)
    {
        SSinglePoint* first = (SSinglePoint*)*(int*)((nint)vector + 4);
        *(int*)result = 0;
        // Flags the case where the first pointer lies beyond the last one.
        if ((nuint)first > (uint)*(int*)((nint)vector + 8))
        {
            _invalid_parameter_noinfo();
        }
        *(int*)result = (int)vector;
        *(int*)((nint)result + 4) = (int)first;
        return result;
    }

    internal static unsafe std.PointIterator* PointIterator_Construct(std.PointIterator* iterator, SSinglePoint* _Ptr, std._Container_base* _Pvector)
    {
        *(int*)iterator = 0;
        // Requires a container and first <= _Ptr <= last, so the one-past-the-end position is
        // allowed.
        if (_Pvector == null || (uint)*(int*)((nint)_Pvector + 4) > (nuint)_Ptr || (nuint)_Ptr > (uint)*(int*)((nint)_Pvector + 8))
        {
            _invalid_parameter_noinfo();
        }
        *(int*)iterator = (int)_Pvector;
        *(int*)((nint)iterator + 4) = (int)_Ptr;
        return iterator;
    }

    internal static unsafe std.PointConstIterator* PointConstIterator_Construct(std.PointConstIterator* iterator, SSinglePoint* _Ptr, std._Container_base* _Pvector)
    {
        *(int*)iterator = 0;
        if (_Pvector == null || (uint)*(int*)((nint)_Pvector + 4) > (nuint)_Ptr || (nuint)_Ptr > (uint)*(int*)((nint)_Pvector + 8))
        {
            _invalid_parameter_noinfo();
        }
        *(int*)iterator = (int)_Pvector;
        *(int*)((nint)iterator + 4) = (int)_Ptr;
        return iterator;
    }

    internal static unsafe std.sc* IteratorBase_Construct(std.sc* iterator)
    {
        *(int*)iterator = 0;
        return iterator;
    }

    internal static unsafe int Menu_AppendMenu(CMenu* menu, uint nFlags, uint nIDNewItem, sbyte* lpszNewItem)
    {
        return AppendMenuA(*(int*)((nint)menu + 4), nFlags, nIDNewItem, lpszNewItem);
    }

    internal static unsafe int Menu_CreatePopupMenu(CMenu* menu)
    {
        // The new menu handle is attached to the CMenu; the result is whatever Menu_Attach
        // reports.
        return Menu_Attach(menu, CreatePopupMenu());
    }

    internal static unsafe void Wnd_OnMouseDefault(CWnd* window, uint nFlags, CPoint point)
    {
        CWnd_Default(window);
    }

    internal static unsafe int Rect_Union(CRect* rect, tagRECT* lpRect1, tagRECT* lpRect2)
    {
        return UnionRect((tagRECT*)rect, lpRect1, lpRect2);
    }

    internal static unsafe void Rect_Normalize(CRect* rect)
    {
        // Swaps left with right and top with bottom where they are reversed, so left=50, right=10
        // becomes 10 and 50. Equal edges are left alone.
        int left = *(int*)rect;
        int right = *(int*)((nint)rect + 8);
        if (left > right)
        {
            *(int*)rect = right;
            *(int*)((nint)rect + 8) = left;
        }
        int top = *(int*)((nint)rect + 4);
        int bottom = *(int*)((nint)rect + 12);
        if (top > bottom)
        {
            *(int*)((nint)rect + 4) = bottom;
            *(int*)((nint)rect + 12) = top;
        }
    }

    internal static unsafe int DC_DrawRectangle(CDC* dc, int x1, int y1, int x2, int y2)
    {
        return Rectangle(*(int*)((nint)dc + 4), x1, y1, x2, y2);
    }

    internal static unsafe uint GraphFrame_GetGraphFlags(CGraphFrame* frame)
    {
        // Reads the flags from the container embedded at offset 224 of the frame.
        return GraphContainer_GetGraphFlags((CGraphContainer*)((nint)frame + 224));
    }

    internal static unsafe void GraphFrame_GetAxisRange(CGraphFrame* frame, double* x1, double* x2, double* y1, double* y2)
    {
        GraphContainer_GetAxisRange((CGraphContainer*)((nint)frame + 224), x1, x2, y1, y2);
    }

    internal static unsafe sbyte* AxisProps_GetTitle(CAxisProps* axis)
    {
        return CSimpleString_GetString((ATL.CSimpleString*)axis);
    }

    internal static unsafe int AxisProps_GetPrecision(CAxisProps* axis)
    {
        return *(int*)((nint)axis + 8);
    }

    internal static unsafe int GraphProps_GetIndex(CGraphProps* props)
    {
        return *(int*)((nint)props + 96);
    }

    internal static unsafe int GraphWnd_GetCurrentGraph(CGraphWnd* window)
    {
        return *(int*)((nint)window + 120);
    }

    internal static unsafe AFX_MSGMAP* GraphWnd_GetMessageMap(CGraphWnd* window)
    {
        return CGraphWnd_GetThisMessageMap();
    }

    internal static unsafe void GraphWnd_OnSize(CGraphWnd* window, uint nType, int cx, int cy)
    {
        // After default handling, the child frame at offset 88, if present, is resized to fill the
        // new client area with a repaint.
        CWnd_Default((CWnd*)window);
        uint frame = (uint)*(int*)((nint)window + 88);
        if (frame != 0u)
        {
            CWnd_MoveWindow((CWnd*)frame, 0, 0, cx, cy, 1);
        }
    }

    internal static unsafe int GraphWnd_OnEraseBkgnd(CGraphWnd* window, CDC* pDC)
    {
        return 0;
    }

    internal static unsafe int GraphWnd_Create(CGraphWnd* window, sbyte* lpszWindowName, tagRECT* rect, CWnd* pParentWnd, uint nID, uint dwStyle, int bAutoUpdateTimer)
    {
        *(int*)((nint)window + 184) = bAutoUpdateTimer;
        return CWnd_Create((CWnd*)window, 0, lpszWindowName, dwStyle, rect, pParentWnd, nID, 0);
    }

    internal static unsafe uint GraphWnd_GetGraphFlags(CGraphWnd* window)
    {
        // Unlike the other GraphWnd forwarders, this one and GetAxisRange below do not test the
        // frame pointer at offset 88 for zero.
        return GraphContainer_GetGraphFlags((CGraphContainer*)(*(int*)((nint)window + 88) + 224));
    }

    internal static unsafe void GraphWnd_GetAxisRange(CGraphWnd* window, double* x1, double* x2, double* y1, double* y2)
    {
        GraphContainer_GetAxisRange((CGraphContainer*)(*(int*)((nint)window + 88) + 224), x1, x2, y1, y2);
    }

    internal static unsafe CAxisProps* GraphWnd_GetAxisProps(CGraphWnd* window, uint axis_enum)
    {
        // An axis value of 1 selects the properties at offset 152; any other value falls back to
        // those at offset 128.
        if (axis_enum == 1u)
        {
            return (CAxisProps*)((nint)window + 152);
        }
        return (CAxisProps*)((nint)window + 128);
    }

    internal static unsafe void GraphWnd_AppendMenuItems(CGraphWnd* window, CMenu* menu)
    {
    }

    internal static unsafe void GraphWnd_UpdateWindows(CGraphWnd* window, uint what_to_update)
    {
        uint frame = (uint)*(int*)((nint)window + 88);
        if (frame != 0u)
        {
            GraphFrame_UpdateWindows((CGraphFrame*)frame, what_to_update);
        }
    }

    internal static unsafe void GraphWnd_OperateWithPointView(CGraphWnd* window, uint pview_operations)
    {
        uint frame = (uint)*(int*)((nint)window + 88);
        if (frame != 0u)
        {
            GraphFrame_OperateWithPointView((CGraphFrame*)frame, pview_operations);
        }
    }

    internal static unsafe void GraphWnd_DrawToDC(CGraphWnd* window, CDC* dest_dc, CRect* rect_to_draw)
    {
        uint frame = (uint)*(int*)((nint)window + 88);
        if (frame != 0u)
        {
            GraphFrame_DrawToDC((CGraphFrame*)frame, dest_dc, rect_to_draw);
        }
    }

    internal static unsafe int Coordinates_Contains(CCoordinates* coordinates, double value)
    {
        // Inclusive range test that works in either order: with bounds 10 and 0, both 0 and 10
        // count as inside.
        double first = *(double*)coordinates;
        double second = *(double*)((nint)coordinates + 8);
        if (first < second)
        {
            return value >= first && value <= second ? 1 : 0;
        }
        return value >= second && value <= first ? 1 : 0;
    }

    internal static unsafe int Ruler_GetMinSize(FRuler* ruler, CDC* dest_dc)
    {
        return 0;
    }

    internal static unsafe int Ruler_DrawCaption(FRuler* ruler, CDC* dc_to_draw, CRect rect_to_draw)
    {
        return 0;
    }

    internal static unsafe void Ruler_DrawScale(FRuler* ruler, CDC* dc_to_draw, CRect rect_to_draw)
    {
    }

    internal static unsafe CObject* CreateRuler()
    {
        FRuler* memory = (FRuler*)@new(288u);
        if (memory == null)
        {
            return null;
        }
        try
        {
            return (CObject*)Ruler_Construct(memory);
        }
        catch
        {
            delete((void*)memory);
            throw;
        }
    }

    internal static unsafe CRuntimeClass* Ruler_GetBaseClass()
    {
        return CWnd_GetThisClass();
    }

    internal static unsafe void Ruler_SetRange(FRuler* ruler, double minv, double maxv, int bRedraw)
    {
        *(double*)((nint)ruler + 144) = minv;
        *(double*)((nint)ruler + 152) = maxv;
        if (bRedraw != 0)
        {
            // RDW_INVALIDATE | RDW_ERASE | RDW_UPDATENOW
            RedrawWindow(*(int*)((nint)ruler + 32), 0, 0, 261u);
        }
    }

    internal static unsafe AFX_MSGMAP* Ruler_GetMessageMap(FRuler* ruler)
    {
        return FRuler_GetThisMessageMap();
    }

    internal static unsafe int Ruler_PreTranslateMessage(FRuler* ruler, tagMSG* pMsg)
    {
        // TTM_RELAYEVENT
        SendMessageA(*(int*)((nint)ruler + 200), 1031u, 0u, pMsg);
        return CWnd_PreTranslateMessage((CWnd*)ruler, pMsg);
    }

    internal static unsafe void Ruler_SetLabels(FRuler* ruler, sbyte* newUOM, sbyte* newTitle)
    {
        // UOM is stored at offset 160 and the title at 164; the tooltip at 168 is then updated to
        // show the new title.
        CString_Assign((ATL.CString*)((nint)ruler + 160), newUOM);
        FRuler* title = (FRuler*)((nint)ruler + 164);
        CString_Assign((ATL.CString*)title, newTitle);
        CToolTipCtrl_UpdateTipText((CToolTipCtrl*)((nint)ruler + 168), CSimpleString_GetString((ATL.CSimpleString*)title), (CWnd*)ruler, 0u);
    }

    internal static unsafe void Ruler_OnMouseMove(FRuler* ruler, uint nFlags, CPoint point)
    {
        // TTM_ACTIVATE
        SendMessageA(*(int*)((nint)ruler + 200), 1025u, 1u, 0);
        CWnd_Default((CWnd*)ruler);
    }

    internal static unsafe int Ruler_GetPixelsForInches(FRuler* ruler, CDC* dest_dc, double log_pix_num, int b_x_axis)
    {
        // LOGPIXELSY, or LOGPIXELSX for the x axis
        int capability = 90;
        if (b_x_axis != 0)
        {
            capability = 88;
        }
        // Converts inches to pixels with the device's dots per inch: 96 dpi times 1/6 inch gives
        // 16. A result that truncates to 0 becomes 1, so the size is never zero.
        int pixels = (int)(GetDeviceCaps(*(int*)((nint)dest_dc + 8), capability) * log_pix_num);
        if (pixels == 0)
        {
            pixels = 1;
        }
        return pixels;
    }

    internal static unsafe CRuntimeClass* HRuler_GetBaseClass()
    {
        return FRuler_GetThisClass();
    }

    internal static unsafe int HRuler_GetMinSize(FHRuler* ruler, CDC* dest_dc)
    {
        // A horizontal ruler's thickness runs vertically, so it uses the Y resolution; the
        // vertical ruler below uses X. Both ask for 1/6 inch.
        return Ruler_GetPixelsForInches((FRuler*)ruler, dest_dc, 0.16666666666666666, 0);
    }

    internal static unsafe AFX_MSGMAP* HRuler_GetMessageMap(FHRuler* ruler)
    {
        return FHRuler_GetThisMessageMap();
    }

    internal static unsafe CRuntimeClass* VRuler_GetBaseClass()
    {
        return FRuler_GetThisClass();
    }

    internal static unsafe int VRuler_GetMinSize(FVRuler* ruler, CDC* dest_dc)
    {
        return Ruler_GetPixelsForInches((FRuler*)ruler, dest_dc, 0.16666666666666666, 1);
    }

    internal static unsafe AFX_MSGMAP* VRuler_GetMessageMap(FVRuler* ruler)
    {
        return FVRuler_GetThisMessageMap();
    }

    internal static unsafe AFX_MSGMAP* Led_GetMessageMap(CLed* led)
    {
        return CLed_GetThisMessageMap();
    }

    internal static unsafe void Led_SetLed(CLed* led, int nLedColor, int nMode, int nShape)
    {
        *(int*)((nint)led + 84) = nLedColor;
        *(int*)((nint)led + 88) = nMode;
        *(int*)((nint)led + 92) = nShape;
        // The new state is drawn at once on a temporary window device context, which is released
        // right after the drawing.
        CDC* dc = DC_FromHandle(GetDC(*(int*)((nint)led + 32)));
        Led_DrawLed(led, dc, *(int*)((nint)led + 84), *(int*)((nint)led + 88), *(int*)((nint)led + 92));
        ReleaseDC(*(int*)((nint)led + 32), *(int*)((nint)dc + 4));
    }

    internal static unsafe void Led_Ping(CLed* led, uint dwTimeout)
    {
        // A value of 1 at offset 108 means timer 1 is already running; it is killed so the new
        // timeout restarts it instead of stacking.
        if (*(int*)((nint)led + 108) == 1)
        {
            KillTimer(*(int*)((nint)led + 32), 1u);
        }
        *(int*)((nint)led + 108) = 1;
        // Sets the mode to 0 while keeping the stored color and shape, then starts timer 1 with
        // the given timeout in milliseconds.
        Led_SetLed(led, *(int*)((nint)led + 84), 0, *(int*)((nint)led + 92));
        SetTimer(*(int*)((nint)led + 32), 1u, dwTimeout, 0);
    }
}
