using System;

namespace HD32MTLoggerClient {
    internal partial class Module1
    {
        internal unsafe static ATL.CString* _Checked_base(std.StringIterator* _It, std._Different_checked_iterator_base_type_tag tag) {
            return *(ATL.CString**)((byte*)_It + 4);
        }

        internal unsafe static ATL.CString* _Checked_base(std.StringIterator* b) {
            return *(ATL.CString**)((byte*)b + 4);
        }

        internal unsafe static int CListCtrl_FindItem(CListCtrl* b, tagLVFINDINFOA* pFindInfo, int nStart) {
            // LVM_FINDITEMA (4109). Searching starts after nStart, and -1 searches from the first
            // item.
            return SendMessageA(*(HWND__**)((byte*)b + 32), 4109U, (uint)nStart, pFindInfo);
        }

        internal unsafe static void CWnd_SetRedraw(CWnd* b, int bRedraw) {
            // WM_SETREDRAW (11) turns repainting on or off without invalidating the window.
            SendMessageA(*(HWND__**)((byte*)b + 32), 11U, (uint)bRedraw, 0);
        }

        internal unsafe static _Application* Application_Construct(_Application* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static _Worksheet* Worksheet_Construct(_Worksheet* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        /// <summary>
        /// The pass-through 1 asks the driver to release pDispatch when the wrapper is cleared, so
        /// the wrapper takes over that reference.
        /// </summary>
        internal unsafe static _Worksheet* Worksheet_Construct(_Worksheet* b, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static _Workbook* Workbook_Construct(_Workbook* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static _Workbook* Workbook_Construct(_Workbook* b, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Workbooks* Workbooks_Construct(Workbooks* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Workbooks* Workbooks_Construct(Workbooks* b, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Range* Range_Construct(Range* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Range* Range_Construct(Range* b, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Worksheets* Worksheets_Construct(Worksheets* b) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Worksheets* Worksheets_Construct(Worksheets* b, IDispatch* pDispatch) {
            COleDispatchDriver_Construct((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static void CViewFileDlg_DoDataExchange(CViewFileDlg* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1104, (CWnd*)((byte*)b + 12060));
        }

        internal unsafe static AFX_MSGMAP* CViewFileDlg_GetMessageMap(CViewFileDlg* b) {
            return CViewFileDlg_GetThisMessageMap();
        }

        internal unsafe static void CViewFileDlg_OnListClick(CViewFileDlg* b, tagNMHDR* pNMHDR, int* pResult) {
            HWND__* c = *(HWND__**)((byte*)b + 12092);
            *(int*)((byte*)b + 156) = SendMessageA(c, 4108U, uint.MaxValue, 2);
            InvalidateRect(*(HWND__**)((byte*)b + 12092), 0, 1);
            *pResult = 0;
        }

        internal unsafe static void Application_Destruct(_Application* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static void Workbook_Destruct(_Workbook* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static void Workbooks_Destruct(Workbooks* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static void Worksheets_Destruct(Worksheets* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static void Worksheet_Destruct(_Worksheet* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static void Range_Destruct(Range* b) {
            COleDispatchDriver_ReleaseDispatch((COleDispatchDriver*)b);
        }

        internal unsafe static Workbooks* Workbooks_Assign(Workbooks* b, Workbooks* c) {
            // Assignment between dispatch wrappers is delegated to COleDispatchDriver_Assign, and b
            // is returned so assignments can be chained.
            COleDispatchDriver_Assign((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static _Workbook* Workbook_Assign(_Workbook* b, _Workbook* c) {
            COleDispatchDriver_Assign((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static Worksheets* Worksheets_Assign(Worksheets* b, Worksheets* c) {
            COleDispatchDriver_Assign((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static _Worksheet* Worksheet_Assign(_Worksheet* b, _Worksheet* c) {
            COleDispatchDriver_Assign((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static Range* Range_Assign(Range* b, Range* c) {
            COleDispatchDriver_Assign((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static void zcl(CViewFileDlg* b) {
            zbz(b);
        }

        internal unsafe static void zcm(CViewFileDlg* b) {
        }

        internal unsafe static int DataItemArray_GetSize(DataItemArray* b) {
            return *(int*)((byte*)b + 8);
        }

        internal unsafe static void DataItemArray_RemoveAll(DataItemArray* b) {
            DataItemArray_SetSize(b, 0, -1);
        }

        internal unsafe static CDataItem* DataItemArray_ElementAt(DataItemArray* b, int nIndex) {
            // Bounds-checked element access. Each element is 0x4C (76) bytes from the base pointer
            // at offset 4, and the count is at offset 8. An index that is negative or too large
            // throws, so the null return after the throw is never used by a caller.
            if (nIndex >= 0 && nIndex < *(int*)((byte*)b + 8))
                return (CDataItem*)(nIndex * 0x4c + *(int*)((byte*)b + 4));
            AfxThrowInvalidArgException();
            return null;
        }

        internal unsafe static CDataItem* DataItemArray_GetAt(DataItemArray* b, int nIndex) {
            if (nIndex >= 0 && nIndex < *(int*)((byte*)b + 8))
                return (CDataItem*)(nIndex * 0x4c + *(int*)((byte*)b + 4));
            AfxThrowInvalidArgException();
            return null;
        }

        internal unsafe static void zcu(COleSafeArray* b) {
            VariantClear((tagVARIANT*)b);
        }

        internal unsafe static void zcv(COleSafeArray* b) {
            VariantClear((tagVARIANT*)b);
        }

        internal unsafe static COleSafeArray* COleSafeArray_Construct(COleSafeArray* b) {
            // After the safe-array init, the first short (the variant type) is set to 0 so the new
            // object starts out empty.
            AfxSafeArrayInit(b);
            *(short*)b = 0;
            return b;
        }

        internal unsafe static COleVariant* COleVariant_Construct(COleVariant* b, sbyte* lpszSrc) {
            *(short*)b = 0;
            COleVariant_Assign(b, lpszSrc);
            return b;
        }

        internal unsafe static void zcy(COleVariant* b) {
            VariantClear((tagVARIANT*)b);
        }

        internal unsafe static int DC_GetTextMetrics(CDC* b, tagTEXTMETRICA* lpMetrics) {
            return GetTextMetricsA(*(HDC__**)((byte*)b + 8), lpMetrics);
        }

        internal unsafe static int zda(CDC* b, tagTEXTMETRICA* lpMetrics) {
            return GetTextMetricsA(*(HDC__**)((byte*)b + 8), lpMetrics);
        }

        internal unsafe static int GetTextMetrics(HDC__* hdc, tagTEXTMETRICA* lptm) {
            return GetTextMetricsA(hdc, lptm);
        }

        internal unsafe static CWaitCursor* CWaitCursor_Construct(CWaitCursor* b) {
            // Uses the module's instance handle from offset 4 of the module state.
            CWinApp_BeginWaitCursor(*(HINSTANCE__**)((byte*)AfxGetModuleState() + 4));
            return b;
        }

        internal unsafe static bool ImageListReplaceIcon_IsNull(CComCtlWrapper.ImageList_ReplaceIcon_Type* b) {
            // True when the stored function pointer is zero, meaning the entry point has not been
            // resolved.
            return *(int*)b == 0;
        }

        internal unsafe static void CWaitDownload_DoDataExchange(CWaitDownload* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 220));
            DDX_Control(pDX, 3, (CWnd*)((byte*)b + 332));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 416));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)b + 500));
        }

        internal unsafe static AFX_MSGMAP* CWaitDownload_GetMessageMap(CWaitDownload* b) {
            return CWaitDownload_GetThisMessageMap();
        }

        internal unsafe static int CWaitDownload_OnInitDialog(CWaitDownload* b) {
            // Runs the base dialog initialization, then applies the string at offset 132 to the
            // window. Returning 1 lets the system set the default focus.
            CDialog_OnInitDialog((CDialog*)b);
            CWnd_SetWindowText((CWnd*)b, (ATL.CString*)((byte*)b + 132));
            return 1;
        }

        internal unsafe static void WaitDumping_DoDataExchange(WaitDumping* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1000, (CWnd*)((byte*)b + 128));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 312));
            DDX_Control(pDX, 1, (CWnd*)((byte*)b + 396));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)b + 480));
        }

        internal unsafe static AFX_MSGMAP* WaitDumping_GetMessageMap(WaitDumping* b) {
            return WaitDumping_GetThisMessageMap();
        }

        internal unsafe static int WaitDumping_OnInitDialog(WaitDumping* b) {
            CDialog_OnInitDialog((CDialog*)b);
            // The argument 0 is passed to zgc after base initialization.
            zgc(b, 0);
            return 1;
        }

        internal unsafe static void zgf(WaitDumping* b) {
            zgh(b);
        }

        internal unsafe static void CWaitExportingToExcelDlg_DoDataExchange(CWaitExportingToExcelDlg* b, CDataExchange* pDX) {
        }

        internal unsafe static AFX_MSGMAP* CWaitExportingToExcelDlg_GetMessageMap(CWaitExportingToExcelDlg* b) {
            return CWaitExportingToExcelDlg_GetThisMessageMap();
        }

        internal unsafe static CRuntimeClass* zio() {
            return aawk();
        }

        internal unsafe static void CWaitMergeM_DoDataExchange(CWaitMergeM* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 116));
            DDX_Control(pDX, 1157, (CWnd*)((byte*)b + 208));
            DDX_Control(pDX, 1370, (CWnd*)((byte*)b + 292));
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 376));
        }

        internal unsafe static AFX_MSGMAP* CWaitMergeM_GetMessageMap(CWaitMergeM* b) {
            return CWaitMergeM_GetThisMessageMap();
        }

        internal unsafe static void CWaitUpload_DoDataExchange(CWaitUpload* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 228));
            DDX_Control(pDX, 3, (CWnd*)((byte*)b + 340));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 424));
            DDX_Text(pDX, 1157, (ATL.CString*)((byte*)b + 508));
        }

        internal unsafe static AFX_MSGMAP* CWaitUpload_GetMessageMap(CWaitUpload* b) {
            return CWaitUpload_GetThisMessageMap();
        }

        internal unsafe static int CWaitUpload_OnInitDialog(CWaitUpload* b) {
            CDialog_OnInitDialog((CDialog*)b);
            // Same setup as the download wait dialog, but the string is at offset 136.
            CWnd_SetWindowText((CWnd*)b, (ATL.CString*)((byte*)b + 136));
            return 1;
        }

        /// <summary>
        /// Timer handler. Timer 4 and timer 7 each keep their own tick counter, and on odd ticks
        /// the LED at offset 228 is driven with 100, but only while the flag at offset 336 is zero.
        /// Timer 4's counter wraps to 0 above 10000 so it cannot overflow.
        /// </summary>
        internal unsafe static void CWaitUpload_OnTimer(CWaitUpload* b, uint nIDEvent) {
            if (nIDEvent == 4U) {
                if (*(int*)((byte*)b + 116) % 2 != 0 && *(int*)((byte*)b + 336) == 0)
                    Led_Ping((CLed*)((byte*)b + 228), 100U);
                ++*(int*)((byte*)b + 116);
                if (*(int*)((byte*)b + 116) > 10000)
                    *(int*)((byte*)b + 116) = 0;
            } else if (nIDEvent == 7U) {
                if (*(int*)((byte*)b + 128) % 2 != 0 && *(int*)((byte*)b + 336) == 0)
                    Led_Ping((CLed*)((byte*)b + 228), 100U);
                // The pre-increment value is tested, so after the eighth tick (old value 7) the
                // counter resets and the control at offset 340 is called with 1.
                int num = *(int*)((byte*)b + 128);
                ++*(int*)((byte*)b + 128);
                if (num > 6) {
                    *(int*)((byte*)b + 128) = 0;
                    CWnd_EnableWindow((CWnd*)((byte*)b + 340), 1);
                }
            }
            // Runs for every timer ID, including ones not handled above.
            CWnd_Default((CWnd*)b);
        }

        internal unsafe static void CWaitUpload_OnShowWindow(CWaitUpload* b, int bShow, uint nStatus) {
            CWnd_Default((CWnd*)b);
        }

        internal unsafe static double Coordinates_GetX1(CCoordinates* b) {
            return *(double*)b;
        }

        internal unsafe static double Coordinates_GetX2(CCoordinates* b) {
            return *(double*)((byte*)b + 8);
        }

        internal unsafe static double Coordinates_GetV1(CCoordinates* b) {
            return *(double*)((byte*)b + 16);
        }

        internal unsafe static double Coordinates_GetV2(CCoordinates* b) {
            return *(double*)((byte*)b + 24);
        }

        /// <summary>
        /// Converts a v value back to x as (value - v1) / slope + x1. When x1 equals x2, or v1
        /// equals v2, the slope is 0, so x1 is returned to avoid dividing by zero. Example: x 0..10
        /// mapped to v 100..200 gives a slope of 10, so v 150 becomes x 5.
        /// </summary>
        internal unsafe static double Coordinates_ConvertBack(CCoordinates* b, double value) {
            if (*(double*)((byte*)b + 32) == 0.0) {
                return *(double*)b;
            }
            return (value - *(double*)((byte*)b + 16)) / *(double*)((byte*)b + 32) + *(double*)b;
        }

        /// <summary>
        /// Returns 1 if value lies between the two bounds inclusive, taken in either order, and 0
        /// otherwise. When mx1 equals mx2, only that exact value matches.
        /// </summary>
        internal static int IsBetween(double value, double mx1, double mx2) {
            if ((mx1 < mx2 && value >= mx1 && value <= mx2) || (value >= mx2 && value <= mx1)) {
                return 1;
            }
            return 0;
        }

        /// <summary>
        /// Maps the x range [_x1, _x2] onto the v range [_v1, _v2] and caches the slope at offset
        /// 32. A zero-width x range stores a slope of 0, so the division in the inverse mapping
        /// must be guarded separately.
        /// </summary>
        internal unsafe static CCoordinates* Coordinates_Construct(CCoordinates* b, double _x1, double _x2, double _v1, double _v2) {
            *(double*)b = _x1;
            *(double*)((byte*)b + 8) = _x2;
            *(double*)((byte*)b + 16) = _v1;
            *(double*)((byte*)b + 24) = _v2;
            if (_x1 != _x2)
                *(double*)((byte*)b + 32) = (_v2 - _v1) / (_x2 - _x1);
            else
                *(double*)((byte*)b + 32) = 0.0;
            return b;
        }

        /// <summary>
        /// Returns the power of ten of the leading digit, and zero when value is zero. For example,
        /// 250 gives 2, 1 gives 0, 0.05 gives -2 and 0.5 gives -1. Note that exactly 0.1 gives -2,
        /// because one is added before the truncation.
        /// </summary>
        internal static int GetPowerOfTen(double value) {
            int result = 0;
            if (value != 0.0) {
                double num = Math.Abs(value);
                if (num >= 1.0)
                    result = (int)(Math.Log(num) / Math.Log(10.0));
                else
                    result = -(int)(Math.Abs(Math.Log(num)) / Math.Log(10.0) + 1.0);
            }

            return result;
        }

        internal unsafe static double Coordinates_GetScaleStep(CCoordinates* b, int NMax, double mv1, double mv2) {
            // Scale step search: the candidate steps go 0.1, 0.2, 0.5, 1, 2, 5, then back to 0.1
            // with the multiplier i raised tenfold, so the sequence is 0.1, 0.2, 0.5, 1, 2, 5, 1,
            // 2, 5, 10, 20, 50, 10 and so on. The first candidate that is at least the span
            // divided by NMax is returned. Example: mv1 = 0, mv2 = 37, NMax = 10 gives 3.7 per
            // division, so the result is 5.
            double result = (double)0.1f;
            // When NMax is zero the division is skipped and 0.1 is returned.
            if (NMax != 0) {
                double val = Math.Abs(mv1 - mv2) / NMax;
                double num = (double)0.1f;
                int i = 1;
                while (val > result) {
                    // The case label comes from the current step num. 0.1 maps to 0, 0.2 to 1, 0.5
                    // to 4, 1 to 9, 2 to 19 and 5 to 49. The 0.1 and 0.2 values are stored as
                    // float and then widened, so the truncation has to land exactly on these
                    // labels for the loop to advance. If no case matches, result never changes and
                    // the loop does not end.
                    switch (-1 - (int)(num * -10.0)) {
                        case 0:
                            num = (double)0.2f;
                            result = i * (double)0.2f;
                            break;
                        case 1:
                            num = 0.5;
                            result = i * 0.5;
                            break;
                        case 4:
                            num = 1.0;
                            result = i;
                            break;
                        case 9:
                            num = 2.0;
                            result = i * 2.0;
                            break;
                        case 19:
                            num = 5.0;
                            result = i * 5.0;
                            break;
                        // After 5 the step wraps to 0.1 times the new i, which is ten times the
                        // old one. The result is then equal to the earlier step 1 times the old i,
                        // so one more pass is needed before the value grows again.
                        case 49:
                            num = (double)0.1f;
                            i *= 10;
                            result = i * (double)0.1f;
                            break;
                    }
                }
            }

            return result;
        }

        internal unsafe static std.DoubleVector* DoubleVector_Construct(std.DoubleVector* b) {
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
            return b;
        }

        internal unsafe static void DoubleVector_Destruct(std.DoubleVector* b) {
            uint num = *(uint*)((byte*)b + 4);
            if (num != 0U)
                delete(num);
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
        }

        internal unsafe static uint DoubleVector_GetSize(std.DoubleVector* b) {
            uint num = *(uint*)((byte*)b + 4);
            int num2;
            if (num == 0U)
                num2 = 0;
            else
                num2 = *(int*)((byte*)b + 8) - (int)num >> 3;
            return (uint)num2;
        }

        internal unsafe static uint DoubleVector_Capacity(std.DoubleVector* b) {
            uint num = *(uint*)((byte*)b + 4);
            int num2;
            if (num == 0U)
                num2 = 0;
            else
                num2 = *(int*)((byte*)b + 12) - (int)num >> 3;
            return (uint)num2;
        }

        internal unsafe static std.DoubleIterator* DoubleVector_Begin(std.DoubleVector* b, std.DoubleIterator* c) {
            double* it = *(double**)((byte*)b + 4);
            *(int*)c = 0;
            // Begin must not lie past end, otherwise the invalid-parameter handler is raised.
            if ((uint)it > *(uint*)((byte*)b + 8))
                _invalid_parameter_noinfo();
            *(std.DoubleVector**)c = b;
            *(double**)((byte*)c + 4) = it;
            return c;
        }

        internal unsafe static std.DoubleIterator* DoubleVector_End(std.DoubleVector* b, std.DoubleIterator* c) {
            double* ptr = *(double**)((byte*)b + 8);
            *(int*)c = 0;
            if (*(uint*)((byte*)b + 4) > (uint)ptr)
                _invalid_parameter_noinfo();
            *(std.DoubleVector**)c = b;
            *(double**)((byte*)c + 4) = ptr;
            return c;
        }

        /// <summary>
        /// Resets the pointers before allocating, so a zero capacity leaves an empty vector and
        /// returns false. Requests above 0x1FFFFFFF elements call the length-error routine first,
        /// because that count times 8 would overflow 32 bits. After allocation, begin and end are
        /// equal, so the vector holds no elements yet.
        /// </summary>
        internal unsafe static bool DoubleVector_Buy(std.DoubleVector* b, uint _Capacity) {
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
            bool result;
            if (_Capacity == 0U)
                result = false;
            else {
                if (_Capacity > 0x1FFFFFFFU)
                    DoubleVector_Xlen();
                double* ptr = DoubleAllocator_Allocate((std.DoubleAllocator*)b, _Capacity);
                *(double**)((byte*)b + 4) = ptr;
                *(double**)((byte*)b + 8) = ptr;
                *(int*)((byte*)b + 12) = (int)(ptr + _Capacity);
                result = true;
            }

            return result;
        }

        internal unsafe static void DoubleVector_Tidy(std.DoubleVector* b) {
            uint num = *(uint*)((byte*)b + 4);
            if (num != 0U)
                delete(num);
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
        }

        internal unsafe static double* DoubleVector_Ufill(std.DoubleVector* b, double* _Ptr, uint _Count, double* _Val) {
            uint num = _Count;
            double* ptr;
            for (ptr = _Ptr; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }

            // The return value is computed from _Count, not from the loop pointer, and both give
            // the same end address.
            return (double*)((byte*)_Ptr + _Count * 8U);
        }

        internal unsafe static std.DoubleVectorVal* DoubleVectorVal_Construct(std.DoubleVectorVal* b, std.DoubleAllocator* _Al) {
            return b;
        }

        internal unsafe static std.DoubleAllocator* DoubleAllocator_Construct(std.DoubleAllocator* b) {
            return b;
        }

        internal unsafe static std.DoubleAllocator* DoubleAllocator_Construct(std.DoubleAllocator* b, std.DoubleAllocator* c) {
            return b;
        }

        internal unsafe static uint DoubleVector_MaxSize(std.DoubleVector* b) {
            // Largest element count for 8-byte doubles in a 32-bit address space, which is
            // 0x1FFFFFFF.
            return 0x1fffffff;
        }

        internal unsafe static void DoubleVector_Destroy(std.DoubleVector* b, double* _First, double* _Last) {
        }

        internal unsafe static void DoubleAllocator_Deallocate(std.DoubleAllocator* b, double* _Ptr, uint count) {
            delete((void*)_Ptr);
        }

        internal unsafe static std.DoubleIterator* DoubleIterator_Construct(std.DoubleIterator* b, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)b = 0;
            // The iterator must belong to a container and point within [begin, end] inclusive, so
            // one past the last element is allowed.
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)b = _Pvector;
            *(double**)((byte*)b + 4) = _Ptr;
            return b;
        }

        internal unsafe static int DoubleIterator_Difference(std.DoubleIterator* b, std.DoubleConstIterator* _Right) {
            uint num = *(uint*)b;
            // Both iterators must belong to the same non-null container. The difference is then
            // returned in elements, not bytes.
            if (num == 0U || num != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)b + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static uint DoubleAllocator_MaxSize(std.DoubleAllocator* b) {
            return 0x1fffffff;
        }

        internal unsafe static std.DoubleConstIterator* DoubleConstIterator_Construct(std.DoubleConstIterator* b, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)b = 0;
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)b = _Pvector;
            *(double**)((byte*)b + 4) = _Ptr;
            return b;
        }

        internal unsafe static int DoubleConstIterator_Difference(std.DoubleConstIterator* b, std.DoubleConstIterator* _Right) {
            uint num = *(uint*)b;
            if (num == 0U || num != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)b + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static std.xn* IteratorBase_Construct(std.xn* b) {
            *(int*)b = 0;
            return b;
        }

        internal unsafe static void _Uninitialized_fill_n(double* _First, uint _Count, double* _Val, std.DoubleAllocator* _Al) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static void _Destroy_range(double* _First, double* _Last, std.DoubleAllocator* _Al) {
        }

        internal unsafe static double* DoubleVector_Umove(std.DoubleVector* b, double* _First, double* _Last, double* _Ptr) {
            // Copies [_First, _Last) forward to _Ptr with memmove, so overlapping ranges are
            // handled. The return value is the end of the destination. An empty range copies
            // nothing.
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Ptr + num2;
            if (num > 0U)
                memmove_s(_Ptr, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static void fill(double* _First, double* _Last, double* _Val) {
            double* ptr = _First;
            if (_First != _Last) {
                do {
                    *ptr = *(double*)_Val;
                    ++ptr;
                }
                while (ptr != _Last);
            }
        }

        /// <summary>
        /// Backward copy: _Dest is the end of the target and the returned pointer is its start.
        /// Example: 3 doubles with _Dest = p return p - 24, with bytes p-24..p filled.
        /// </summary>
        internal unsafe static double* copy_backward(double* _First, double* _Last, double* _Dest) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static std._Scalar_ptr_iterator_tag _Ptr_cat(double** b, double** c) {
            return default(std._Scalar_ptr_iterator_tag);
        }

        internal unsafe static void _Uninit_fill_n(double* _First, uint _Count, double* _Val, std.DoubleAllocator* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static void _Destroy_range(double* _First, double* _Last, std.DoubleAllocator* _Al, std._Scalar_ptr_iterator_tag ptrCategory) {
        }

        internal unsafe static double* _Uninitialized_copy(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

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

        internal unsafe static std.random_access_iterator_tag* _Iter_random(std.random_access_iterator_tag* b, double** c, double** f) {
            return b;
        }

        internal unsafe static std._Undefined_move_tag _Move_cat(double** b) {
            return default(std._Undefined_move_tag);
        }

        internal unsafe static double* _Copy_backward_opt(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag _First_dest_cat, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static void fill_n(double* _First, uint _Count, double* _Val) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static double* _Uninit_move(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static double* _Checked_base(double** _It, std._Unchanged_checked_iterator_base_type_tag tag) {
            return *_It;
        }

        internal unsafe static double* _Copy_backward_opt(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag destCategory, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static std.random_access_iterator_tag* _Iter_cat(std.random_access_iterator_tag* b, double** c) {
            return b;
        }

        internal unsafe static void _Fill_n(double* _First, uint _Count, double* _Val, std.random_access_iterator_tag destCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static double* _Uninitialized_move(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* _Al) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static void _Fill_n(double* _First, uint _Count, double* _Val, std._Range_checked_iterator_tag checkedTag) {
            if (_Count != 0U) {
                uint num = _Count;
                double* ptr = _First;
                do {
                    *ptr = *(double*)_Val;
                    ++ptr;
                    --num;
                }
                while (num != 0U);
            }
        }

        internal unsafe static double* _Uninit_copy(double* _First, double* _Last, double* _Dest, std.DoubleAllocator* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        /// <summary>
        /// Releases the drawing resources through zmx first, then frees the block stored at offset
        /// 12.
        /// </summary>
        internal unsafe static void OffScreen_Destruct(FOffScreen* b) {
            zmx(b);
            delete(*(uint*)((byte*)b + 12));
        }

        internal unsafe static HDC__* OffScreen_GetHDC(FOffScreen* b) {
            // The flag at offset 0 marks a ready off-screen surface. While it is zero, the DC
            // accessors return null and drawing calls do nothing.
            if (*(int*)b != 0)
                return *(HDC__**)((byte*)b + 16);
            return null;
        }

        internal unsafe static CDC* OffScreen_GetDC(FOffScreen* b) {
            if (*(int*)b != 0)
                return *(CDC**)((byte*)b + 20);
            return null;
        }

        /// <summary>
        /// Draws a plus sign of arm length size centered on (x, y). The center pixel is set twice.
        /// No clipping is done here, so any range checking depends on OffScreen_SetPixel.
        /// </summary>
        internal unsafe static void OffScreen_DrawPlus(FOffScreen* b, int x, int y, int size, byte color) {
            if (*(int*)b != 0) {
                int i;
                for (i = y - size; i <= y + size; ++i) {
                    OffScreen_SetPixel(b, x, i, color);
                }

                int j;
                for (j = x - size; j <= x + size; ++j) {
                    OffScreen_SetPixel(b, j, y, color);
                }
            }
        }

        internal unsafe static void GraphBaseClass_AppendMenuItems(CGraphBaseClass* b, CMenu* menu) {
        }

        internal unsafe static void znj(CGraphBaseClass* b, uint command_id) {
        }

        internal unsafe static void znk(CGraphBaseClass* b, CPropertySheet* prop_sheet) {
        }

        internal unsafe static void znl(CGraphBaseClass* b, uint dialog_status) {
        }

        internal unsafe static uint GraphProps_GetColor(CGraphProps* b) {
            return *(uint*)((byte*)b + 84);
        }

        internal unsafe static sbyte* GraphProps_GetTitle(CGraphProps* b) {
            return CSimpleString_GetString((ATL.CSimpleString*)((byte*)b + 88));
        }

        internal unsafe static void GraphProps_SetTitle(CGraphProps* b, sbyte* newTitle) {
            CString_Assign((ATL.CString*)((byte*)b + 88), newTitle);
        }

        internal unsafe static int GraphProps_IsVisible(CGraphProps* b) {
            return *(int*)((byte*)b + 92);
        }

        /// <summary>
        /// Nonzero means the graph is visible.
        /// </summary>
        internal unsafe static void GraphProps_SetVisible(CGraphProps* b, int bVisibleFlag) {
            *(int*)((byte*)b + 92) = bVisibleFlag;
        }

        internal unsafe static void GraphProps_SetIndex(CGraphProps* b, int _index) {
            *(int*)((byte*)b + 96) = _index;
        }

        internal unsafe static CObject* CAxisPropertyPage_CreateObject() {
            // Allocates the 160-byte page and runs the constructor. If the constructor throws, the
            // finally block frees the raw memory. A failed allocation returns null without
            // constructing anything.
            CAxisPropertyPage* pData = (CAxisPropertyPage*)@new(160U);

            bool constructed = false;
            CAxisPropertyPage* result;
            try {
                if (pData != null) {
                    result = CAxisPropertyPage_Construct(pData);
                }
                else
                    result = null;
                constructed = true;
            } finally {
                if (!constructed) {
                    ___CxxCallUnwindDelDtor(&LoggerClient.Module1.CObject_Delete, pData);
                }
            }

            return (CObject*)result;
        }

        internal unsafe static CRuntimeClass* CAxisPropertyPage_GetBaseClass() {
            return CPropertyPage_GetThisClass();
        }

        /// <summary>
        /// The two integer fields at offsets 136 and 148 are limited to 0..10 during data exchange.
        /// The string fields have no range check.
        /// </summary>
        internal unsafe static void CAxisPropertyPage_DoDataExchange(CAxisPropertyPage* b, CDataExchange* pDX) {
            int* ptr = (int*)((byte*)b + 136);
            DDX_Text(pDX, 1027, ptr);
            DDV_MinMaxLong(pDX, *ptr, 0, 10);

            DDX_Text(pDX, 1018, (ATL.CString*)((byte*)b + 140));
            DDX_Text(pDX, 1020, (ATL.CString*)((byte*)b + 144));

            int* ptr2 = (int*)((byte*)b + 148);
            DDX_Text(pDX, 1028, ptr2);
            DDV_MinMaxLong(pDX, *ptr2, 0, 10);

            DDX_Text(pDX, 1021, (ATL.CString*)((byte*)b + 152));
            DDX_Text(pDX, 1022, (ATL.CString*)((byte*)b + 156));
        }

        internal unsafe static AFX_MSGMAP* CAxisPropertyPage_GetMessageMap(CAxisPropertyPage* b) {
            return CAxisPropertyPage_GetThisMessageMap();
        }
    }
}
