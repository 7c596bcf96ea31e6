/*
 * Binds MFC's COleDispatchDriver constructors from mfc140.dll and builds two families of thin
 * static helpers on them for the automation wrappers such as Range, Workbook, Chart and Font. The
 * copy helpers upcast a typed destination and source to COleDispatchDriver, run the MFC copy
 * constructor, and hand back the destination. The invoke helpers each call
 * COleDispatchDriver_InvokeHelper with one fixed member number and no arguments. Most get nothing
 * back; the rest have a VARIANT written into a buffer the caller supplies. No helper keeps state
 * between calls, so data moves only through the target and result pointers the caller passes in,
 * and each target must already be a constructed wrapper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

internal partial class Module1
{
    /// <summary>
    /// COleDispatchDriver's copy constructor, which every *_CopyConstruct helper below uses to copy
    /// one wrapper into another. The two constructors after it take a raw IDispatch pointer or
    /// nothing.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport("mfc140.dll", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern COleDispatchDriver* COleDispatchDriver_CopyConstruct(COleDispatchDriver* p0, COleDispatchDriver* p1);

    /// <summary>
    /// Overload that takes a raw IDispatch pointer plus an int, in place of a second wrapper.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport("mfc140.dll", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern COleDispatchDriver* COleDispatchDriver_Construct(COleDispatchDriver* p0, IDispatch* p1, int p2);

    /// <summary>
    /// Single-argument overload that acts on the wrapper p0 alone.
    /// </summary>
    [MethodImpl(MethodImplOptions.Unmanaged)]
    [DllImport("mfc140.dll", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern COleDispatchDriver* COleDispatchDriver_Construct(COleDispatchDriver* p0);

    /// <summary>
    /// All *_CopyConstruct helpers below share one shape: upcast both typed wrappers to
    /// COleDispatchDriver, copy-construct self from src, and return self. The cast is only valid
    /// while each of these types starts with a COleDispatchDriver layout.
    /// </summary>
    [SpecialName]
    unsafe internal static Walls* Walls_CopyConstruct(Walls* self, Walls* dispatchSrc)
    {
        // The return value of COleDispatchDriver_CopyConstruct is ignored. self is returned
        // directly, so callers always get back their own destination pointer.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    /// <summary>
    /// SpecialNameAttribute only marks the member as special to the runtime and to tools. It plays
    /// no part in the copy, and the body behaves the same with or without it. Among the helpers
    /// shown, only the copy helpers carry it.
    /// </summary>
    [SpecialName]
    unsafe internal static TickLabels* TickLabels_CopyConstruct(TickLabels* self, TickLabels* dispatchSrc)
    {
        // The argument order matches the extern's p0 and p1: destination first, source second.
        // Swapping them, as in TickLabels_CopyConstruct(&b, &a) instead of (&a, &b), copies in the
        // other direction and leaves the intended destination untouched.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        // The caller gets its own destination back, so it can pass the copy straight to another
        // helper, for example a getter, without naming the variable again.
        return self;
    }

    [SpecialName]
    unsafe internal static PlotArea* PlotArea_CopyConstruct(PlotArea* self, PlotArea* dispatchSrc)
    {
        // self is treated as raw storage being constructed and dispatchSrc as a finished wrapper.
        // Under MFC's copy constructor, both end up referring to the same dispatch interface, and
        // the copy takes its own reference to it.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static ChartArea* ChartArea_CopyConstruct(ChartArea* self, ChartArea* dispatchSrc)
    {
        // The pointer casts reinterpret rather than convert. The typed parameters keep a ChartArea
        // copy from compiling against a PlotArea, but inside the body both are seen only as
        // COleDispatchDriver.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static Legend* Legend_CopyConstruct(Legend* self, Legend* dispatchSrc)
    {
        // Legend gets no special handling. The body is identical to every other copy helper, and
        // only the static types of the two pointers differ.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static ErrorBars* ErrorBars_CopyConstruct(ErrorBars* self, ErrorBars* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static DataTable* DataTable_CopyConstruct(DataTable* self, DataTable* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static Phonetic* Phonetic_CopyConstruct(Phonetic* self, Phonetic* dispatchSrc)
    {
        // Each helper only forwards to the MFC copy constructor. Nothing beyond that call happens,
        // so whatever that constructor does to self is the whole effect.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static Shape* Shape_CopyConstruct(Shape* self, Shape* dispatchSrc)
    {
        // Shape, Shapes, ShapeRange and GroupShapes are four distinct wrapper types despite their
        // similar names. Each has its own copy helper, so passing a Shapes* here needs an explicit
        // cast at the call site.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static Shapes* Shapes_CopyConstruct(Shapes* self, Shapes* dispatchSrc)
    {
        // The typed copy helpers share one body, so a new wrapper type needs only a renamed copy
        // of this pattern. That holds as long as the new type also starts with the
        // COleDispatchDriver layout.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static ShapeRange* ShapeRange_CopyConstruct(ShapeRange* self, ShapeRange* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static GroupShapes* GroupShapes_CopyConstruct(GroupShapes* self, GroupShapes* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static TextFrame* TextFrame_CopyConstruct(TextFrame* self, TextFrame* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static ConnectorFormat* ConnectorFormat_CopyConstruct(ConnectorFormat* self, ConnectorFormat* dispatchSrc)
    {
        // ConnectorFormat follows the same destination-then-source rule, and dispatchSrc must
        // already be a constructed wrapper when the call is made.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static FreeformBuilder* FreeformBuilder_CopyConstruct(FreeformBuilder* self, FreeformBuilder* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static ControlFormat* ControlFormat_CopyConstruct(ControlFormat* self, ControlFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static OLEFormat* OLEFormat_CopyConstruct(OLEFormat* self, OLEFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        return self;
    }

    [SpecialName]
    unsafe internal static LinkFormat* LinkFormat_CopyConstruct(LinkFormat* self, LinkFormat* dispatchSrc)
    {
        // LinkFormat's helper is the last of the copy family. Every invoke helper after it takes
        // the wrapper as its only input and does no copying.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)self, (COleDispatchDriver*)dispatchSrc);
        // self is returned untouched, so the result equals the first argument on every call.
        return self;
    }

    unsafe internal static void InvokeCalloutFormatMethod10(CalloutFormat* target)
    {
        // Flag 1 with a zero result type and a null buffer means nothing is returned. It matches
        // the COM DISPATCH_METHOD value.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 10, 1, 0, 0, 0);
    }

    /// <summary>
    /// Getters pass flag 2, which matches the COM DISPATCH_PROPERTYGET value, and type 0xc, which
    /// is VT_VARIANT. The result is written into *result.
    /// </summary>
    unsafe internal static tagVARIANT* GetShapeNodeProperty101(ShapeNode* target, tagVARIANT* result)
    {
        // The argument list reads as target, member 101, flag 2, result type 0xc, buffer result,
        // and a trailing 0 for the parameter slot. With that slot empty, the property is read with
        // no arguments.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 101, 2, 0xc, result, 0);
        // result is returned so the caller can use the result inline. The caller owns the storage
        // behind result, and it must be valid and writable before the call.
        return result;
    }

    unsafe internal static void InvokeTextEffectFormatMethod10(TextEffectFormat* target)
    {
        // Member number 10 is also used by the CalloutFormat helper. The number is looked up by
        // each object's own dispatch interface, so the two calls are unrelated.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 10, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeThreeDFormatMethod12(ThreeDFormat* target)
    {
        // Worked contrast: in the getters, 0xc (decimal 12) sits in the result-type slot. Here 12
        // sits in the member slot, and the result type is 0. A swap of those two positions would
        // ask for a different member and a VARIANT result.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 12, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeFillFormatMethod15(FillFormat* target)
    {
        // A result type of 0 (VT_EMPTY) with a null buffer tells the helper to discard whatever
        // the member returns. A non-null buffer would be paired with a real result type, as in
        // InvokeRangeMethod245.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 15, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod279(_Application* target)
    {
        // The void signature gives the caller nothing to check. Any failure, such as an unknown
        // member number on this object, can only surface from the call itself.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod349(_Application* target)
    {
        // No state lives between these calls, so 349, 1068 and 945 can be invoked in any order the
        // caller chooses. Nothing here makes one depend on another having run first.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 349, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod1068(_Application* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1068, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod945(_Application* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 945, 1, 0, 0, 0);
    }

    /// <summary>
    /// Same getter pattern on the application object. Any earlier content of *result is written
    /// over by the call.
    /// </summary>
    unsafe internal static tagVARIANT* GetApplicationProperty942(_Application* target, tagVARIANT* result)
    {
        // result is passed through unchanged as the buffer argument. It must point at a real
        // tagVARIANT, because the call writes through it before result is returned.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 942, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeApplicationMethod302(_Application* target)
    {
        // 301, 302 and 303 are adjacent member numbers, but each helper issues exactly one call.
        // The order they appear in here implies no call order.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 302, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod301(_Application* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 301, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetApplicationProperty386(_Application* target, tagVARIANT* result)
    {
        // Property 386 follows the same pattern as 942: target selects the object and result
        // receives the value. The returned pointer equals result, so
        // GetApplicationProperty386(app, &v) == &v.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 386, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeApplicationMethod303(_Application* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 303, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod304(_Chart* target)
    {
        // Member 304 also appears on Worksheet, Workbook, Window, Range and several event
        // wrappers. Each use is bound by the target's own interface, and the chart call reaches
        // only the chart passed in.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod117(_Chart* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod1120(_Chart* target)
    {
        // Member numbers above 1000, such as 1120 here, are dispatched like the small ones.
        // Nothing in the helper depends on the size of the number.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1120, 1, 0, 0, 0);
    }

    /// <summary>
    /// Chart getters 58 and 59 use adjacent member numbers but are independent reads. Neither
    /// depends on the other being called first.
    /// </summary>
    unsafe internal static tagVARIANT* GetChartProperty58(_Chart* target, tagVARIANT* result)
    {
        // Each read is a fresh call to the object. Nothing is cached in Module1, so reading
        // property 58 twice makes two separate calls and may return different values if the chart
        // changed in between.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 58, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetChartProperty59(_Chart* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 59, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeChartMethod1417(_Chart* target)
    {
        // A void call with flag 1, like the other chart methods. The chart wrapper must already be
        // constructed, since the call reads it through its COleDispatchDriver part.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1417, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeSheetsMethod117(Sheets* target)
    {
        // Sheets is the collection wrapper, not a single sheet. Member 117 here goes to the
        // collection's interface, separate from the same number on _Worksheet or _Chart.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Property read on the Sheets collection. The result always comes back as a VARIANT, whatever
    /// the underlying property type.
    /// </summary>
    unsafe internal static tagVARIANT* GetSheetsProperty558(Sheets* target, tagVARIANT* result)
    {
        // The value arrives typed as VT_VARIANT (0xc), so the caller inspects the VARIANT's own
        // type tag to learn what was actually returned.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 558, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeWorksheetMethod304(_Worksheet* target)
    {
        // The worksheet helpers take a _Worksheet*. A Sheets* or _Chart* needs an explicit cast to
        // compile here, which keeps the per-type helpers from being mixed up by accident.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod117(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod279(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod970(_Worksheet* target)
    {
        // Like every void helper, this one takes only the target. A member that needs arguments
        // cannot be reached through it, because the parameter slot is always 0.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 970, 1, 0, 0, 0);
    }

    /// <summary>
    /// Worksheet getters 790 and 791 follow the same out-buffer rule: result is filled and handed
    /// back.
    /// </summary>
    unsafe internal static tagVARIANT* GetWorksheetProperty790(_Worksheet* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 790, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetWorksheetProperty791(_Worksheet* target, tagVARIANT* result)
    {
        // Calling GetWorksheetProperty790 and then GetWorksheetProperty791 with the same buffer
        // leaves only 791's value in it, because each call writes over the buffer.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 791, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeWorksheetMethod1426(_Worksheet* target)
    {
        // 1426 and the later 1436 and 1437 are independent single calls. None of these helpers
        // reads a value left by another.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1426, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod794(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 794, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod409(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 409, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod1436(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1436, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod1437(_Worksheet* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1437, 1, 0, 0, 0);
    }

    /// <summary>
    /// Same member number as InvokeApplicationMethod279, but issued against the _Global wrapper
    /// rather than _Application.
    /// </summary>
    unsafe internal static void InvokeGlobalMethod279(_Global* target)
    {
        // The body matches InvokeApplicationMethod279 except for the static type of target. A
        // caller holding an _Application wrapper cannot pass it here without a cast.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod304(_Workbook* target)
    {
        // Workbook methods are void calls on the one workbook passed in. Other open workbooks are
        // untouched unless the member itself affects them.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod973(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 973, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod1452(_Workbook* target)
    {
        // 1452 is sent as a method call with flag 1. Sending it with flag 2 would request a
        // property read instead and would need a result buffer.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1452, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod977(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 977, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod978(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 978, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod946(_Workbook* target)
    {
        // As with the other workbook calls, the trailing zeros mean no result type, no buffer and
        // no arguments.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 946, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod283(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 283, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod995(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 995, 1, 0, 0, 0);
    }

    /// <summary>
    /// Workbook read. The result lives in the caller's buffer, not in this class.
    /// </summary>
    unsafe internal static tagVARIANT* GetWorkbookProperty1173(_Workbook* target, tagVARIANT* result)
    {
        // The returned pointer equals result, so GetWorkbookProperty1173(wb, &v) returns &v and
        // the value can be read through either.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1173, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeWorkbookMethod1468(_Workbook* target)
    {
        // 1468 and 1476 are void calls with no arguments, made against the one workbook passed as
        // target.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1468, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod1476(_Workbook* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1476, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbooksMethod277(Workbooks* target)
    {
        // Workbooks is the collection wrapper, distinct from _Workbook. Member 277 here goes to
        // the collection's interface.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 277, 1, 0, 0, 0);
    }

    /// <summary>
    /// The Font getters below are all plain property reads, each with its own member number.
    /// Several numbers repeat on Borders (99, 97) and Range (110), where they are unrelated members
    /// of those interfaces.
    /// </summary>
    unsafe internal static tagVARIANT* GetFontProperty180(Font* target, tagVARIANT* result)
    {
        // The Font getters differ only in the member number. Each passes target unchanged and
        // writes one VARIANT into result per call.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 180, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty96(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 96, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty99(Font* target, tagVARIANT* result)
    {
        // 99 is read the same way on Font and on Borders, yet the numbers are resolved separately
        // by each interface, so the values have no tie to each other.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 99, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty97(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 97, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty177(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 177, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty101(Font* target, tagVARIANT* result)
    {
        // 101 is also used by GetShapeNodeProperty101. The target type decides which object
        // answers.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 101, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty110(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 110, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty221(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 221, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty103(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 103, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty104(Font* target, tagVARIANT* result)
    {
        // 103, 104 and 105 are adjacent but independent reads. Calling them in a different order
        // changes nothing here.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 104, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty105(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 105, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty179(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 179, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty178(Font* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 178, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetFontProperty106(Font* target, tagVARIANT* result)
    {
        // The last Font getter fills result and returns the same pointer, like the rest of the
        // group.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 106, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeWindowMethod304(Window* target)
    {
        // Window methods act on the window passed in as target. The void return means any result
        // the member produces is dropped.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWindowMethod1115(Window* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1115, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWindowMethod1116(Window* target)
    {
        // 1115 and 1116 are separate void calls. Neither helper calls the other or needs it first.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1116, 1, 0, 0, 0);
    }

    /// <summary>
    /// Window getters read into result and return it, like the other Get* helpers.
    /// </summary>
    unsafe internal static tagVARIANT* GetWindowProperty139(Window* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 139, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetWindowProperty663(Window* target, tagVARIANT* result)
    {
        // Like the other window getter, property 663 comes back as a VARIANT in the caller's
        // storage, and nothing is kept in Module1.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 663, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod304(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    /// <summary>
    /// The Range helpers below mix void methods and VARIANT getters. Check the flag and the result
    /// type of each one before reusing a member number for a new helper.
    /// </summary>
    unsafe internal static tagVARIANT* GetRangeProperty1063(Range* target, tagVARIANT* result)
    {
        // First of many Range getters. Each one is a single property read with the same flag and
        // result type; only the member number changes.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1063, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod448(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 448, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod237(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 237, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod1036(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1036, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod279(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod111(Range* target)
    {
        // 111, 112 and 113 are each issued alone with no arguments. Their helpers appear in the
        // order 111, 113, 112, which sets no call order.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 111, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod113(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 113, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod112(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod239(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 239, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod1037(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1037, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty242(Range* target, tagVARIANT* result)
    {
        // result must stay valid for the call's duration, since the value for 242 is written into
        // it before the pointer is returned.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 242, 2, 0xc, result, 0);
        return result;
    }

    /// <summary>
    /// Unlike the other Invoke* helpers, this one passes flag 1 together with a VARIANT result type
    /// and buffer. The method's return value is captured in *result and result is returned.
    /// </summary>
    unsafe internal static tagVARIANT* InvokeRangeMethod245(Range* target, tagVARIANT* result)
    {
        // Changing the flag to 2 here would turn the call into a property read, which is a
        // different call on the Range object.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 245, 1, 0xc, result, 0);
        // Returning result lets this method's value be used inline, exactly like a getter's, even
        // though the call is made with flag 1.
        return result;
    }

    unsafe internal static void InvokeRangeMethod248(Range* target)
    {
        // 248 through 251 are four separate void methods with consecutive numbers. Each helper
        // issues one call.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 248, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod249(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 249, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod250(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 250, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod251(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 251, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty261(Range* target, tagVARIANT* result)
    {
        // The 261 to 276 getter run is spread among void helpers such as 571. Check the flag and
        // result type before copying one of them for a new member.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 261, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty586(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 586, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty262(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 262, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty263(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 263, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty264(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 264, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty265(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 265, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod571(Range* target)
    {
        // 571 sits among getters but is a void method call with nothing returned.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 571, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty266(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 266, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty267(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 267, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty123(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 123, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty268(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 268, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty136(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty201(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 201, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod495(Range* target)
    {
        // 495 and the later 496 are both void method calls, not property reads, despite their
        // neighbouring numbers.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 495, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty127(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 127, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod253(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 253, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty269(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 269, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod1384(Range* target)
    {
        // 1384 goes through the same path as the small numbers. The helper never checks that the
        // member exists on the range.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1384, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty208(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 208, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty110(Range* target, tagVARIANT* result)
    {
        // 110 also appears on Font. This call reaches the range's own member 110, and the result
        // is the range's value.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 110, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty193(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 193, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty1097(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1097, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty134(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty271(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 271, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty504(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 504, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod883(Range* target)
    {
        // 883 and 878 are separate void calls with no arguments, issued against the range passed
        // in.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 883, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty272(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 272, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod235(Range* target)
    {
        // 235 and 244 are void methods, while 242 and 245 nearby return values. The result-type
        // argument, 0 here and 0xc there, marks the difference.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod496(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 496, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty585(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 585, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod878(Range* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 878, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty209(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 209, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty260(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 260, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty273(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 273, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty138(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 138, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty126(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 126, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod244(Range* target)
    {
        // A void method placed between getters. Passing a result buffer would need both the result
        // type and the buffer to change together.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 244, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty274(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 274, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty275(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 275, 2, 0xc, result, 0);
        return result;
    }

    /// <summary>
    /// Member number 6 is also used by GetBordersProperty6. The two are separate members because
    /// they belong to different interfaces.
    /// </summary>
    unsafe internal static tagVARIANT* GetRangeProperty6(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 6, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty1388(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1388, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty137(Range* target, tagVARIANT* result)
    {
        // 122, 126, 127, 134, 136, 137 and 138 are independent property reads. Each one writes
        // only into its own result.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty122(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 122, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetRangeProperty276(Range* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 276, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static void InvokeRangeMethod1390(Range* target)
    {
        // Last Range helper. It follows the void method pattern, so no value from member 1390
        // reaches the caller.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1390, 1, 0, 0, 0);
    }

    /// <summary>
    /// Event-interface wrappers are called the same way as the other objects. Numbers 304, 1530 and
    /// 279 also recur on DocEvents and WorkbookEvents.
    /// </summary>
    unsafe internal static void InvokeChartEventsMethod304(ChartEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1530(ChartEvents* target)
    {
        // 1530 also appears on DocEvents and WorkbookEvents, each resolved by its own interface.
        // The calls here go only to the ChartEvents object.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod256(ChartEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 256, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1535(ChartEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1535, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1536(ChartEvents* target)
    {
        // 1535 and 1536 are consecutive but separate void calls on the same events object.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1536, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod279(ChartEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeVPageBreakMethod117(VPageBreak* target)
    {
        // VPageBreak and HPageBreak are distinct wrapper types with identical helpers for member
        // 117. A horizontal break wrapper needs a cast before it can go to the vertical helper.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeHPageBreakMethod117(HPageBreak* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRecentFileMethod117(RecentFile* target)
    {
        // RecentFile follows the same void pattern on member 117. The call touches only the
        // RecentFile object passed as target.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod304(DocEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod1530(DocEvents* target)
    {
        // DocEvents reuses 304, 1530 and 279. Each helper here issues one method call with no
        // arguments and no result.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod279(DocEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeStyleMethod117(Style* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Style read that shares member number 208 with GetRangeProperty208 on a different interface.
    /// </summary>
    unsafe internal static tagVARIANT* GetStyleProperty208(Style* target, tagVARIANT* result)
    {
        // The Style read writes into result and returns it. A caller reading both a style and a
        // range with member 208 needs two buffers to keep both values.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 208, 2, 0xc, result, 0);
        return result;
    }

    /// <summary>
    /// Borders getters fill result and return it. The caller must supply one buffer per call if it
    /// needs to keep the results side by side.
    /// </summary>
    unsafe internal static tagVARIANT* GetBordersProperty99(Borders* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 99, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetBordersProperty97(Borders* target, tagVARIANT* result)
    {
        // 97 is read on Borders and on Font. The target's interface decides which member answers,
        // so the values are unrelated.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 97, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetBordersProperty119(Borders* target, tagVARIANT* result)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 119, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetBordersProperty6(Borders* target, tagVARIANT* result)
    {
        // Property 6 on Borders is read the same way as property 6 on Range. The static target
        // type keeps the two helpers apart at compile time.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 6, 2, 0xc, result, 0);
        return result;
    }

    unsafe internal static tagVARIANT* GetBordersProperty120(Borders* target, tagVARIANT* result)
    {
        // 119 and 120 are independent reads. Neither needs the other to run first.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 120, 2, 0xc, result, 0);
        return result;
    }

    /// <summary>
    /// Toolbar, ToolbarButton, MenuBar, Menu and MenuItem all call member 117 as a void method.
    /// Each call acts only on the object passed in as target.
    /// </summary>
    unsafe internal static void InvokeToolbarMethod117(Toolbar* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarMethod555(Toolbar* target)
    {
        // 555 is also invoked on ToolbarButton and MenuBar. Each call is resolved by the target's
        // own interface.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 555, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod966(ToolbarButton* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 966, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod117(ToolbarButton* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod562(ToolbarButton* target)
    {
        // 562, 966 and 967 are void calls on one toolbar button. No argument reaches the member,
        // since the parameter slot is 0.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 562, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod967(ToolbarButton* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 967, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod555(ToolbarButton* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 555, 1, 0, 0, 0);
    }

    /// <summary>
    /// WorkbookEvents helpers are void calls with no result buffer. Any value the call produces is
    /// discarded.
    /// </summary>
    unsafe internal static void InvokeWorkbookEventsMethod682(WorkbookEvents* target)
    {
        // 682, 1552 and 1553 are unique to WorkbookEvents among these helpers. The shared numbers
        // 304 and 1530 follow below.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 682, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod304(WorkbookEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1530(WorkbookEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1552(WorkbookEvents* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1552, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1553(WorkbookEvents* target)
    {
        // Like every event-wrapper helper, this call needs a constructed WorkbookEvents wrapper as
        // target.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1553, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod304(MenuBar* target)
    {
        // MenuBar's helpers for 304, 117 and 555 use the same pattern as the toolbar ones and
        // reach only the menu bar passed in.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod117(MenuBar* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod555(MenuBar* target)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 555, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuMethod117(Menu* target)
    {
        // Menu and MenuItem are separate wrapper types. Each gets its own 117 helper, so the
        // compiler rejects passing one where the other is expected.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Last helper: it uses the same void-method pattern, with flag 1, no result type and a null
    /// buffer.
    /// </summary>
    unsafe internal static void InvokeMenuItemMethod117(MenuItem* target)
    {
        // Member 117 is sent to the menu item passed in, with no arguments, no result type and no
        // buffer.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
}
