/*
 * Small helpers that work on raw object memory by reading and writing fields at fixed byte offsets
 * from a self pointer, then forwarding to Win32, MFC or OLE calls. One group wraps OLE dispatch
 * drivers: it constructs, assigns and releases them through COleDispatchDriver. Another group
 * handles dialog data exchange, message maps, init and timer handlers for several wait dialogs.
 * Further groups give a linear coordinate mapping with a scale-step search, and a vector of
 * doubles with its iterators and copy and fill routines. The vector keeps its first, last and
 * end-of-storage pointers at offsets 4, 8 and 12, and its iterators keep the owning container at
 * offset 0 and the element pointer at offset 4, which their range checks compare against.
 */
using System;

namespace HD32MTLoggerClient {
    internal partial class Module1
    {
        /// <summary>
        /// Returns the pointer stored at byte offset 4 of the iterator. The tag argument is never
        /// read and only selects this overload.
        /// </summary>
        internal unsafe static ATL.CString* _Checked_base(std.StringIterator* _It, std._Different_checked_iterator_base_type_tag tag) {
            return *(ATL.CString**)((byte*)_It + 4);
        }

        internal unsafe static ATL.CString* _Checked_base(std.StringIterator* self) {
            return *(ATL.CString**)((byte*)self + 4);
        }

        /// <summary>
        /// Sends the message through SendMessageA to the window handle held at byte offset 32 of
        /// the control, with nStart as the first message argument and the find info as the second,
        /// and returns the reply unchanged.
        /// </summary>
        internal unsafe static int CListCtrl_FindItem(CListCtrl* self, tagLVFINDINFOA* pFindInfo, int nStart) {
            return SendMessageA(*(HWND__**)((byte*)self + 32), 4109U, (uint)nStart, pFindInfo);
        }

        /// <summary>
        /// Uses the same handle at offset 32 and passes bRedraw as the first message argument. The
        /// reply is discarded.
        /// </summary>
        internal unsafe static void CWnd_SetRedraw(CWnd* self, int bRedraw) {
            SendMessageA(*(HWND__**)((byte*)self + 32), 11U, (uint)bRedraw, 0);
        }

        internal unsafe static _Application* Application_Construct(_Application* self) {
            // Runs the default driver setup on the same memory, so the wrapper starts with no
            // dispatch attached until one is assigned.
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static _Worksheet* Worksheet_Construct(_Worksheet* self) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static _Worksheet* Worksheet_Construct(_Worksheet* self, IDispatch* pDispatch) {
            // The flag 1 asks the driver to release pDispatch when the wrapper later releases its
            // dispatch, so the caller hands its reference over to the wrapper.
            COleDispatchDriver_Construct((COleDispatchDriver*)self, pDispatch, 1);
            return self;
        }

        internal unsafe static _Workbook* Workbook_Construct(_Workbook* self) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static _Workbook* Workbook_Construct(_Workbook* self, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self, pDispatch, 1);
            return self;
        }

        internal unsafe static Workbooks* Workbooks_Construct(Workbooks* self) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static Workbooks* Workbooks_Construct(Workbooks* self, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self, pDispatch, 1);
            return self;
        }

