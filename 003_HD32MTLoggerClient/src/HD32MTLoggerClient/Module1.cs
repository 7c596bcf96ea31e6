using System;

namespace HD32MTLoggerClient {
    internal partial class Module1
    {
        internal unsafe static ATL.aj* yzw(std.vv* _It, std._Different_checked_iterator_base_type_tag tag) {
            return *(ATL.aj**)((byte*)_It + 4);
        }

        internal unsafe static ATL.aj* yzx(std.vv* b) {
            return *(ATL.aj**)((byte*)b + 4);
        }

        internal unsafe static int zaa(CListCtrl* b, tagLVFINDINFOA* pFindInfo, int nStart) {
            // LVM_FINDITEMA (4109). Searching starts after nStart, and -1 searches from the first
            // item.
            return SendMessageA(*(HWND__**)((byte*)b + 32), 4109U, (uint)nStart, pFindInfo);
        }

        internal unsafe static void zab(CWnd* b, int bRedraw) {
            // WM_SETREDRAW (11) turns repainting on or off without invalidating the window.
            SendMessageA(*(HWND__**)((byte*)b + 32), 11U, (uint)bRedraw, 0);
        }

        internal unsafe static _Application* nsg(_Application* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static _Worksheet* nsj(_Worksheet* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        /// <summary>
        /// The pass-through 1 asks the driver to release pDispatch when the wrapper is cleared, so
        /// the wrapper takes over that reference.
        /// </summary>
        internal unsafe static _Worksheet* nsj(_Worksheet* b, IDispatch* pDispatch) {
            aayo((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static _Workbook* nsl(_Workbook* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static _Workbook* nsl(_Workbook* b, IDispatch* pDispatch) {
            aayo((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Workbooks* nsm(Workbooks* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Workbooks* nsm(Workbooks* b, IDispatch* pDispatch) {
            aayo((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Range* nss(Range* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Range* nss(Range* b, IDispatch* pDispatch) {
            aayo((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static Worksheets* nwj(Worksheets* b) {
            aayo((COleDispatchDriver*)b);
            return b;
        }

        internal unsafe static Worksheets* nwj(Worksheets* b, IDispatch* pDispatch) {
            aayo((COleDispatchDriver*)b, pDispatch, 1);
            return b;
        }

        internal unsafe static void zbk(CViewFileDlg* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1104, (CWnd*)((byte*)b + 12060));
        }

        internal unsafe static AFX_MSGMAP* zbl(CViewFileDlg* b) {
            return zbm();
        }

        internal unsafe static void zbr(CViewFileDlg* b, tagNMHDR* pNMHDR, int* pResult) {
            HWND__* c = *(HWND__**)((byte*)b + 12092);
            *(int*)((byte*)b + 156) = SendMessageA(c, 4108U, uint.MaxValue, 2);
            InvalidateRect(*(HWND__**)((byte*)b + 12092), 0, 1);
            *pResult = 0;
        }

        internal unsafe static void zca(_Application* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static void zcb(_Workbook* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static void zcc(Workbooks* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static void zcd(Worksheets* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static void zce(_Worksheet* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static void zcf(Range* b) {
            aayp((COleDispatchDriver*)b);
        }

        internal unsafe static Workbooks* zcg(Workbooks* b, Workbooks* c) {
            // Assignment between dispatch wrappers is delegated to abbx, and b is returned so
            // assignments can be chained.
            abbx((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static _Workbook* zch(_Workbook* b, _Workbook* c) {
            abbx((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static Worksheets* zci(Worksheets* b, Worksheets* c) {
            abbx((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static _Worksheet* zcj(_Worksheet* b, _Worksheet* c) {
            abbx((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static Range* zck(Range* b, Range* c) {
            abbx((COleDispatchDriver*)b, (COleDispatchDriver*)c);
            return b;
        }

        internal unsafe static void zcl(CViewFileDlg* b) {
            zbz(b);
        }

        internal unsafe static void zcm(CViewFileDlg* b) {
        }

        internal unsafe static int zcp(sd* b) {
            return *(int*)((byte*)b + 8);
        }

        internal unsafe static void zcq(sd* b) {
            xnl(b, 0, -1);
        }

        internal unsafe static CDataItem* zcr(sd* b, int nIndex) {
            // Bounds-checked element access. Each element is 0x4C (76) bytes from the base pointer
            // at offset 4, and the count is at offset 8. An index that is negative or too large
            // throws, so the null return after the throw is never used by a caller.
            if (nIndex >= 0 && nIndex < *(int*)((byte*)b + 8))
                return (CDataItem*)(nIndex * 0x4c + *(int*)((byte*)b + 4));
            AfxThrowInvalidArgException();
            return null;
        }

        internal unsafe static CDataItem* zcs(sd* b, int nIndex) {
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

        internal unsafe static COleSafeArray* zcw(COleSafeArray* b) {
            // After the safe-array init, the first short (the variant type) is set to 0 so the new
            // object starts out empty.
            AfxSafeArrayInit(b);
            *(short*)b = 0;
            return b;
        }

        internal unsafe static COleVariant* zcx(COleVariant* b, sbyte* lpszSrc) {
            *(short*)b = 0;
            abcb(b, lpszSrc);
            return b;
        }

        internal unsafe static void zcy(COleVariant* b) {
            VariantClear((tagVARIANT*)b);
        }

        internal unsafe static int zcz(CDC* b, tagTEXTMETRICA* lpMetrics) {
            return GetTextMetricsA(*(HDC__**)((byte*)b + 8), lpMetrics);
        }

        internal unsafe static int zda(CDC* b, tagTEXTMETRICA* lpMetrics) {
            return GetTextMetricsA(*(HDC__**)((byte*)b + 8), lpMetrics);
        }

        internal unsafe static int GetTextMetrics(HDC__* hdc, tagTEXTMETRICA* lptm) {
            return GetTextMetricsA(hdc, lptm);
        }

        internal unsafe static CWaitCursor* zdg(CWaitCursor* b) {
            // Uses the module's instance handle from offset 4 of the module state.
            abch(*(HINSTANCE__**)((byte*)AfxGetModuleState() + 4));
            return b;
        }

        internal unsafe static bool zdj(CComCtlWrapper.ImageList_ReplaceIcon_Type* b) {
            // True when the stored function pointer is zero, meaning the entry point has not been
            // resolved.
            return *(int*)b == 0;
        }

        internal unsafe static void zem(CWaitDownload* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 220));
            DDX_Control(pDX, 3, (CWnd*)((byte*)b + 332));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 416));
            DDX_Text(pDX, 1157, (ATL.aj*)((byte*)b + 500));
        }

        internal unsafe static AFX_MSGMAP* zen(CWaitDownload* b) {
            return zeo();
        }

        internal unsafe static int zep(CWaitDownload* b) {
            // Runs the base dialog initialization, then applies the string at offset 132 to the
            // window. Returning 1 lets the system set the default focus.
            aawj((CDialog*)b);
            aavd((CWnd*)b, (ATL.aj*)((byte*)b + 132));
            return 1;
        }

        internal unsafe static void zfy(WaitDumping* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1000, (CWnd*)((byte*)b + 128));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 312));
            DDX_Control(pDX, 1, (CWnd*)((byte*)b + 396));
            DDX_Text(pDX, 1157, (ATL.aj*)((byte*)b + 480));
        }

        internal unsafe static AFX_MSGMAP* zfz(WaitDumping* b) {
            return zga();
        }

        internal unsafe static int zgb(WaitDumping* b) {
            aawj((CDialog*)b);
            // The argument 0 is passed to zgc after base initialization.
            zgc(b, 0);
            return 1;
        }

        internal unsafe static void zgf(WaitDumping* b) {
            zgh(b);
        }

        internal unsafe static void zhn(CWaitExportingToExcelDlg* b, CDataExchange* pDX) {
        }

        internal unsafe static AFX_MSGMAP* zho(CWaitExportingToExcelDlg* b) {
            return zhp();
        }

        internal unsafe static CRuntimeClass* zio() {
            return aawk();
        }

        internal unsafe static void ziu(CWaitMergeM* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 116));
            DDX_Control(pDX, 1157, (CWnd*)((byte*)b + 208));
            DDX_Control(pDX, 1370, (CWnd*)((byte*)b + 292));
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 376));
        }

        internal unsafe static AFX_MSGMAP* ziv(CWaitMergeM* b) {
            return ziw();
        }

        internal unsafe static void zjz(CWaitUpload* b, CDataExchange* pDX) {
            DDX_Control(pDX, 1101, (CWnd*)((byte*)b + 228));
            DDX_Control(pDX, 3, (CWnd*)((byte*)b + 340));
            DDX_Control(pDX, 1116, (CWnd*)((byte*)b + 424));
            DDX_Text(pDX, 1157, (ATL.aj*)((byte*)b + 508));
        }

        internal unsafe static AFX_MSGMAP* zka(CWaitUpload* b) {
            return zkb();
        }

        internal unsafe static int zkc(CWaitUpload* b) {
            aawj((CDialog*)b);
            // Same setup as the download wait dialog, but the string is at offset 136.
            aavd((CWnd*)b, (ATL.aj*)((byte*)b + 136));
            return 1;
        }

        /// <summary>
        /// Timer handler. Timer 4 and timer 7 each keep their own tick counter, and on odd ticks
        /// the LED at offset 228 is driven with 100, but only while the flag at offset 336 is zero.
        /// Timer 4's counter wraps to 0 above 10000 so it cannot overflow.
        /// </summary>
        internal unsafe static void zkd(CWaitUpload* b, uint nIDEvent) {
            if (nIDEvent == 4U) {
                if (*(int*)((byte*)b + 116) % 2 != 0 && *(int*)((byte*)b + 336) == 0)
                    aacs((CLed*)((byte*)b + 228), 100U);
                ++*(int*)((byte*)b + 116);
                if (*(int*)((byte*)b + 116) > 10000)
                    *(int*)((byte*)b + 116) = 0;
            } else if (nIDEvent == 7U) {
                if (*(int*)((byte*)b + 128) % 2 != 0 && *(int*)((byte*)b + 336) == 0)
                    aacs((CLed*)((byte*)b + 228), 100U);
                // The pre-increment value is tested, so after the eighth tick (old value 7) the
                // counter resets and the control at offset 340 is called with 1.
                int num = *(int*)((byte*)b + 128);
                ++*(int*)((byte*)b + 128);
                if (num > 6) {
                    *(int*)((byte*)b + 128) = 0;
                    aaua((CWnd*)((byte*)b + 340), 1);
                }
            }
            // Runs for every timer ID, including ones not handled above.
            aauz((CWnd*)b);
        }

        internal unsafe static void zke(CWaitUpload* b, int bShow, uint nStatus) {
            aauz((CWnd*)b);
        }

        internal unsafe static double zkj(CCoordinates* b) {
            return *(double*)b;
        }

        internal unsafe static double zkk(CCoordinates* b) {
            return *(double*)((byte*)b + 8);
        }

        internal unsafe static double zkl(CCoordinates* b) {
            return *(double*)((byte*)b + 16);
        }

        internal unsafe static double zkm(CCoordinates* b) {
            return *(double*)((byte*)b + 24);
        }

        /// <summary>
        /// Converts a v value back to x as (value - v1) / slope + x1. When x1 equals x2, or v1
        /// equals v2, the slope is 0, so x1 is returned to avoid dividing by zero. Example: x 0..10
        /// mapped to v 100..200 gives a slope of 10, so v 150 becomes x 5.
        /// </summary>
        internal unsafe static double zkn(CCoordinates* b, double value) {
            if (*(double*)((byte*)b + 32) == 0.0) {
                return *(double*)b;
            }
            return (value - *(double*)((byte*)b + 16)) / *(double*)((byte*)b + 32) + *(double*)b;
        }

        /// <summary>
        /// Returns 1 if value lies between the two bounds inclusive, taken in either order, and 0
        /// otherwise. When mx1 equals mx2, only that exact value matches.
        /// </summary>
        internal static int zko(double value, double mx1, double mx2) {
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
        internal unsafe static CCoordinates* zkp(CCoordinates* b, double _x1, double _x2, double _v1, double _v2) {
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
        internal static int zkq(double value) {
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

        internal unsafe static double zkr(CCoordinates* b, int NMax, double mv1, double mv2) {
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

        internal unsafe static std.xi* zku(std.xi* b) {
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
            return b;
        }

        internal unsafe static void zkv(std.xi* b) {
            uint num = *(uint*)((byte*)b + 4);
            if (num != 0U)
                delete(num);
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
        }

        internal unsafe static uint zkw(std.xi* b) {
            uint num = *(uint*)((byte*)b + 4);
            int num2;
            if (num == 0U)
                num2 = 0;
            else
                num2 = *(int*)((byte*)b + 8) - (int)num >> 3;
            return (uint)num2;
        }

        internal unsafe static uint zkz(std.xi* b) {
            uint num = *(uint*)((byte*)b + 4);
            int num2;
            if (num == 0U)
                num2 = 0;
            else
                num2 = *(int*)((byte*)b + 12) - (int)num >> 3;
            return (uint)num2;
        }

        internal unsafe static std.xh* zla(std.xi* b, std.xh* c) {
            double* it = *(double**)((byte*)b + 4);
            *(int*)c = 0;
            // Begin must not lie past end, otherwise the invalid-parameter handler is raised.
            if ((uint)it > *(uint*)((byte*)b + 8))
                _invalid_parameter_noinfo();
            *(std.xi**)c = b;
            *(double**)((byte*)c + 4) = it;
            return c;
        }

        internal unsafe static std.xh* zlb(std.xi* b, std.xh* c) {
            double* ptr = *(double**)((byte*)b + 8);
            *(int*)c = 0;
            if (*(uint*)((byte*)b + 4) > (uint)ptr)
                _invalid_parameter_noinfo();
            *(std.xi**)c = b;
            *(double**)((byte*)c + 4) = ptr;
            return c;
        }

        /// <summary>
        /// Resets the pointers before allocating, so a zero capacity leaves an empty vector and
        /// returns false. Requests above 0x1FFFFFFF elements call the length-error routine first,
        /// because that count times 8 would overflow 32 bits. After allocation, begin and end are
        /// equal, so the vector holds no elements yet.
        /// </summary>
        internal unsafe static bool zld(std.xi* b, uint _Capacity) {
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
            bool result;
            if (_Capacity == 0U)
                result = false;
            else {
                if (_Capacity > 0x1FFFFFFFU)
                    zlo();
                double* ptr = zlq((std.xj*)b, _Capacity);
                *(double**)((byte*)b + 4) = ptr;
                *(double**)((byte*)b + 8) = ptr;
                *(int*)((byte*)b + 12) = (int)(ptr + _Capacity);
                result = true;
            }

            return result;
        }

        internal unsafe static void zle(std.xi* b) {
            uint num = *(uint*)((byte*)b + 4);
            if (num != 0U)
                delete(num);
            *(int*)((byte*)b + 4) = 0;
            *(int*)((byte*)b + 8) = 0;
            *(int*)((byte*)b + 12) = 0;
        }

        internal unsafe static double* zlf(std.xi* b, double* _Ptr, uint _Count, double* _Val) {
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

        internal unsafe static std.xl* zlh(std.xl* b, std.xj* _Al) {
            return b;
        }

        internal unsafe static std.xj* zli(std.xj* b) {
            return b;
        }

        internal unsafe static std.xj* zli(std.xj* b, std.xj* c) {
            return b;
        }

        internal unsafe static uint zll(std.xi* b) {
            // Largest element count for 8-byte doubles in a 32-bit address space, which is
            // 0x1FFFFFFF.
            return 0x1fffffff;
        }

        internal unsafe static void zlm(std.xi* b, double* _First, double* _Last) {
        }

        internal unsafe static void zlp(std.xj* b, double* _Ptr, uint count) {
            delete((void*)_Ptr);
        }

        internal unsafe static std.xh* zlr(std.xh* b, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)b = 0;
            // The iterator must belong to a container and point within [begin, end] inclusive, so
            // one past the last element is allowed.
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)b = _Pvector;
            *(double**)((byte*)b + 4) = _Ptr;
            return b;
        }

        internal unsafe static int zlt(std.xh* b, std.xm* _Right) {
            uint num = *(uint*)b;
            // Both iterators must belong to the same non-null container. The difference is then
            // returned in elements, not bytes.
            if (num == 0U || num != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)b + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static uint zlv(std.xj* b) {
            return 0x1fffffff;
        }

        internal unsafe static std.xm* zlw(std.xm* b, double* _Ptr, std._Container_base* _Pvector) {
            *(int*)b = 0;
            if (_Pvector == null || *(uint*)((byte*)_Pvector + 4) > (uint)_Ptr || (uint)_Ptr > *(uint*)((byte*)_Pvector + 8))
                _invalid_parameter_noinfo();
            *(std._Container_base**)b = _Pvector;
            *(double**)((byte*)b + 4) = _Ptr;
            return b;
        }

        internal unsafe static int zly(std.xm* b, std.xm* _Right) {
            uint num = *(uint*)b;
            if (num == 0U || num != *(uint*)_Right)
                _invalid_parameter_noinfo();
            return *(int*)((byte*)b + 4) - *(int*)((byte*)_Right + 4) >> 3;
        }

        internal unsafe static std.xn* zlz(std.xn* b) {
            *(int*)b = 0;
            return b;
        }

        internal unsafe static void zma(double* _First, uint _Count, double* _Val, std.xj* _Al) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static void zmb(double* _First, double* _Last, std.xj* _Al) {
        }

        internal unsafe static double* zmc(std.xi* b, double* _First, double* _Last, double* _Ptr) {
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

        internal unsafe static void zmd(double* _First, double* _Last, double* _Val) {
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
        internal unsafe static double* zme(double* _First, double* _Last, double* _Dest) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static std._Scalar_ptr_iterator_tag zmg(double** b, double** c) {
            return default(std._Scalar_ptr_iterator_tag);
        }

        internal unsafe static void zmh(double* _First, uint _Count, double* _Val, std.xj* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static void zmb(double* _First, double* _Last, std.xj* _Al, std._Scalar_ptr_iterator_tag ptrCategory) {
        }

        internal unsafe static double* zmi(double* _First, double* _Last, double* _Dest, std.xj* _Al) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static double* zmj(double** _It) {
            return *_It;
        }

        internal unsafe static void zmk(double* _First, double* _Last, double* _Val) {
            if (_First != _Last) {
                do {
                    *_First = *(double*)_Val;
                    ++_First;
                }
                while (_First != _Last);
            }
        }

        internal unsafe static std.random_access_iterator_tag* zml(std.random_access_iterator_tag* b, double** c, double** f) {
            return b;
        }

        internal unsafe static std._Undefined_move_tag zmm(double** b) {
            return default(std._Undefined_move_tag);
        }

        internal unsafe static double* zmn(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag _First_dest_cat, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static void zmo(double* _First, uint _Count, double* _Val) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static double* zmp(double* _First, double* _Last, double* _Dest, std.xj* _Al, std._Undefined_move_tag moveCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static double* zmj(double** _It, std._Unchanged_checked_iterator_base_type_tag tag) {
            return *_It;
        }

        internal unsafe static double* zmq(double* _First, double* _Last, double* _Dest, std.random_access_iterator_tag destCategory, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
            int num = (int)((byte*)_Last - (byte*)_First >> 3);
            int num2 = num * 8;
            double* result = (double*)((byte*)_Dest - num2);
            if (num > 0)
                memmove_s(result, (uint)num2, _First, (uint)num2);
            return result;
        }

        internal unsafe static std.random_access_iterator_tag* zmr(std.random_access_iterator_tag* b, double** c) {
            return b;
        }

        internal unsafe static void zms(double* _First, uint _Count, double* _Val, std.random_access_iterator_tag destCategory, std._Range_checked_iterator_tag checkedTag) {
            uint num = _Count;
            double* ptr;
            for (ptr = _First; num > 0U; --num) {
                *ptr = *(double*)_Val;
                ++ptr;
            }
        }

        internal unsafe static double* zmt(double* _First, double* _Last, double* _Dest, std.xj* _Al) {
            uint num = (uint)((byte*)_Last - (byte*)_First >> 3);
            int num2 = (int)num * 8;
            byte* result = (byte*)_Dest + num2;
            if (num > 0U)
                memmove_s(_Dest, (uint)num2, _First, (uint)num2);
            return (double*)result;
        }

        internal unsafe static void zms(double* _First, uint _Count, double* _Val, std._Range_checked_iterator_tag checkedTag) {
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

        internal unsafe static double* zmu(double* _First, double* _Last, double* _Dest, std.xj* allocator, std._Scalar_ptr_iterator_tag ptrCategory, std._Range_checked_iterator_tag checkedTag) {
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
        internal unsafe static void zmw(FOffScreen* b) {
            zmx(b);
            delete(*(uint*)((byte*)b + 12));
        }

        internal unsafe static HDC__* znb(FOffScreen* b) {
            // The flag at offset 0 marks a ready off-screen surface. While it is zero, the DC
            // accessors return null and drawing calls do nothing.
            if (*(int*)b != 0)
                return *(HDC__**)((byte*)b + 16);
            return null;
        }

        internal unsafe static CDC* znc(FOffScreen* b) {
            if (*(int*)b != 0)
                return *(CDC**)((byte*)b + 20);
            return null;
        }

        /// <summary>
        /// Draws a plus sign of arm length size centered on (x, y). The center pixel is set twice.
        /// No clipping is done here, so any range checking depends on zne.
        /// </summary>
        internal unsafe static void znf(FOffScreen* b, int x, int y, int size, byte color) {
            if (*(int*)b != 0) {
                int i;
                for (i = y - size; i <= y + size; ++i) {
                    zne(b, x, i, color);
                }

                int j;
                for (j = x - size; j <= x + size; ++j) {
                    zne(b, j, y, color);
                }
            }
        }

        internal unsafe static void zni(CGraphBaseClass* b, CMenu* menu) {
        }

        internal unsafe static void znj(CGraphBaseClass* b, uint command_id) {
        }

        internal unsafe static void znk(CGraphBaseClass* b, CPropertySheet* prop_sheet) {
        }

        internal unsafe static void znl(CGraphBaseClass* b, uint dialog_status) {
        }

        internal unsafe static uint znm(CGraphProps* b) {
            return *(uint*)((byte*)b + 84);
        }

        internal unsafe static sbyte* znn(CGraphProps* b) {
            return aaup((ATL.at*)((byte*)b + 88));
        }

        internal unsafe static void zno(CGraphProps* b, sbyte* newTitle) {
            aatd((ATL.aj*)((byte*)b + 88), newTitle);
        }

        internal unsafe static int znp(CGraphProps* b) {
            return *(int*)((byte*)b + 92);
        }

        /// <summary>
        /// Nonzero means the graph is visible.
        /// </summary>
        internal unsafe static void znq(CGraphProps* b, int bVisibleFlag) {
            *(int*)((byte*)b + 92) = bVisibleFlag;
        }

        internal unsafe static void znr(CGraphProps* b, int _index) {
            *(int*)((byte*)b + 96) = _index;
        }

        internal unsafe static CObject* zns() {
            // Allocates the 160-byte page and runs the constructor. If the constructor throws, the
            // finally block frees the raw memory. A failed allocation returns null without
            // constructing anything.
            CAxisPropertyPage* pData = (CAxisPropertyPage*)@new(160U);

            bool constructed = false;
            CAxisPropertyPage* result;
            try {
                if (pData != null) {
                    result = znw(pData);
                }
                else
                    result = null;
                constructed = true;
            } finally {
                if (!constructed) {
                    ___CxxCallUnwindDelDtor(&LoggerClient.Module1.lam, pData);
                }
            }

            return (CObject*)result;
        }

        internal unsafe static CRuntimeClass* znt() {
            return abcs();
        }

        /// <summary>
        /// The two integer fields at offsets 136 and 148 are limited to 0..10 during data exchange.
        /// The string fields have no range check.
        /// </summary>
        internal unsafe static void znz(CAxisPropertyPage* b, CDataExchange* pDX) {
            int* ptr = (int*)((byte*)b + 136);
            DDX_Text(pDX, 1027, ptr);
            DDV_MinMaxLong(pDX, *ptr, 0, 10);

            DDX_Text(pDX, 1018, (ATL.aj*)((byte*)b + 140));
            DDX_Text(pDX, 1020, (ATL.aj*)((byte*)b + 144));

            int* ptr2 = (int*)((byte*)b + 148);
            DDX_Text(pDX, 1028, ptr2);
            DDV_MinMaxLong(pDX, *ptr2, 0, 10);

            DDX_Text(pDX, 1021, (ATL.aj*)((byte*)b + 152));
            DDX_Text(pDX, 1022, (ATL.aj*)((byte*)b + 156));
        }

        internal unsafe static AFX_MSGMAP* zoa(CAxisPropertyPage* b) {
            return zob();
        }
    }
}
