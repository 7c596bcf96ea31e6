internal partial class Module1
{
    /// <summary>
    /// Walks the tabs from index 1 upward, skipping tab 0. For each tab it moves the tab focus
    /// there and looks up the page's entry index in an int table at 42404 + page*4 (so page 1 reads
    /// 42408, which is where pageIndex starts). It then reads the entry's value at 42460 +
    /// index*24. Only entries whose value is above 2 are checked. The first nonzero
    /// SelfPrgDlg_CheckPage result stops the loop, and that tab number is stored at 1816.
    /// </summary>
    internal static unsafe int SelfPrgDlg_CheckPages(CSelfPrgDlg* dialog, int keepFailedPage)
    {
        int result = default;
        // Message 4911 is the one TabCtrl_GetCurFocus sends, so this saves the focused tab so it
        // can be restored at the end. The HWND at 1764 belongs to the CWnd at 1732, whose handle
        // sits at +32 as in the TabCtrl wrappers.
        int previousFocus = SendMessageA((HWND__*)*(int*)((nint)dialog + 1764), 4911u, 0u, 0);
        int page = 1;
        HWND__* tabWindow = (HWND__*)*(int*)((nint)dialog + 1764);
        // Message 4868 is the item count, the same one TabCtrl_GetItemCount sends. With one tab or
        // none the loop never runs, result stays 0 and the saved focus is restored.
        if (1 < SendMessageA(tabWindow, 4868u, 0u, 0))
        {
            int* pageIndex = (int*)((nint)dialog + 42408);
            do
            {
                // Message 4912 sets the tab focus, as in TabCtrl_SetCurFocus. The focus moves
                // before the check, so SelfPrgDlg_CheckPage runs with that tab in front.
                SendMessageA((HWND__*)*(int*)((nint)dialog + 1764), 4912u, (uint)page, 0);
                if (*(int*)((nint)dialog + *pageIndex * 24 + 42460) > 2)
                {
                    result = SelfPrgDlg_CheckPage(dialog, 1);
                    if (result != 0)
                    {
                        *(int*)((nint)dialog + 1816) = page;
                        // Stopping here leaves the failing tab focused. With 4 tabs and tab 2
                        // failing, 1816 becomes 2 and tab 3 is never checked.
                        break;
                    }
                }
                // page and pageIndex advance together, so pageIndex keeps pointing at table slot
                // 42404 + page*4.
                page = page + 1;
                pageIndex = pageIndex + 1;
                // The count is asked for again on every pass rather than cached, so the loop bound
                // follows the tab control as it is now.
                tabWindow = (HWND__*)*(int*)((nint)dialog + 1764);
            } while (page < SendMessageA(tabWindow, 4868u, 0u, 0));
        }
        // The original focus is restored unless the caller asked to keep a failing tab and one was
        // found. With keepFailedPage = 1 and tab 2 failing, tab 2 stays in front; with
        // keepFailedPage = 0 the earlier tab comes back either way.
        if (keepFailedPage == 0 || result == 0)
        {
            SendMessageA((HWND__*)*(int*)((nint)dialog + 1764), 4912u, (uint)previousFocus, 0);
        }
        // In MFC, UpdateData with 0 copies the dialog's member values into the controls, so the
        // dialog shows its stored data after the tabs were switched.
        CWnd_UpdateData((CWnd*)dialog, 0);
        return result;
    }

    /// <summary>
    /// The int at 41140 is 1 only for the length of the SelfPrgDlg_RefreshPage call, which receives
    /// -1 as its page argument, and it is cleared again afterwards.
    /// </summary>
    internal static unsafe void SelfPrgDlg_RefreshAllPages(CSelfPrgDlg* dialog)
    {
        *(int*)((nint)dialog + 41140) = 1;
        SelfPrgDlg_RefreshPage(dialog, -1);
        *(int*)((nint)dialog + 41140) = 0;
    }

    /// <summary>
    /// Sets the same flag at 41184 that SelfPrgDlg_StoreEditText sets, and only then calls yhr.
    /// </summary>
    internal static unsafe void SelfPrgDlg_RequestUpdate(CSelfPrgDlg* dialog)
    {
        *(int*)((nint)dialog + 41184) = 1;
        yhr(dialog);
    }

    internal static unsafe void SelfPrgDlg_StoreEditText(CSelfPrgDlg* dialog)
    {
        // Nothing happens while the int at 42176 equals 1; any other value lets the copy run.
        if (*(int*)((nint)dialog + 42176) != 1)
        {
            *(int*)((nint)dialog + 41184) = 1;
            *(int*)((nint)dialog + 36164) = 0;
            // The current tab number saved at 1816 goes through the same int table at 42404 that
            // SelfPrgDlg_CheckPages uses, giving an entry index. The CString at 42452 + index*24
            // is then written into the control at 284. That control is the one left enabled by
            // lock mode 1.
            int currentPage = *(int*)((nint)dialog + 1816);
            int pageIndex = *(int*)(currentPage * 4 + (nint)dialog + 42404);
            CWnd_SetWindowText((CWnd*)((nint)dialog + 284), (ATL.CString*)((nint)dialog + pageIndex * 24 + 42452));
            yhq(dialog);
        }
    }

    /// <summary>
    /// Has an empty body, so calling it changes no state.
    /// </summary>
    internal static unsafe void SelfPrgDlg_EmptyHandler(CSelfPrgDlg* dialog)
    {
    }

    internal static unsafe void PrintDialog_Destruct(CPrintDialog* dialog)
    {
        CDialog_Destruct((CDialog*)dialog);
    }

    /// <summary>
    /// Mode 0 clears the flag at 42692 and enables all twelve controls. Mode 1 sets the flag and
    /// disables ten of them, leaving the controls at 284 and 872 usable. Mode 2 sets the flag and
    /// disables a different ten, leaving 956 and 1040 usable. Any other mode changes nothing. The
    /// control at 1732 is the tab control whose handle SelfPrgDlg_CheckPages reads, so both lock
    /// modes block tab switching.
    /// </summary>
    internal static unsafe void SelfPrgDlg_SetControlsLock(CSelfPrgDlg* dialog, int mode)
    {
        switch (mode)
        {
            case 0:
                *(int*)((nint)dialog + 42692) = 0;
                CWnd_EnableWindow((CWnd*)((nint)dialog + 956), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1040), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1376), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1596), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 284), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 872), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1124), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1208), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1292), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1460), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1732), 1);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1820), 1);
                break;
            case 1:
                *(int*)((nint)dialog + 42692) = 1;
                CWnd_EnableWindow((CWnd*)((nint)dialog + 956), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1040), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1376), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1596), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1124), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1208), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1292), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1460), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1732), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1820), 0);
                break;
            case 2:
                *(int*)((nint)dialog + 42692) = 1;
                CWnd_EnableWindow((CWnd*)((nint)dialog + 284), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 872), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1124), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1208), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1292), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1460), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1732), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1820), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1596), 0);
                CWnd_EnableWindow((CWnd*)((nint)dialog + 1376), 0);
                break;
        }
    }

    internal static unsafe void SelfPrgDlg_OnComboSelChange(CSelfPrgDlg* dialog)
    {
        // The combo box object sits at 2044 and its HWND at 2044 + 32. Message 327 returns the
        // selected index, and that item's text is copied into the CString at 38680 before yit is
        // called.
        HWND__* comboWindow = (HWND__*)*(int*)((nint)dialog + 2076);
        ComboBox_GetLBText((CComboBox*)((nint)dialog + 2044), SendMessageA(comboWindow, 327u, 0u, 0), (ATL.CString*)((nint)dialog + 38680));
        yit(dialog);
    }

    /// <summary>
    /// Every control gets the handle of the dialog's own brush at 42132, whatever the DC, control
    /// or color type. The handle is read from offset 4 of that CBrush. A brush that has no GDI
    /// object yet yields 0.
    /// </summary>
    internal static unsafe HBRUSH__* SelfPrgDlg_OnCtlColor(CSelfPrgDlg* dialog, CDC* dc, CWnd* control, uint controlColor)
    {
        CBrush* brush = (CBrush*)((nint)dialog + 42132);
        int brushHandle;
        if (brush == null)
        {
            brushHandle = 0;
        }
        else
        {
            brushHandle = *(int*)((nint)brush + 4);
        }
        return (HBRUSH__*)brushHandle;
    }

    /// <summary>
    /// Uses the first DC handle at offset 4, whereas DC_GetTextColor reads the handle at offset 8.
    /// </summary>
    internal static unsafe int DC_AbortDoc(CDC* dc)
    {
        return AbortDoc((HDC__*)*(int*)((nint)dc + 4));
    }

    internal static unsafe void CommonDialog_Destruct(CCommonDialog* dialog)
    {
        CDialog_Destruct((CDialog*)dialog);
    }

    /// <summary>
    /// All the TabCtrl wrappers below read the control's HWND at offset 32 and return
    /// SendMessageA's result unchanged.
    /// </summary>
    internal static unsafe int TabCtrl_DeleteItem(CTabCtrl* tabCtrl, int nItem)
    {
        return SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4872u, (uint)nItem, 0);
    }

    internal static unsafe int TabCtrl_HighlightItem(CTabCtrl* tabCtrl, int idItem, int fHighlight)
    {
        // The highlight flag is cut to its low 16 bits, so 1 stays 1 but 0x10000 becomes 0.
        return SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4915u, (uint)idItem, (ushort)fHighlight);
    }

    internal static unsafe int TabCtrl_InsertItem(CTabCtrl* tabCtrl, int nItem, sbyte* lpszItem)
    {
        // Forwards to the six-argument overload with mask 1 and zero for the last two arguments,
        // so only the text is supplied.
        return TabCtrl_InsertItem(tabCtrl, 1u, nItem, lpszItem, 0, 0);
    }

    internal static unsafe int TabCtrl_DeleteAllItems(CTabCtrl* tabCtrl)
    {
        return SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4873u, 0u, 0);
    }

    internal static unsafe long Time64(long* _Time)
    {
        // Passes straight through to the CRT _time64. The CRT also writes the time to _Time when
        // that pointer is not null.
        return _time64(_Time);
    }

    internal static unsafe int TabCtrl_GetItemCount(CTabCtrl* tabCtrl)
    {
        return SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4868u, 0u, 0);
    }

    internal static unsafe void TabCtrl_SetCurFocus(CTabCtrl* tabCtrl, int nItem)
    {
        SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4912u, (uint)nItem, 0);
    }

    internal static unsafe int TabCtrl_GetCurFocus(CTabCtrl* tabCtrl)
    {
        return SendMessageA((HWND__*)*(int*)((nint)tabCtrl + 32), 4911u, 0u, 0);
    }

    internal static unsafe uint ShadeButton_OnDrawBackground(CShadeButtonST* button, CDC* pDC, CRect* pRect)
    {
        // A null pDC gives a null HDC rather than a read through a null pointer. pRect is not
        // used; the images are drawn at fixed positions.
        HDC__* dc = pDC == null ? null : (HDC__*)*(int*)((nint)pDC + 4);
        // When the int at 108 is nonzero the DIB at 1432 is used, and drawn one pixel further
        // right and down while the int at 116 is also nonzero. Otherwise the DIB at 1228 is drawn
        // at 0,0.
        if (*(int*)((nint)button + 108) != 0)
        {
            if (*(int*)((nint)button + 116) != 0)
            {
                CCeXDib_Draw((CCeXDib*)((nint)button + 1432), dc, 1u, 1u);
            }
            else
            {
                CCeXDib_Draw((CCeXDib*)((nint)button + 1432), dc, 0u, 0u);
            }
        }
        else
        {
            CCeXDib_Draw((CCeXDib*)((nint)button + 1228), dc, 0u, 0u);
        }
        // Always returns 0 after drawing.
        return 0u;
    }

    internal static unsafe uint ShadeButton_OnDrawBorder(CShadeButtonST* button, CDC* pDC, CRect* pRect)
    {
        // The border is left to CButtonST; this override only replaces the return value with 0.
        CButtonST_OnDrawBorder((CButtonST*)button, pDC, pRect);
        return 0u;
    }

    internal static unsafe void SocketClient_OnClose(CSocketClient* socket, int nErrorCode)
    {
        // These socket handlers only forward to the CAsyncSocket or CSocket base and pass its
        // results back.
        CAsyncSocket_OnClose((CAsyncSocket*)socket, nErrorCode);
    }

    internal static unsafe void SocketClient_OnConnect(CSocketClient* socket, int nErrorCode)
    {
        CAsyncSocket_OnConnect((CAsyncSocket*)socket, nErrorCode);
    }

    internal static unsafe void SocketClient_OnReceive(CSocketClient* socket, int nErrorCode)
    {
        CAsyncSocket_OnReceive((CAsyncSocket*)socket, nErrorCode);
    }

    internal static unsafe void SockListener_OnAccept(CSockListener* listener, int nErrorCode)
    {
        CAsyncSocket_OnAccept((CAsyncSocket*)listener, nErrorCode);
    }

    internal static unsafe void SockListener_OnClose(CSockListener* listener, int nErrorCode)
    {
        CAsyncSocket_OnClose((CAsyncSocket*)listener, nErrorCode);
    }

    internal static unsafe void SockListener_OnSend(CSockListener* listener, int nErrorCode)
    {
        CAsyncSocket_OnSend((CAsyncSocket*)listener, nErrorCode);
    }

    internal static unsafe int SockListener_Send(CSockListener* listener, void* lpBuf, int nBufLen, int nFlags)
    {
        return CSocket_Send((CSocket*)listener, lpBuf, nBufLen, nFlags);
    }

    internal static unsafe int SockListener_Receive(CSockListener* listener, void* lpBuf, int nBufLen, int nFlags)
    {
        return CSocket_Receive((CSocket*)listener, lpBuf, nBufLen, nFlags);
    }

    internal static unsafe void SockListener_OnReceive(CSockListener* listener, int nErrorCode)
    {
        CAsyncSocket_OnReceive((CAsyncSocket*)listener, nErrorCode);
    }

    internal static unsafe void SocketServerArray_RemoveAll(SocketServerArray* array)
    {
        // Setting the size to 0 with growth -1 empties the array through the shared SetSize path.
        SocketServerArray_SetSize(array, 0, -1);
    }

    internal static unsafe int SocketServerArray_Add(SocketServerArray* array, CSocketServer* newElement)
    {
        // The element count at offset 8 is the first free index, so SetAtGrow appends. With 3
        // elements the new one goes to index 3 and 3 is returned.
        int index = *(int*)((nint)array + 8);
        SocketServerArray_SetAtGrow(array, index, newElement);
        return index;
    }

    internal static unsafe AFX_MSGMAP* StaticDraw_GetMessageMap(CStaticDraw* control)
    {
        return CStaticDraw_GetThisMessageMap();
    }

    internal static unsafe void StaticDraw_SetRange(CStaticDraw* control, double dLower, double dUpper, int nDecimalPlaces)
    {
        *(double*)((nint)control + 168) = dLower;
        *(double*)((nint)control + 176) = dUpper;
        *(int*)((nint)control + 88) = nDecimalPlaces;
        // The span and the scale are derived here. The scale is the plot height at 160, set in
        // StaticDraw_OnSize, divided by the span. For a 200-pixel plot and a range of 0 to 50 it
        // is 4 pixels per unit. Equal bounds make the span 0, and the double division then gives
        // infinity or NaN instead of throwing.
        double range = dUpper - dLower;
        *(double*)((nint)control + 184) = range;
        *(double*)((nint)control + 192) = *(int*)((nint)control + 160) / range;
        // The control is invalidated last so that the repaint sees the new bounds and scale.
        StaticDraw_InvalidateCtrl(control);
    }

    internal static unsafe void StaticDraw_SetGridColor(CStaticDraw* control, uint color)
    {
        *(int*)((nint)control + 104) = (int)color;
        StaticDraw_InvalidateCtrl(control);
    }

    internal static unsafe void StaticDraw_SetPlotColor(CStaticDraw* control, uint color)
    {
        *(int*)((nint)control + 108) = (int)color;
        CGdiObject* pen = (CGdiObject*)((nint)control + 232);
        // The old pen is deleted before Attach because the CGdiObject must be empty to take a new
        // handle. Style 0 with width 0 gives a solid one-pixel pen in the stored color.
        CGdiObject_DeleteObject(pen);
        uint penColor = (uint)(*(int*)((nint)control + 108));
        CGdiObject_Attach(pen, (void*)CreatePen(0, 0, penColor));
        StaticDraw_InvalidateCtrl(control);
    }

    internal static unsafe void StaticDraw_SetBackgroundColor(CStaticDraw* control, uint color)
    {
        *(int*)((nint)control + 100) = (int)color;
        CGdiObject* brush = (CGdiObject*)((nint)control + 240);
        // Same replace-then-attach order as the plot pen, using a solid brush in the new
        // background color.
        CGdiObject_DeleteObject(brush);
        uint brushColor = (uint)(*(int*)((nint)control + 100));
        CGdiObject_Attach(brush, (void*)CreateSolidBrush(brushColor));
        StaticDraw_InvalidateCtrl(control);
    }

    internal static unsafe double StaticDraw_AppendPoint(CStaticDraw* control, double dNewPoint)
    {
        // Only the newest point is kept here. The previous value is returned so the caller can
        // join the two, and StaticDraw_DrawPoint draws the step before the full repaint.
        double previousPoint = *(double*)((nint)control + 112);
        *(double*)((nint)control + 112) = dNewPoint;
        // The new point is drawn at once, and then the whole window is invalidated with erase.
        StaticDraw_DrawPoint(control);
        InvalidateRect((HWND__*)*(int*)((nint)control + 32), null, 1);
        return previousPoint;
    }

    internal static unsafe void StaticDraw_OnSize(CStaticDraw* control, uint nType, int cx, int cy)
    {
        // The default handling runs first. The client rectangle at 200 is then reread, so the
        // sizes below follow the new window size.
        CWnd_Default((CWnd*)control);
        CRect* clientRect = (CRect*)((nint)control + 200);
        GetClientRect((HWND__*)*(int*)((nint)control + 32), (tagRECT*)clientRect);
        *(int*)((nint)control + 152) = *(int*)((nint)clientRect + 12) - *(int*)((nint)clientRect + 4);
        *(int*)((nint)control + 156) = *(int*)((nint)clientRect + 8) - *(int*)clientRect;
        // The plot area is inset 20 pixels on the left and 5 on the other sides. For a 300 by 200
        // client area it becomes (20, 5, 295, 195), so the plot height at 160 is 190 and the width
        // at 164 is 275. With a range of 100, the scale at 192 becomes 1.9.
        CRect* plotRect = (CRect*)((nint)control + 216);
        *(int*)plotRect = 20;
        *(int*)((nint)control + 220) = 5;
        *(int*)((nint)control + 224) = *(int*)((nint)control + 208) - 5;
        *(int*)((nint)control + 228) = *(int*)((nint)control + 212) - 5;
        *(int*)((nint)control + 160) = *(int*)((nint)plotRect + 12) - *(int*)((nint)plotRect + 4);
        *(int*)((nint)control + 164) = *(int*)((nint)plotRect + 8) - *(int*)plotRect;
        *(double*)((nint)control + 192) = *(int*)((nint)control + 160) / *(double*)((nint)control + 184);
    }

    internal static unsafe void StaticDraw_Reset(CStaticDraw* control)
    {
        // Reset only invalidates; no stored values or points are cleared.
        StaticDraw_InvalidateCtrl(control);
    }

    internal static unsafe AFX_MSGMAP* GroupBox_GetMessageMap(CSxGroupBox* groupBox)
    {
        return CSxGroupBox_GetThisMessageMap();
    }

    internal static unsafe void GroupBox_PreSubclassWindow(CSxGroupBox* groupBox)
    {
        // The CString at 116 becomes the window text before the styles are read.
        CWnd_SetWindowText((CWnd*)groupBox, (ATL.CString*)((nint)groupBox + 116));
        uint style = CWnd_GetStyle((CWnd*)groupBox);
        uint exStyle = CWnd_GetExStyle((CWnd*)groupBox);
        // These are the button text-alignment bits. Left (256) and no bits (0) both map to 256,
        // right is 512 and center is 768. These are the same three values GroupBox_SetTextAlign
        // accepts.
        uint alignment = style & 768u;
        if (alignment == 512u)
        {
            *(int*)((nint)groupBox + 120) = 512;
        }
        else if (alignment == 0u || alignment == 256u)
        {
            *(int*)((nint)groupBox + 120) = 256;
        }
        else if (alignment == 768u)
        {
            *(int*)((nint)groupBox + 120) = 768;
        }
        // The frame at 136 starts as the window rectangle in client coordinates. Each edge style
        // present then shrinks it. SetRect order puts left at 136 and right at 144, so left is
        // also moved out by one pixel per style.
        tagRECT* frame = (tagRECT*)((nint)groupBox + 136);
        GetWindowRect((HWND__*)*(int*)((nint)groupBox + 32), frame);
        CWnd_ScreenToClient((CWnd*)groupBox, frame);
        uint modalFrame = exStyle & 1u;
        if (modalFrame != 0u)
        {
            // The modal-frame edge takes twice the system edge size off each side. With an edge
            // size of 2, a left of 0 becomes 4 and then 3 after the one-pixel step.
            int edgeHeight = GetSystemMetrics(46) << 1;
            int edgeWidth = GetSystemMetrics(45) << 1;
            InflateRect(frame, -edgeWidth, -edgeHeight);
            *(int*)((nint)groupBox + 136) = *(int*)((nint)groupBox + 136) + -1;
        }
        if ((exStyle & 512u) != 0u)
        {
            int clientEdgeHeight = GetSystemMetrics(46) + 1;
            int clientEdgeWidth = GetSystemMetrics(45) + 1;
            InflateRect(frame, -clientEdgeWidth, -clientEdgeHeight);
            *(int*)((nint)groupBox + 136) = *(int*)((nint)groupBox + 136) + -1;
            // When the modal frame and the client edge are both present, the right side is also
            // moved back out by one pixel.
            if (modalFrame != 0u)
            {
                *(int*)((nint)groupBox + 144) = *(int*)((nint)groupBox + 144) + 1;
            }
        }
        if ((exStyle & 131072u) != 0u)
        {
            int borderHeight = GetSystemMetrics(6) << 1;
            int borderWidth = GetSystemMetrics(5) << 1;
            InflateRect(frame, -borderWidth, -borderHeight);
            *(int*)((nint)groupBox + 136) = *(int*)((nint)groupBox + 136) + -1;
        }
        // The line style at 132 becomes 0 when style bit 32768 is set and 1 otherwise. This
        // differs from the 32768, 11 and 12 that GroupBox_SetLineStyle stores.
        if ((style & 32768u) != 0u)
        {
            *(int*)((nint)groupBox + 132) = 0;
        }
        else
        {
            *(int*)((nint)groupBox + 132) = 1;
        }
        // The byte at 100 is 1 if either of the two extended-style bits in 192 is set.
        if ((exStyle & 192u) != 0u)
        {
            *(sbyte*)((nint)groupBox + 100) = 1;
        }
        else
        {
            *(sbyte*)((nint)groupBox + 100) = 0;
        }
        CWnd_PreSubclassWindow((CWnd*)groupBox);
    }

    internal static unsafe void GroupBox_SetBackgroundColors(CSxGroupBox* groupBox, uint color1, uint color2, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool redraw)
    {
        // A color of 0 is never stored. It selects the default kept at 92 (or 96 for the second
        // color), so the defaults must be set before this is called.
        if (color1 != 0u)
        {
            *(int*)((nint)groupBox + 84) = (int)color1;
        }
        else
        {
            *(int*)((nint)groupBox + 84) = *(int*)((nint)groupBox + 92);
        }
        if (color2 != 0u)
        {
            *(int*)((nint)groupBox + 88) = (int)color2;
        }
        else
        {
            *(int*)((nint)groupBox + 88) = *(int*)((nint)groupBox + 96);
        }
        if (redraw)
        {
            // Redraws without erasing the background first, unlike GroupBox_SetTextColor, which
            // erases.
            InvalidateRect((HWND__*)*(int*)((nint)groupBox + 32), null, 0);
        }
    }

    internal static unsafe void GroupBox_GetBackgroundColors(CSxGroupBox* groupBox, uint* color1, uint* color2)
    {
        *(int*)color1 = *(int*)((nint)groupBox + 84);
        *(int*)color2 = *(int*)((nint)groupBox + 88);
    }

    internal static unsafe void GroupBox_SetTextColor(CSxGroupBox* groupBox, uint color, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool redraw)
    {
        *(int*)((nint)groupBox + 108) = (int)color;
        if (redraw)
        {
            InvalidateRect((HWND__*)*(int*)((nint)groupBox + 32), null, 1);
        }
    }

    internal static unsafe void GroupBox_SetTextAlign(CSxGroupBox* groupBox, int textAlign)
    {
        // Any value other than 256, 512 or 768 falls back to 256.
        switch (textAlign)
        {
            case 256:
            case 512:
            case 768:
                *(int*)((nint)groupBox + 120) = textAlign;
                break;
            default:
                *(int*)((nint)groupBox + 120) = 256;
                break;
        }
    }

    /// <summary>
    /// Only stores the offsets. Nothing is invalidated, so they show at the next paint.
    /// </summary>
    internal static unsafe void GroupBox_SetTextOffset(CSxGroupBox* groupBox, int verticalOffset, int horizontalOffset)
    {
        *(int*)((nint)groupBox + 124) = verticalOffset;
        *(int*)((nint)groupBox + 128) = horizontalOffset;
    }

    internal static unsafe void GroupBox_SetLineStyle(CSxGroupBox* groupBox, int lineStyle)
    {
        // 32768, 11 and 12 are kept as given; any other value is replaced by 11.
        switch (lineStyle)
        {
            case 32768:
                break;
            case 11:
                break;
            case 12:
                break;
            default:
                lineStyle = 11;
                break;
        }
        *(int*)((nint)groupBox + 132) = lineStyle;
    }

    internal static unsafe HBRUSH__* GroupBox_CtlColor(CSxGroupBox* groupBox, CDC* pDC, uint nCtlColor)
    {
        // No brush is returned, so the default background is used. The parent is not invalidated
        // here: the request comes while the group box paints, so that would start painting again.
        return null;
    }

    internal static unsafe uint DC_GetTextColor(CDC* dc)
    {
        // Reads the text color through the handle at offset 8, not the one at offset 4 that
        // DC_AbortDoc uses.
        return GetTextColor((HDC__*)*(int*)((nint)dc + 8));
    }

    internal static unsafe int Pen_CreateExtended(CPen* pen, int nPenStyle, int nWidth, tagLOGBRUSH* pLogBrush, int nStyleCount, uint* lpStyle)
    {
        // Returns Attach's result, so the CPen must not already hold a handle.
        return CGdiObject_Attach((CGdiObject*)pen, (void*)ExtCreatePen((uint)nPenStyle, (uint)nWidth, pLogBrush, (uint)nStyleCount, lpStyle));
    }

    internal static unsafe int Brush_GetLogBrush(CBrush* brush, tagLOGBRUSH* pLogBrush)
    {
        // 12 is the byte size passed to GetObjectA for the LOGBRUSH. The return value is what
        // GetObjectA reports.
        return GetObjectA((void*)*(int*)((nint)brush + 4), 12, (void*)pLogBrush);
    }

    internal static unsafe CPoint* Point_Construct(CPoint* point)
    {
        // Returns the pointer unchanged, so the point's coordinates keep whatever the memory held.
        return point;
    }

    internal static unsafe void TablePage_DoDataExchange(TablePage* page, CDataExchange* pDX)
    {
        // The radio group starting at ID 1176 maps to the int at 544. Its first button gives 0 and
        // the next gives 1, which are the values the two radio handlers below write.
        DDX_Control(pDX, 1158, (CWnd*)((nint)page + 120));
        DDX_Control(pDX, 1176, (CWnd*)((nint)page + 204));
        DDX_Control(pDX, 1177, (CWnd*)((nint)page + 288));
        DDX_Control(pDX, 1, (CWnd*)((nint)page + 372));
        DDX_Control(pDX, 1099, (CWnd*)((nint)page + 456));
        DDX_Text(pDX, 1159, (ATL.CString*)((nint)page + 540));
        DDX_Radio(pDX, 1176, (int*)((nint)page + 544));
        DDX_Check(pDX, 1317, (int*)((nint)page + 548));
    }

    internal static unsafe AFX_MSGMAP* TablePage_GetMessageMap(TablePage* page)
    {
        return TablePage_GetThisMessageMap();
    }

    internal static unsafe void TablePage_OnSecondRadio(TablePage* page)
    {
        // Both radio handlers enable the control bound to ID 1 at 372 and write the group value
        // directly. No UpdateData call is made, so the buttons themselves are not repainted from
        // 544.
        CWnd_EnableWindow((CWnd*)((nint)page + 372), 1);
        *(int*)((nint)page + 544) = 1;
    }

    internal static unsafe void TablePage_OnFirstRadio(TablePage* page)
    {
        CWnd_EnableWindow((CWnd*)((nint)page + 372), 1);
        *(int*)((nint)page + 544) = 0;
    }

    internal static unsafe ATL.CString* StringArray_ElementAt(CStringArray* array, int nIndex)
    {
        // The count at offset 8 bounds the index and the data pointer sits at offset 4, with
        // 4-byte elements. A negative index or one at or beyond the count throws.
        if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
        {
            return (ATL.CString*)(nIndex * 4 + *(int*)((nint)array + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static unsafe void TestOScopeDlg_DoDataExchange(CTestOScopeDlg* dialog, CDataExchange* pDX)
    {
        // The first eighteen controls are 112 bytes apart and the next eight are 84 apart. The
        // last eight, from 5484 on, are 1228 bytes apart.
        DDX_Control(pDX, 1102, (CWnd*)((nint)dialog + 116));
        DDX_Control(pDX, 1101, (CWnd*)((nint)dialog + 228));
        DDX_Control(pDX, 1257, (CWnd*)((nint)dialog + 340));
        DDX_Control(pDX, 1258, (CWnd*)((nint)dialog + 452));
        DDX_Control(pDX, 1259, (CWnd*)((nint)dialog + 564));
        DDX_Control(pDX, 1260, (CWnd*)((nint)dialog + 676));
        DDX_Control(pDX, 1261, (CWnd*)((nint)dialog + 788));
        DDX_Control(pDX, 1262, (CWnd*)((nint)dialog + 900));
        DDX_Control(pDX, 1256, (CWnd*)((nint)dialog + 1012));
        DDX_Control(pDX, 1263, (CWnd*)((nint)dialog + 1124));
        DDX_Control(pDX, 1008, (CWnd*)((nint)dialog + 1236));
        DDX_Control(pDX, 1009, (CWnd*)((nint)dialog + 1320));
        DDX_Control(pDX, 1010, (CWnd*)((nint)dialog + 1404));
        DDX_Control(pDX, 1011, (CWnd*)((nint)dialog + 1488));
        DDX_Control(pDX, 1012, (CWnd*)((nint)dialog + 1572));
        DDX_Control(pDX, 1017, (CWnd*)((nint)dialog + 1656));
        DDX_Control(pDX, 1019, (CWnd*)((nint)dialog + 1740));
        DDX_Control(pDX, 1018, (CWnd*)((nint)dialog + 1824));
        DDX_Control(pDX, 1248, (CWnd*)((nint)dialog + 3956));
        DDX_Control(pDX, 1249, (CWnd*)((nint)dialog + 4040));
        DDX_Control(pDX, 1250, (CWnd*)((nint)dialog + 4124));
        DDX_Control(pDX, 1251, (CWnd*)((nint)dialog + 4208));
        DDX_Control(pDX, 1252, (CWnd*)((nint)dialog + 4292));
        DDX_Control(pDX, 1253, (CWnd*)((nint)dialog + 4376));
        DDX_Control(pDX, 1254, (CWnd*)((nint)dialog + 4460));
        DDX_Control(pDX, 1255, (CWnd*)((nint)dialog + 4544));
        DDX_Text(pDX, 1160, (ATL.CString*)((nint)dialog + 5460));
        DDX_Text(pDX, 1161, (ATL.CString*)((nint)dialog + 5464));
        DDX_Control(pDX, 1266, (CWnd*)((nint)dialog + 5484));
        DDX_Control(pDX, 1267, (CWnd*)((nint)dialog + 6712));
        DDX_Control(pDX, 1268, (CWnd*)((nint)dialog + 7940));
        DDX_Control(pDX, 1269, (CWnd*)((nint)dialog + 9168));
        DDX_Control(pDX, 1270, (CWnd*)((nint)dialog + 10396));
        DDX_Control(pDX, 1271, (CWnd*)((nint)dialog + 11624));
        DDX_Control(pDX, 1272, (CWnd*)((nint)dialog + 12852));
        DDX_Control(pDX, 1273, (CWnd*)((nint)dialog + 14080));
    }

    internal static unsafe AFX_MSGMAP* TestOScopeDlg_GetMessageMap(CTestOScopeDlg* dialog)
    {
        return CTestOScopeDlg_GetThisMessageMap();
    }

    internal static unsafe void TestOScopeDlg_OnDestroy(CTestOScopeDlg* dialog)
    {
        // yrt runs before the default WM_DESTROY processing, while the window still exists.
        yrt(dialog);
        CWnd_OnDestroy((CWnd*)dialog);
    }

    internal static unsafe void TestOScopeDlg_OnMouseEvent(CTestOScopeDlg* dialog, uint nFlags, CPoint point)
    {
        // Flags and point are ignored; the message goes to the default window procedure.
        CWnd_Default((CWnd*)dialog);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel0(CTestOScopeDlg* dialog)
    {
        // The eight channel handlers differ only in the channel number, 0 to 7, passed to
        // TestOScopeDlg_SelectChannel.
        TestOScopeDlg_SelectChannel(dialog, 0);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel1(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 1);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel2(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 2);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel3(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 3);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel4(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 4);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel5(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 5);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel6(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 6);
    }

    internal static unsafe void TestOScopeDlg_SelectChannel7(CTestOScopeDlg* dialog)
    {
        TestOScopeDlg_SelectChannel(dialog, 7);
    }

    internal static unsafe void Wnd_OnMouseEvent(CWnd* window, uint nFlags, CPoint point)
    {
        CWnd_Default(window);
    }

    internal static unsafe CObject* ToolBarImage_CreateObject()
    {
        // Allocates 420 bytes and constructs a CToolBarImage in place. If the constructor throws,
        // constructed is still false and the finally block frees the memory, so a half-built
        // object does not leak. A null allocation returns null without a constructor call.
        CToolBarImage* memory = (CToolBarImage*)@new(420u);
        bool constructed = false;
        CToolBarImage* toolBar;
        try
        {
            toolBar = memory != null ? ToolBarImage_Construct(memory) : null;
            constructed = true;
        }
        finally
        {
            if (!constructed)
            {
                ___CxxCallUnwindDelDtor((delegate*<void*, void>)&LoggerClient.Module1.CObject_Delete, (void*)memory);
            }
        }
        return (CObject*)toolBar;
    }

    internal static unsafe CRuntimeClass* ToolBarImage_GetBaseClass()
    {
        // The base class reported is CFrameWnd's runtime class.
        return CFrameWnd_GetThisClass();
    }

    internal static unsafe AFX_MSGMAP* ToolBarImage_GetMessageMap(CToolBarImage* toolBar)
    {
        return CToolBarImage_GetThisMessageMap();
    }

    internal static unsafe void ToolBarImage_LoadImages(CToolBarImage* toolBar, uint normalBitmap, uint disabledBitmap, uint hotBitmap, uint imageWidth, uint maskColor)
    {
        CImageList* normalImages = (CImageList*)((nint)toolBar + 228);
        CImageList* disabledImages = (CImageList*)((nint)toolBar + 212);
        CImageList* hotImages = (CImageList*)((nint)toolBar + 220);
        // The three lists are loaded first; each is then handed to the toolbar whose HWND sits at
        // 236 + 32, which is 268. The messages match ToolBarCtrl_SetImageList,
        // SetDisabledImageList and SetHotImageList. The previous lists they return are wrapped and
        // dropped.
        ToolBarImage_LoadImageList(normalBitmap, normalImages, imageWidth, maskColor);
        ToolBarImage_LoadImageList(disabledBitmap, disabledImages, imageWidth, maskColor);
        ToolBarImage_LoadImageList(hotBitmap, hotImages, imageWidth, maskColor);
        HWND__* toolBarWindow = (HWND__*)*(int*)((nint)toolBar + 236 + 32);
        int normalHandle = normalImages == null ? 0 : *(int*)((nint)normalImages + 4);
        CImageList_FromHandle((_IMAGELIST*)SendMessageA(toolBarWindow, 1072u, 0u, normalHandle));
        int disabledHandle = disabledImages == null ? 0 : *(int*)((nint)disabledImages + 4);
        CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)toolBar + 236 + 32), 1078u, 0u, disabledHandle));
        int hotHandle = hotImages == null ? 0 : *(int*)((nint)hotImages + 4);
        CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)toolBar + 236 + 32), 1076u, 0u, hotHandle));
    }

    internal static unsafe void ToolBarImage_EnableButton(CToolBarImage* toolBar, int buttonId, int enable)
    {
        // The enable flag is cut to 16 bits, as in ToolBarCtrl_EnableButton.
        SendMessageA((HWND__*)*(int*)((nint)toolBar + 268), 1025u, (uint)buttonId, (ushort)enable);
    }

    internal static unsafe int ToolBarImage_IsButtonEnabled(CToolBarImage* toolBar, int buttonId)
    {
        return SendMessageA((HWND__*)*(int*)((nint)toolBar + 268), 1033u, (uint)buttonId, 0);
    }

    internal static unsafe int ToolBarCtrl_IsButtonEnabled(CToolBarCtrl* toolBarCtrl, int nID)
    {
        return SendMessageA((HWND__*)*(int*)((nint)toolBarCtrl + 32), 1033u, (uint)nID, 0);
    }

    internal static unsafe int ToolBarCtrl_EnableButton(CToolBarCtrl* toolBarCtrl, int nID, int bEnable)
    {
        return SendMessageA((HWND__*)*(int*)((nint)toolBarCtrl + 32), 1025u, (uint)nID, (ushort)bEnable);
    }

    internal static unsafe CImageList* ToolBarCtrl_SetHotImageList(CToolBarCtrl* toolBarCtrl, CImageList* pImageList)
    {
        int imageListHandle = pImageList == null ? 0 : *(int*)((nint)pImageList + 4);
        return CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)toolBarCtrl + 32), 1076u, 0u, imageListHandle));
    }

    internal static unsafe CImageList* ToolBarCtrl_SetDisabledImageList(CToolBarCtrl* toolBarCtrl, CImageList* pImageList)
    {
        int imageListHandle = pImageList == null ? 0 : *(int*)((nint)pImageList + 4);
        return CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)toolBarCtrl + 32), 1078u, 0u, imageListHandle));
    }

    internal static unsafe CImageList* ToolBarCtrl_SetImageList(CToolBarCtrl* toolBarCtrl, CImageList* pImageList)
    {
        int imageListHandle = pImageList == null ? 0 : *(int*)((nint)pImageList + 4);
        return CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)toolBarCtrl + 32), 1072u, 0u, imageListHandle));
    }

    internal static unsafe CToolBarCtrl* ToolBar_GetToolBarCtrl(CToolBar* toolBar)
    {
        // A CToolBar is used directly as its CToolBarCtrl; the same pointer is returned.
        return (CToolBarCtrl*)toolBar;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ImageListAddMasked_IsNull(CComCtlWrapper.ImageList_AddMasked_Type* function)
    {
        // True when the stored function pointer is zero, that is, ImageList_AddMasked has not been
        // resolved.
        return *(int*)function == 0;
    }

    internal static unsafe HINSTANCE__* DllIsolationWrapper_GetModuleHandle(CDllIsolationWrapperBase* wrapper)
    {
        // The handle at offset 4 is cached, so the lookup runs only while it is 0.
        // GetModuleHandleA is tried first for an already loaded module. LoadLibraryA is used only
        // when that fails, and then the byte at 8 records whether it succeeded. A failed load
        // leaves 0 cached, so the next call tries again.
        if (*(int*)((nint)wrapper + 4) == 0)
        {
            ATL.CSimpleString* moduleName = (ATL.CSimpleString*)((nint)wrapper + 12);
            HINSTANCE__* module = GetModuleHandleA(CSimpleString_GetString(moduleName));
            *(int*)((nint)wrapper + 4) = (int)module;
            if (module == null)
            {
                HINSTANCE__* loadedModule = LoadLibraryA(CSimpleString_GetString(moduleName));
                *(int*)((nint)wrapper + 4) = (int)loadedModule;
                int loaded;
                if ((nint)loadedModule == 0)
                {
                    loaded = 0;
                }
                else
                {
                    loaded = 1;
                }
                *(sbyte*)((nint)wrapper + 8) = (sbyte)loaded;
            }
        }
        return (HINSTANCE__*)*(int*)((nint)wrapper + 4);
    }

    internal static unsafe AFX_MSGMAP* TreeListCtrl_GetMessageMap(CTreeListCtrl* listCtrl)
    {
        return CTreeListCtrl_GetThisMessageMap();
    }

    internal static unsafe void TreeListCtrl_PreSubclassWindow(CTreeListCtrl* listCtrl)
    {
        // we need an image list to use indent
        SendMessageA((HWND__*)*(int*)((nint)listCtrl + 32), 4150u, 0u, 32);
        CImageList* imageList = (CImageList*)((nint)listCtrl + 84);
        // An image list is created only if the embedded one at 84 has no handle yet. Both this
        // method and TreeListCtrl_Create may run for one control, and the check stops a second
        // list being made.
        if (imageList == null || *(int*)((nint)imageList + 4) == 0)
        {
            CImageList_Create(imageList, 875u, 16, 1, 255u);
        }
        int imageListHandle = imageList == null ? 0 : *(int*)((nint)imageList + 4);
        // The list goes into image-list slot 2 of the list view; the previous list that is
        // returned is dropped.
        CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)listCtrl + 32), 4099u, 2u, imageListHandle));
        CWnd_PreSubclassWindow((CWnd*)listCtrl);
    }

    internal static unsafe int TreeListCtrl_Create(CTreeListCtrl* listCtrl, uint dwStyle, tagRECT* rect, CWnd* pParentWnd, uint nID)
    {
        // If the base list control fails to create, 0 is returned before any style or image list
        // is set.
        if (CListCtrl_Create((CListCtrl*)listCtrl, dwStyle, rect, pParentWnd, nID) == 0)
        {
            return 0;
        }
        SendMessageA((HWND__*)*(int*)((nint)listCtrl + 32), 4150u, 0u, 32);
        CImageList* imageList = (CImageList*)((nint)listCtrl + 84);
        if (imageList == null || *(int*)((nint)imageList + 4) == 0)
        {
            CImageList_Create(imageList, 875u, 16, 1, 255u);
        }
        int imageListHandle = imageList == null ? 0 : *(int*)((nint)imageList + 4);
        CImageList_FromHandle((_IMAGELIST*)SendMessageA((HWND__*)*(int*)((nint)listCtrl + 32), 4099u, 2u, imageListHandle));
        return 1;
    }

    // Constructor of tree list info
    internal static unsafe tree_list_info* TreeListInfo_Construct(tree_list_info* info)
    {
        // The vector's three pointers at +4, +8 and +12 are set to zero, so it starts empty with
        // no storage.
        std.StringVector* subItemTexts = (std.StringVector*)((nint)info + 8);
        *(int*)((nint)subItemTexts + 4) = 0;
        *(int*)((nint)subItemTexts + 8) = 0;
        *(int*)((nint)subItemTexts + 12) = 0;
        return info;
    }

    // Destructor of tree list info
    internal static unsafe void TreeListInfo_Destruct(tree_list_info* info)
    {
        // Only the text vector at offset 8 is destroyed; nothing else in the structure is released
        // here.
        StringVector_Destruct((std.StringVector*)((nint)info + 8));
    }

    internal static unsafe int TreeListCtrl_ModifyItem(CTreeListCtrl* listCtrl, int nItem, int nSubItem, sbyte* lpszText)
    {
        std.StringVector* subItemTexts = (std.StringVector*)((nint)TreeListInfoVector_At((std.TreeListInfoVector*)((nint)listCtrl + 92), (uint)nItem) + 8);
        uint first = (uint)(*(int*)((nint)subItemTexts + 4));
        // The number of texts is (last - first) >> 2 because each CString is 4 bytes. For first
        // 0x1000 and last 0x100C there are 3, so nSubItem 3 fails. The unsigned cast makes any
        // negative index fail too, and an empty vector (first 0) fails as well.
        if (first == 0u || (uint)nSubItem >= (uint)(*(int*)((nint)subItemTexts + 8) - (int)first >> 2))
        {
            _invalid_parameter_noinfo();
        }
        // The stored copy is updated before the visible cell, and the result of SetItemText is
        // returned.
        CString_Assign((ATL.CString*)(nSubItem * 4 + *(int*)((nint)subItemTexts + 4)), lpszText);
        return CListCtrl_SetItemText((CListCtrl*)listCtrl, nItem, nSubItem, lpszText);
    }
}