        internal unsafe static Range* Range_Construct(Range* self) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static Range* Range_Construct(Range* self, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self, pDispatch, 1);
            return self;
        }

        internal unsafe static Worksheets* Worksheets_Construct(Worksheets* self) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self);
            return self;
        }

        internal unsafe static Worksheets* Worksheets_Construct(Worksheets* self, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)self, pDispatch, 1);
            return self;
        }

        internal unsafe static void CViewFileDlg_DoDataExchange(CViewFileDlg* self, CDataExchange* pDX) {
            // Binds dialog control ID 1104 to the control object embedded at byte offset 12060 of
            // the dialog.
            DDX_Control(pDX, 1104, (CWnd*)((byte*)self + 12060));
        }

        internal unsafe static AFX_MSGMAP* CViewFileDlg_GetMessageMap(CViewFileDlg* self) {
            return CViewFileDlg_GetThisMessageMap();
        }

        internal unsafe static void CViewFileDlg_OnListClick(CViewFileDlg* self, tagNMHDR* pNMHDR, int* pResult) {
            // The control bound at offset 12060 keeps its window handle 32 bytes in, the same
            // offset CListCtrl_FindItem reads. Offset 12092 is therefore that list control's
            // handle.
            HWND__* listWindow = *(HWND__**)((byte*)self + 12092);
            *(int*)((byte*)self + 156) = SendMessageA(listWindow, 4108U, uint.MaxValue, 2);
            // The reply to the query, which was sent with uint.MaxValue and 2 as its arguments, is
            // kept at offset 156. The whole window is then invalidated, with a null rectangle and
            // erase set, so it repaints with the new state.
            InvalidateRect(*(HWND__**)((byte*)self + 12092), 0, 1);
            *pResult = 0;
        }

        internal unsafe static void Application_Destruct(_Application* self) {
            // Releases the dispatch held by the driver. The wrapper memory itself is not freed
            // here.
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static void Workbook_Destruct(_Workbook* self) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static void Workbooks_Destruct(Workbooks* self) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static void Worksheets_Destruct(Worksheets* self) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static void Worksheet_Destruct(_Worksheet* self) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static void Range_Destruct(Range* self) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)self);
        }

        internal unsafe static Workbooks* Workbooks_Assign(Workbooks* self, Workbooks* source) {
            // Assignment between dispatch wrappers is delegated to COleDispatchDriver_Assign, and
            // self is returned so assignments can be chained.
            COleDispatchDriver_Assign((COleDispatchDriver*)self, (COleDispatchDriver*)source);
            return self;
        }

        internal unsafe static _Workbook* Workbook_Assign(_Workbook* self, _Workbook* source) {
            COleDispatchDriver_Assign((COleDispatchDriver*)self, (COleDispatchDriver*)source);
            return self;
        }

        internal unsafe static Worksheets* Worksheets_Assign(Worksheets* self, Worksheets* source) {
            COleDispatchDriver_Assign((COleDispatchDriver*)self, (COleDispatchDriver*)source);
            return self;
        }

        internal unsafe static _Worksheet* Worksheet_Assign(_Worksheet* self, _Worksheet* source) {
            COleDispatchDriver_Assign((COleDispatchDriver*)self, (COleDispatchDriver*)source);
            return self;
        }

        internal unsafe static Range* Range_Assign(Range* self, Range* source) {
            COleDispatchDriver_Assign((COleDispatchDriver*)self, (COleDispatchDriver*)source);
            return self;
        }

        internal unsafe static void zcl(CViewFileDlg* self) {
            zbz(self);
        }

        internal unsafe static void zcm(CViewFileDlg* self) {
        }

        internal unsafe static int DataItemArray_GetSize(DataItemArray* self) {
            // The element count is kept at byte offset 8 and the element buffer pointer at offset
            // 4.
            return *(int*)((byte*)self + 8);
        }

        internal unsafe static void DataItemArray_RemoveAll(DataItemArray* self) {
            // Shrinks the array to zero elements through SetSize, passing -1 as the growth
            // argument.
            DataItemArray_SetSize(self, 0, -1);
        }

        internal unsafe static CDataItem* DataItemArray_ElementAt(DataItemArray* self, int nIndex) {
            // The index must lie in 0 to count - 1. Elements are 76 (0x4c) bytes apart, so index 3
            // lies 228 bytes past the buffer start held at offset 4.
            if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8))
                return (CDataItem*)(nIndex * 0x4c + *(int*)((byte*)self + 4));
            // An index out of range raises the invalid-argument exception. The null return after
            // it is reached only if that call returns.
            AfxThrowInvalidArgException();
            return null;
        }

        internal unsafe static CDataItem* DataItemArray_GetAt(DataItemArray* self, int nIndex) {
            // Uses the same bounds check and address math as ElementAt.
            if (nIndex >= 0 && nIndex < *(int*)((byte*)self + 8))
                return (CDataItem*)(nIndex * 0x4c + *(int*)((byte*)self + 4));
            AfxThrowInvalidArgException();
            return null;
        }

        internal unsafe static void zcu(COleSafeArray* self) {
            VariantClear((tagVARIANT*)self);
        }

        internal unsafe static void zcv(COleSafeArray* self) {
            VariantClear((tagVARIANT*)self);
        }

        internal unsafe static COleSafeArray* COleSafeArray_Construct(COleSafeArray* self) {
            // After the safe-array setup, the first 16 bits of the variant, its type tag, are set
            // to zero, which is VT_EMPTY.
            AfxSafeArrayInit(self);
            *(short*)self = 0;
            return self;
        }

        internal unsafe static COleVariant* COleVariant_Construct(COleVariant* self, sbyte* lpszSrc) {
            *(short*)self = 0;
            // The type tag was set to zero just above, so the assignment starts from an empty
            // variant and does not treat uninitialized memory as an old value.
            COleVariant_Assign(self, lpszSrc);
            return self;
        }

        internal unsafe static void zcy(COleVariant* self) {
            VariantClear((tagVARIANT*)self);
        }

        internal unsafe static int DC_GetTextMetrics(CDC* self, tagTEXTMETRICA* lpMetrics) {
            // A CDC keeps its output device context handle at byte offset 8. The metrics are
            // written into lpMetrics, and the call's nonzero-on-success result is returned.
            return GetTextMetricsA(*(HDC__**)((byte*)self + 8), lpMetrics);
        }

        internal unsafe static int zda(CDC* self, tagTEXTMETRICA* lpMetrics) {
            return GetTextMetricsA(*(HDC__**)((byte*)self + 8), lpMetrics);
        }

        internal unsafe static int GetTextMetrics(HDC__* hdc, tagTEXTMETRICA* lptm) {
            return GetTextMetricsA(hdc, lptm);
        }

        internal unsafe static CWaitCursor* CWaitCursor_Construct(CWaitCursor* self) {
            // Reads the value at byte offset 4 of the module state returned by AfxGetModuleState
            // and passes it to CWinApp_BeginWaitCursor. Nothing is stored in the cursor object
            // itself.
            CWinApp_BeginWaitCursor(*(HINSTANCE__**)((byte*)AfxGetModuleState() + 4));
            return self;
        }

        internal unsafe static bool ImageListReplaceIcon_IsNull(CComCtlWrapper.ImageList_ReplaceIcon_Type* self) {
            // True only when the first 32-bit value in the wrapper is zero.
            return *(int*)self == 0;
        }

        internal unsafe static void CWaitDownload_DoDataExchange(CWaitDownload* self, CDataExchange* pDX) {
            // Binds controls 1101, 3 and 1116 to the embedded objects at offsets 220, 332 and 416.
            // It then exchanges the text of control 1157 with the string at offset 500: on load
            // the string fills the control, and on save the control fills the string.
            DDX_Control(pDX, 1101, (CWnd*)((byte*)self + 220));
            DDX_Control(pDX, 3, (CWnd*)((byte*)self + 332));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)self + 416));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)self + 500));
        }

        internal unsafe static AFX_MSGMAP* CWaitDownload_GetMessageMap(CWaitDownload* self) {
            return CWaitDownload_GetThisMessageMap();
        }

        internal unsafe static int CWaitDownload_OnInitDialog(CWaitDownload* self) {
            // Base setup runs first, so controls exist and are bound before the caption is set
            // from the string at offset 132. Returning 1 lets the dialog manager put focus on the
            // first control.
            CDialog_OnInitDialog((CDialog*)self);
            CWnd_SetWindowText((CWnd*)self, (ATL.CString*)((byte*)self + 132));
            return 1;
        }

        internal unsafe static void WaitDumping_DoDataExchange(WaitDumping* self, CDataExchange* pDX) {
            // Binds controls 1000, 1116 and 1 to the objects at offsets 128, 312 and 396, and
            // exchanges the text of control 1157 with the string at offset 480.
            DDX_Control(pDX, 1000, (CWnd*)((byte*)self + 128));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)self + 312));
            DDX_Control(pDX, 1, (CWnd*)((byte*)self + 396));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)self + 480));
        }

        internal unsafe static AFX_MSGMAP* WaitDumping_GetMessageMap(WaitDumping* self) {
            return WaitDumping_GetThisMessageMap();
        }

        internal unsafe static int WaitDumping_OnInitDialog(WaitDumping* self) {
            // Base dialog setup runs before zgc is called with 0, and 1 is returned so default
            // focus handling applies.
            CDialog_OnInitDialog((CDialog*)self);
            zgc(self, 0);
            return 1;
        }

        internal unsafe static void zgf(WaitDumping* self) {
            zgh(self);
        }

        internal unsafe static void CWaitExportingToExcelDlg_DoDataExchange(CWaitExportingToExcelDlg* self, CDataExchange* pDX) {
        }

        internal unsafe static AFX_MSGMAP* CWaitExportingToExcelDlg_GetMessageMap(CWaitExportingToExcelDlg* self) {
            return CWaitExportingToExcelDlg_GetThisMessageMap();
        }

        internal unsafe static CRuntimeClass* zio() {
            return aawk();
        }

        internal unsafe static void CWaitMergeM_DoDataExchange(CWaitMergeM* self, CDataExchange* pDX) {
            // Four controls are bound here and no text is exchanged, unlike the download, dumping
            // and upload dialogs.
            DDX_Control(pDX, 1116, (CWnd*)((byte*)self + 116));
            DDX_Control(pDX, 1157, (CWnd*)((byte*)self + 208));
            DDX_Control(pDX, 1370, (CWnd*)((byte*)self + 292));
            DDX_Control(pDX, 1101, (CWnd*)((byte*)self + 376));
        }

        internal unsafe static AFX_MSGMAP* CWaitMergeM_GetMessageMap(CWaitMergeM* self) {
            return CWaitMergeM_GetThisMessageMap();
        }

        internal unsafe static void CWaitUpload_DoDataExchange(CWaitUpload* self, CDataExchange* pDX) {
            // Same control IDs and order as CWaitDownload, with each member 8 bytes further into
            // the object.
            DDX_Control(pDX, 1101, (CWnd*)((byte*)self + 228));
            DDX_Control(pDX, 3, (CWnd*)((byte*)self + 340));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)self + 424));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)self + 508));
        }

        internal unsafe static AFX_MSGMAP* CWaitUpload_GetMessageMap(CWaitUpload* self) {
            return CWaitUpload_GetThisMessageMap();
        }

        internal unsafe static int CWaitUpload_OnInitDialog(CWaitUpload* self) {
            // The caption is taken from the string at offset 136.
            CDialog_OnInitDialog((CDialog*)self);
            CWnd_SetWindowText((CWnd*)self, (ATL.CString*)((byte*)self + 136));
            return 1;
        }

        internal unsafe static void CWaitUpload_OnTimer(CWaitUpload* self, uint nIDEvent) {
            // Timer 4 uses the counter at offset 116. On odd counts, and only while the value at
            // offset 336 is zero, the object at offset 228 is pinged with 100. The counter goes
            // back to 0 once it passes 10000, so it never overflows.
            if (nIDEvent == 4U) {
                if (*(int*)((byte*)self + 116) % 2 != 0 && *(int*)((byte*)self + 336) == 0)
                    Led_Ping((CLed*)((byte*)self + 228), 100U);
                ++*(int*)((byte*)self + 116);
                if (*(int*)((byte*)self + 116) > 10000)
                    *(int*)((byte*)self + 116) = 0;
            } else if (nIDEvent == 7U) {
                // Timer 7 keeps its own counter at offset 128 and uses the same odd-count ping
                // test.
                if (*(int*)((byte*)self + 128) % 2 != 0 && *(int*)((byte*)self + 336) == 0)
                    Led_Ping((CLed*)((byte*)self + 228), 100U);
                // The test uses the value before the increment. Starting from 0, seven ticks just
                // advance the counter to 7, and the eighth finds 7, resets to 0 and enables the
                // control at offset 340, the one bound to ID 3.
                int oldTicks = *(int*)((byte*)self + 128);
                ++*(int*)((byte*)self + 128);
                if (oldTicks > 6) {
                    *(int*)((byte*)self + 128) = 0;
                    CWnd_EnableWindow((CWnd*)((byte*)self + 340), 1);
                }
            }
            // Every timer ID, handled here or not, ends with default processing of the current
            // message.
            CWnd_Default((CWnd*)self);
        }

        internal unsafe static void CWaitUpload_OnShowWindow(CWaitUpload* self, int bShow, uint nStatus) {
            CWnd_Default((CWnd*)self);
        }

        internal unsafe static double Coordinates_GetX1(CCoordinates* self) {
            // Field layout is x1 at offset 0, x2 at 8, v1 at 16 and v2 at 24, with the slope at 32
            // set by Coordinates_Construct.
            return *(double*)self;
        }

        internal unsafe static double Coordinates_GetX2(CCoordinates* self) {
            return *(double*)((byte*)self + 8);
        }

        internal unsafe static double Coordinates_GetV1(CCoordinates* self) {
            return *(double*)((byte*)self + 16);
        }

        internal unsafe static double Coordinates_GetV2(CCoordinates* self) {
            return *(double*)((byte*)self + 24);
        }

        /// <summary>
        /// Converts a v value back to x as (value - v1) / slope + x1. When x1 equals x2, or v1
        /// equals v2, the slope is 0, so x1 is returned to avoid dividing by zero. Example: x 0..10
        /// mapped to v 100..200 gives a slope of 10, so v 150 becomes x 5.
        /// </summary>
        internal unsafe static double Coordinates_ConvertBack(CCoordinates* self, double value) {
            if (*(double*)((byte*)self + 32) == 0.0) {
                return *(double*)self;
            }
            return (value - *(double*)((byte*)self + 16)) / *(double*)((byte*)self + 32) + *(double*)self;
        }

        internal static int IsBetween(double value, double mx1, double mx2) {
            // Returns 1 when value lies inside the two bounds, inclusive, in either order. With
            // mx1 < mx2 the first test applies; otherwise the second treats mx2 as the low end, so
            // IsBetween(5, 10, 0) returns 1, and equal bounds match only that exact value.
            if ((mx1 < mx2 && value >= mx1 && value <= mx2) || (value >= mx2 && value <= mx1)) {
                return 1;
            }
            return 0;
        }

        internal unsafe static CCoordinates* Coordinates_Construct(CCoordinates* self, double _x1, double _x2, double _v1, double _v2) {
            *(double*)self = _x1;
            *(double*)((byte*)self + 8) = _x2;
            *(double*)((byte*)self + 16) = _v1;
            *(double*)((byte*)self + 24) = _v2;
            // The slope is dv / dx, so x 2 to 6 mapped to v 0 to 8 gives 8 / 4 = 2. Equal x bounds
            // store 0 instead of dividing by zero, and ConvertBack checks for that 0.
            if (_x1 != _x2)
                *(double*)((byte*)self + 32) = (_v2 - _v1) / (_x2 - _x1);
            else
                *(double*)((byte*)self + 32) = 0.0;
            return self;
        }

        internal static int GetPowerOfTen(double value) {
            int result = 0;
            // Zero returns 0, since its logarithm is undefined.
            if (value != 0.0) {
                double magnitude = Math.Abs(value);
                // For magnitudes of 1 or more, the base-10 log is truncated, so 250 gives 2 and
                // 9.9 gives 0. Below 1 the log is negative: its absolute value plus 1 is truncated
                // and negated, so 0.05 (log about -1.30) gives -(int)2.30 = -2.
                if (magnitude >= 1.0)
                    result = (int)(Math.Log(magnitude) / Math.Log(10.0));
                else
                    result = -(int)(Math.Abs(Math.Log(magnitude)) / Math.Log(10.0) + 1.0);
            }

            return result;
        }

        internal unsafe static double Coordinates_GetScaleStep(CCoordinates* self, int NMax, double mv1, double mv2) {
            // Scale step search: the candidate steps go 0.1, 0.2, 0.5, 1, 2, 5, then back to 0.1
            // with the multiplier raised tenfold, so the sequence is 0.1, 0.2, 0.5, 1,
            // 2, 5, 1, 2, 5, 10, 20, 50, 10 and so on. The first candidate that is at least the
            // span divided by NMax is returned. Example: mv1 = 0, mv2 = 37, NMax = 10 gives 3.7 per
            // division, so the result is 5.
            double result = (double)0.1f;
            // With NMax of 0 the search is skipped and the first candidate, 0.1 stored as float
            // and widened, is returned.
            if (NMax != 0) {
                // The span per division uses an absolute value, so mv1 and mv2 may come in either
                // order.
                double perDivision = Math.Abs(mv1 - mv2) / NMax;
                double step = (double)0.1f;
                int multiplier = 1;
                // The loop stops at the first result not below perDivision, so a span of 0.1 or
                // less per division keeps the starting value.
                while (perDivision > result) {
                    // The case label comes from the current step. 0.1 maps to 0, 0.2 to 1, 0.5
                    // to 4, 1 to 9, 2 to 19 and 5 to 49. The 0.1 and 0.2 values are stored as
                    // float and then widened, so the truncation has to land exactly on these
                    // labels for the loop to advance. If no case matches, result never changes and
                    // the loop does not end.
                    switch (-1 - (int)(step * -10.0)) {
                        case 0:
                            step = (double)0.2f;
                            result = multiplier * (double)0.2f;
                            break;
                        case 1:
                            step = 0.5;
                            result = multiplier * 0.5;
                            break;
                        case 4:
                            step = 1.0;
                            result = multiplier;
                            break;
                        case 9:
                            step = 2.0;
                            result = multiplier * 2.0;
                            break;
                        case 19:
                            step = 5.0;
                            result = multiplier * 5.0;
                            break;
                        // After 5 the step wraps to 0.1 times the new multiplier, which is ten
                        // times the old one. The result is then equal to the earlier step 1 times
                        // the old multiplier, so one more pass is needed before the value grows
                        // again.
                        case 49:
                            step = (double)0.1f;
                            multiplier *= 10;
                            result = multiplier * (double)0.1f;
                            break;
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Offsets 4, 8 and 12 hold the first element, one past the last element and one past the
        /// end of storage. Zero in all three marks an empty vector with no buffer.
        /// </summary>
        internal unsafe static std.DoubleVector* DoubleVector_Construct(std.DoubleVector* self) {
            *(int*)((byte*)self + 4) = 0;
            *(int*)((byte*)self + 8) = 0;
            *(int*)((byte*)self + 12) = 0;
            return self;
        }

        internal unsafe static void DoubleVector_Destruct(std.DoubleVector* self) {
            // Frees the buffer only if one exists, then zeroes the three pointers so the vector
            // reads as empty afterwards.
            uint storage = *(uint*)((byte*)self + 4);
            if (storage != 0U)
                delete(storage);
            *(int*)((byte*)self + 4) = 0;
            *(int*)((byte*)self + 8) = 0;
            *(int*)((byte*)self + 12) = 0;
        }

        internal unsafe static uint DoubleVector_GetSize(std.DoubleVector* self) {
            uint first = *(uint*)((byte*)self + 4);
            int count;
            // A null first pointer means there is no buffer, which gives 0. Otherwise the byte gap
            // from first to last is shifted right by 3 to count 8-byte doubles: first 0x1000 and
            // last 0x1028 give 40 bytes, which is 5 elements.
            if (first == 0U)
                count = 0;
            else
                count = *(int*)((byte*)self + 8) - (int)first >> 3;
            return (uint)count;
        }

        internal unsafe static uint DoubleVector_Capacity(std.DoubleVector* self) {
            uint first = *(uint*)((byte*)self + 4);
            int count;
            // Same calculation as the size, but measured up to the end-of-storage pointer at
            // offset 12.
            if (first == 0U)
                count = 0;
            else
                count = *(int*)((byte*)self + 12) - (int)first >> 3;
            return (uint)count;
        }

        internal unsafe static std.DoubleIterator* DoubleVector_Begin(std.DoubleVector* self, std.DoubleIterator* result) {
            // The iterator's container slot is zeroed first, and _invalid_parameter_noinfo is
            // called if first lies past last. The iterator then records the vector at offset 0 and
            // the first pointer at offset 4.
            double* it = *(double**)((byte*)self + 4);
            *(int*)result = 0;
            if ((uint)it > *(uint*)((byte*)self + 8))
                _invalid_parameter_noinfo();
            *(std.DoubleVector**)result = self;
            *(double**)((byte*)result + 4) = it;
            return result;
        }

        internal unsafe static std.DoubleIterator* DoubleVector_End(std.DoubleVector* self, std.DoubleIterator* result) {
            // Built like Begin, but pointing at the last pointer, one past the final element, with
            // the same first-not-after-last check.
            double* last = *(double**)((byte*)self + 8);
            *(int*)result = 0;
            if (*(uint*)((byte*)self + 4) > (uint)last)
                _invalid_parameter_noinfo();
            *(std.DoubleVector**)result = self;
            *(double**)((byte*)result + 4) = last;
            return result;
        }

        internal unsafe static bool DoubleVector_Buy(std.DoubleVector* self, uint _Capacity) {
            *(int*)((byte*)self + 4) = 0;
            *(int*)((byte*)self + 8) = 0;
            *(int*)((byte*)self + 12) = 0;
            bool result;
            // The pointers are zeroed before any allocation, so a zero request leaves an empty
            // vector and returns false without allocating.
            if (_Capacity == 0U)
                result = false;
            else {
                // 0x1FFFFFFF is the largest count whose byte size (times 8 = 0xFFFFFFF8) still
                // fits in 32 bits. Larger requests go to DoubleVector_Xlen.
                if (_Capacity > 0x1FFFFFFFU)
                    DoubleVector_Xlen();
                // A new buffer starts with size 0 and the requested capacity: first and last both
                // point at it, and the end pointer sits _Capacity doubles further on.
                double* buffer = DoubleAllocator_Allocate((std.DoubleAllocator*)self, _Capacity);
                *(double**)((byte*)self + 4) = buffer;
                *(double**)((byte*)self + 8) = buffer;
                *(int*)((byte*)self + 12) = (int)(buffer + _Capacity);
                result = true;
            }

            return result;
        }

        internal unsafe static void DoubleVector_Tidy(std.DoubleVector* self) {
            // Releases storage the same way as DoubleVector_Destruct.
            uint storage = *(uint*)((byte*)self + 4);
            if (storage != 0U)
                delete(storage);
            *(int*)((byte*)self + 4) = 0;
            *(int*)((byte*)self + 8) = 0;
            *(int*)((byte*)self + 12) = 0;
        }

        internal unsafe static double* DoubleVector_Ufill(std.DoubleVector* self, double* _Ptr, uint _Count, double* _Val) {
            uint remaining = _Count;
            double* dest;
            // Writes *_Val into _Count consecutive slots. A count of 0 writes nothing.
            for (dest = _Ptr; remaining > 0U; --remaining) {
                *dest = *(double*)_Val;
                ++dest;
            }

            // The returned pointer is one past the last slot written, that is _Ptr plus _Count * 8
            // bytes.
            return (double*)((byte*)_Ptr + _Count * 8U);
        }

        internal unsafe static std.DoubleVectorVal* DoubleVectorVal_Construct(std.DoubleVectorVal* self, std.DoubleAllocator* _Al) {
            return self;
        }

        internal unsafe static std.DoubleAllocator* DoubleAllocator_Construct(std.DoubleAllocator* self) {
            return self;
        }

        internal unsafe static std.DoubleAllocator* DoubleAllocator_Construct(std.DoubleAllocator* self, std.DoubleAllocator* source) {
            return self;
        }

        internal unsafe static uint DoubleVector_MaxSize(std.DoubleVector* self) {
            // Matches the limit checked in DoubleVector_Buy.
            return 0x1fffffff;
        }

        /// <summary>
        /// The body is empty, so the range is left untouched.
        /// </summary>
        internal unsafe static void DoubleVector_Destroy(std.DoubleVector* self, double* _First, double* _Last) {
        }

        internal unsafe static void DoubleAllocator_Deallocate(std.DoubleAllocator* self, double* _Ptr, uint count) {
            // The count is not used, and the block is freed through delete as a whole.
            delete((void*)_Ptr);
        }

        internal unsafe static std.DoubleIterator* DoubleIterator_Construct(std.DoubleIterator* self, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)self = 0;
            // A pointer is accepted only within first to last of its container, inclusive, so
            // one-past-the-end is allowed. A null container, or a pointer outside that range,
            // calls _invalid_parameter_noinfo.
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)self = _Pvector;
            *(double**)((byte*)self + 4) = _Ptr;
            return self;
        }

        internal unsafe static int DoubleIterator_Difference(std.DoubleIterator* self, std.DoubleConstIterator* _Right) {
            uint container = *(uint*)self;
            // Both iterators must belong to the same non-null container. The byte gap is shifted
            // right by 3, so pointers 0x1030 and 0x1010 give 32 bytes, a difference of 4. A
            // negative gap keeps its sign because the shift is arithmetic on int.
            if (container == 0U || container != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)self + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static uint DoubleAllocator_MaxSize(std.DoubleAllocator* self) {
            return 0x1fffffff;
        }

        internal unsafe static std.DoubleConstIterator* DoubleConstIterator_Construct(std.DoubleConstIterator* self, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)self = 0;
            // Applies the same range check as the non-const iterator constructor.
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)self = _Pvector;
            *(double**)((byte*)self + 4) = _Ptr;
            return self;
        }

        internal unsafe static int DoubleConstIterator_Difference(std.DoubleConstIterator* self, std.DoubleConstIterator* _Right) {
            uint container = *(uint*)self;
            if (container == 0U || container != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)self + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static std.xn* IteratorBase_Construct(std.xn* self) {
            *(int*)self = 0;
            return self;
        }

        internal unsafe static void _Uninitialized_fill_n(double* _First, uint _Count, double* _Val, std.DoubleAllocator* _Al) {
            // Runs the same fill loop as DoubleVector_Ufill, but returns nothing.
            uint remaining = _Count;
            double* dest;
            for (dest = _First; remaining > 0U; --remaining) {
                *dest = *(double*)_Val;
                ++dest;
            }
        }

        internal unsafe static void _Destroy_range(double* _First, double* _Last, std.DoubleAllocator* _Al) {
        }

        internal unsafe static double* DoubleVector_Umove(std.DoubleVector* self, double* _First, double* _Last, double* _Ptr) {
            // The element count comes from the byte gap. The copy is a single memmove_s, which
            // copes with overlapping source and destination, and the return value is one past the
            // last element written.
            uint count = (uint)((byte*)_Last - (byte*)_First >> 3);
            int bytes = (int)count * 8;
            byte* result = (byte*)_Ptr + bytes;
            if (count > 0U)
                memmove_s(_Ptr, (uint)bytes, _First, (uint)bytes);
            return (double*)result;
        }

        internal unsafe static void fill(double* _First, double* _Last, double* _Val) {
            double* dest = _First;
            // Writes *_Val into each slot from _First up to but not including _Last. Equal
            // pointers write nothing.
            if (_First != _Last) {
                do {
                    *dest = *(double*)_Val;
                    ++dest;
                }
                while (dest != _Last);
            }
        }

        internal unsafe static double* copy_backward(double* _First, double* _Last, double* _Dest) {
            // Copies the block so that it ends at _Dest. With 3 elements the copy starts 24 bytes
            // before _Dest, and that start address is returned.
            int count = (int)((byte*)_Last - (byte*)_First >> 3);
            int bytes = count * 8;
            double* result = (double*)((byte*)_Dest - bytes);
            if (count > 0)
                memmove_s(result, (uint)bytes, _First, (uint)bytes);
            return result;
        }

        internal unsafe static std._Scalar_ptr_iterator_tag _Ptr_cat(double** first, double** last) {
            return default(std._Scalar_ptr_iterator_tag);
        }

        internal unsafe static void _Uninit_fill_n(double* _First, uint _Count, double* _Val, std.DoubleAllocator* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            uint remaining = _Count;
            double* dest;
            for (dest = _First; remaining > 0U; --remaining) {
                *dest = *(double*)_Val;
                ++dest;
            }
        }

        internal unsafe static void _Destroy_range(double* _First, double* _Last, std.DoubleAllocator* _Al, std._Scalar_ptr_iterator_tag ptrCategory) {
        }

        internal unsafe static double* _Uninitialized_copy(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al) {
            uint count = (uint)((byte*)_Last - (byte*)_First >> 3);
            int bytes = (int)count * 8;
            byte* result = (byte*)_Dest + bytes;
            if (count > 0U)
                memmove_s(_Dest, (uint)bytes, _First, (uint)bytes);
            return (double*)result;
        }

        /// <summary>
        /// Unwraps a plain pointer-to-pointer by dereferencing it once.
        /// </summary>
        internal unsafe static double* _Checked_base(double** _It) {
            return *_It;
        }

        internal unsafe static void _Fill(double* _First, double* _Last, double* _Val) {
            if (_First != _Last) {
                do {
                    *_First = *(double*)_Val;
                    ++_First;
                }
                while (_First != _Last);
            }
        }

        internal unsafe static std.random_access_iterator_tag* _Iter_random(std.random_access_iterator_tag* tag, double** first, double** last) {
            return tag;
        }

        internal unsafe static std._Undefined_move_tag _Move_cat(double** iterator) {
            return default(std._Undefined_move_tag);
        }

        internal unsafe static double* _Copy_backward_opt(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag _First_dest_cat, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            int count = (int)((byte*)_Last - (byte*)_First >> 3);
            int bytes = count * 8;
            double* result = (double*)((byte*)_Dest - bytes);
            if (count > 0)
                memmove_s(result, (uint)bytes, _First, (uint)bytes);
            return result;
        }

        internal unsafe static void fill_n(double* _First, uint _Count, double* _Val) {
            uint remaining = _Count;
            double* dest;
            for (dest = _First; remaining > 0U; --remaining) {
                *dest = *(double*)_Val;
                ++dest;
            }
        }

        internal unsafe static double* _Uninit_move(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            // Same count-and-memmove_s copy as _Uninitialized_copy. The move and checked tags are
            // not read.
            uint count = (uint)((byte*)_Last - (byte*)_First >> 3);
            int bytes = (int)count * 8;
            byte* result = (byte*)_Dest + bytes;
            if (count > 0U)
                memmove_s(_Dest, (uint)bytes, _First, (uint)bytes);
            return (double*)result;
        }

        internal unsafe static double* _Checked_base(double** _It, std._Unchanged_checked_iterator_base_type_tag tag) {
            return *_It;
        }

        /// <summary>
        /// Identical to the other _Copy_backward_opt overload; only the type of the second tag
        /// differs.
        /// </summary>
        internal unsafe static double* _Copy_backward_opt(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag destCategory, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            int count = (int)((byte*)_Last - (byte*)_First >> 3);
            int bytes = count * 8;
            double* result = (double*)((byte*)_Dest - bytes);
            if (count > 0)
                memmove_s(result, (uint)bytes, _First, (uint)bytes);
            return result;
        }

        internal unsafe static std.random_access_iterator_tag* _Iter_cat(std.random_access_iterator_tag* tag, double** iterator) {
            return tag;
        }

        internal unsafe static void _Fill_n(double* _First, uint _Count, double* _Val, std.random_access_iterator_tag destCategory, std._Range_checked_iterator_tag checkedTag) {
            uint remaining = _Count;
            double* dest;
            for (dest = _First; remaining > 0U; --remaining) {
                *dest = *(double*)_Val;
                ++dest;
            }
        }

        internal unsafe static double* _Uninitialized_move(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al) {
            uint count = (uint)((byte*)_Last - (byte*)_First >> 3);
            int bytes = (int)count * 8;
            byte* result = (byte*)_Dest + bytes;
            if (count > 0U)
                memmove_s(_Dest, (uint)bytes, _First, (uint)bytes);
            return (double*)result;
        }

        internal unsafe static void _Fill_n(double* _First, uint _Count, double* _Val, std._Range_checked_iterator_tag checkedTag) {
            // The count check guards the do-while, which would otherwise write once before testing
            // the count.
            if (_Count != 0U) {
                uint remaining = _Count;
                double* dest = _First;
                do {
                    *dest = *(double*)_Val;
                    ++dest;
                    --remaining;
                }
                while (remaining != 0U);
            }
        }

        internal unsafe static double* _Uninit_copy(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            uint count = (uint)((byte*)_Last - (byte*)_First >> 3);
            int bytes = (int)count * 8;
            byte* result = (byte*)_Dest + bytes;
            if (count > 0U)
                memmove_s(_Dest, (uint)bytes, _First, (uint)bytes);
            return (double*)result;
        }

        internal unsafe static void OffScreen_Destruct(FOffScreen* self) {
            // zmx runs before the pointer at offset 12 is freed.
            zmx(self);
            delete(*(uint*)((byte*)self + 12));
        }

        internal unsafe static HDC__* OffScreen_GetHDC(FOffScreen* self) {
            // The value at offset 0 works as a ready flag. While it is zero, null is returned
            // instead of the handle at offset 16.
            if (*(int*)self != 0)
                return *(HDC__**)((byte*)self + 16);
            return null;
        }

        internal unsafe static CDC* OffScreen_GetDC(FOffScreen* self) {
            // Uses the same flag check and returns the CDC pointer kept at offset 20.
            if (*(int*)self != 0)
                return *(CDC**)((byte*)self + 20);
            return null;
        }

        /// <summary>
        /// Draws a plus sign of arm length size centered on (x, y). The center pixel is set twice.
        /// No clipping is done here, so any range checking depends on OffScreen_SetPixel.
        /// </summary>
        internal unsafe static void OffScreen_DrawPlus(FOffScreen* self, int x, int y, int size, byte color) {
            // Nothing is drawn while the flag at offset 0 is zero. Each loop makes 2 * size + 1
            // calls, so size 2 at (10, 10) sets y 8 through 12 at x 10, then x 8 through 12 at y
            // 10, ten calls in all. A negative size draws nothing.
            if (*(int*)self != 0) {
                int i;
                for (i = y - size; i <= y + size; ++i) {
                    OffScreen_SetPixel(self, x, i, color);
                }

                int j;
                for (j = x - size; j <= x + size; ++j) {
                    OffScreen_SetPixel(self, j, y, color);
                }
            }
        }

        internal unsafe static void GraphBaseClass_AppendMenuItems(CGraphBaseClass* self, CMenu* menu) {
        }

        internal unsafe static void znj(CGraphBaseClass* self, uint command_id) {
        }

        internal unsafe static void znk(CGraphBaseClass* self, CPropertySheet* prop_sheet) {
        }

        internal unsafe static void znl(CGraphBaseClass* self, uint dialog_status) {
        }

        internal unsafe static uint GraphProps_GetColor(CGraphProps* self) {
            // The fields sit at fixed offsets: color at 84, the title string at 88, the visible
            // flag at 92 and the index at 96.
            return *(uint*)((byte*)self + 84);
        }

        internal unsafe static sbyte* GraphProps_GetTitle(CGraphProps* self) {
            // Returns the title string's own character buffer rather than a copy.
            return CSimpleString_GetString((ATL.CSimpleString*)((byte*)self + 88));
        }

        internal unsafe static void GraphProps_SetTitle(CGraphProps* self, sbyte* newTitle) {
            CString_Assign((ATL.CString*)((byte*)self + 88), newTitle);
        }

        internal unsafe static int GraphProps_IsVisible(CGraphProps* self) {
            return *(int*)((byte*)self + 92);
        }

        internal unsafe static void GraphProps_SetVisible(CGraphProps* self, int bVisibleFlag) {
            *(int*)((byte*)self + 92) = bVisibleFlag;
        }

        internal unsafe static void GraphProps_SetIndex(CGraphProps* self, int _index) {
            *(int*)((byte*)self + 96) = _index;
        }

        internal unsafe static CObject* CAxisPropertyPage_CreateObject() {
            // Raw memory of 160 bytes is allocated first and constructed in place. A null
            // allocation skips construction and returns null.
            CAxisPropertyPage* pData = (CAxisPropertyPage*)@new(160U);

            bool constructed = false;
            CAxisPropertyPage* result;
            try {
                if (pData != null) {
                    result = CAxisPropertyPage_Construct(pData);
                }
                else
                    result = null;
                // The flag is set only after construction returns. If CAxisPropertyPage_Construct
                // throws, the finally block frees the raw memory through the unwind helper and the
                // exception continues.
                constructed = true;
            } finally {
                if (!constructed) {
                    ___CxxCallUnwindDelDtor(&LoggerClient.Module1.CObject_Delete, pData);
                }
            }

            return (CObject*)result;
        }

        internal unsafe static CRuntimeClass* CAxisPropertyPage_GetBaseClass() {
            // Reports the property page runtime class as the base class.
            return CPropertyPage_GetThisClass();
        }

        internal unsafe static void CAxisPropertyPage_DoDataExchange(CAxisPropertyPage* self, CDataExchange* pDX) {
            int* firstNumber = (int*)((byte*)self + 136);
            // Each number is exchanged first and then validated, so on save DDV_MinMaxLong checks
            // the value just read. Values outside 0 to 10 are rejected.
            DDX_Text(pDX, 1027, firstNumber);
            DDV_MinMaxLong(pDX, *firstNumber, 0, 10);

            // The strings at offsets 140 and 144 go with controls 1018 and 1020. The second number
            // and its strings follow the same pattern at offsets 148, 152 and 156.
            DDX_Text(pDX, 1018, (ATL.CString*)((byte*)self + 140));
            DDX_Text(pDX, 1020, (ATL.CString*)((byte*)self + 144));

            int* secondNumber = (int*)((byte*)self + 148);
            DDX_Text(pDX, 1028, secondNumber);
            DDV_MinMaxLong(pDX, *secondNumber, 0, 10);

            DDX_Text(pDX, 1021, (ATL.CString*)((byte*)self + 152));
            DDX_Text(pDX, 1022, (ATL.CString*)((byte*)self + 156));
        }

        internal unsafe static AFX_MSGMAP* CAxisPropertyPage_GetMessageMap(CAxisPropertyPage* self) {
            return CAxisPropertyPage_GetThisMessageMap();
        }
    }
}
