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
    /// COleDispatchDriver, copy-construct b from src, and return b. The cast is only valid while
    /// each of these types starts with a COleDispatchDriver layout.
    /// </summary>
    [SpecialName]
    unsafe internal static Walls* Walls_CopyConstruct(Walls* b, Walls* dispatchSrc)
    {
        // The return value of COleDispatchDriver_CopyConstruct is ignored. b is returned directly,
        // so callers always get back their own destination pointer.
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static TickLabels* TickLabels_CopyConstruct(TickLabels* b, TickLabels* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static PlotArea* PlotArea_CopyConstruct(PlotArea* b, PlotArea* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static ChartArea* ChartArea_CopyConstruct(ChartArea* b, ChartArea* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static Legend* Legend_CopyConstruct(Legend* b, Legend* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static ErrorBars* ErrorBars_CopyConstruct(ErrorBars* b, ErrorBars* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static DataTable* DataTable_CopyConstruct(DataTable* b, DataTable* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static Phonetic* Phonetic_CopyConstruct(Phonetic* b, Phonetic* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static Shape* Shape_CopyConstruct(Shape* b, Shape* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static Shapes* Shapes_CopyConstruct(Shapes* b, Shapes* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static ShapeRange* ShapeRange_CopyConstruct(ShapeRange* b, ShapeRange* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static GroupShapes* GroupShapes_CopyConstruct(GroupShapes* b, GroupShapes* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static TextFrame* TextFrame_CopyConstruct(TextFrame* b, TextFrame* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static ConnectorFormat* ConnectorFormat_CopyConstruct(ConnectorFormat* b, ConnectorFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static FreeformBuilder* FreeformBuilder_CopyConstruct(FreeformBuilder* b, FreeformBuilder* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static ControlFormat* ControlFormat_CopyConstruct(ControlFormat* b, ControlFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static OLEFormat* OLEFormat_CopyConstruct(OLEFormat* b, OLEFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    [SpecialName]
    unsafe internal static LinkFormat* LinkFormat_CopyConstruct(LinkFormat* b, LinkFormat* dispatchSrc)
    {
        Module1.COleDispatchDriver_CopyConstruct((COleDispatchDriver*)b, (COleDispatchDriver*)dispatchSrc);
        return b;
    }

    unsafe internal static void InvokeCalloutFormatMethod10(CalloutFormat* b)
    {
        // Flag 1 with a zero result type and a null buffer means nothing is returned. It matches
        // the COM DISPATCH_METHOD value.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 10, 1, 0, 0, 0);
    }

    /// <summary>
    /// Getters pass flag 2, which matches the COM DISPATCH_PROPERTYGET value, and type 0xc, which
    /// is VT_VARIANT. The result is written into *c.
    /// </summary>
    unsafe internal static tagVARIANT* GetShapeNodeProperty101(ShapeNode* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 101, 2, 0xc, c, 0);
        // c is returned so the caller can use the result inline. The caller owns the storage
        // behind c, and it must be valid and writable before the call.
        return c;
    }

    unsafe internal static void InvokeTextEffectFormatMethod10(TextEffectFormat* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 10, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeThreeDFormatMethod12(ThreeDFormat* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 12, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeFillFormatMethod15(FillFormat* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 15, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod279(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod349(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 349, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod1068(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1068, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod945(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 945, 1, 0, 0, 0);
    }

    /// <summary>
    /// Same getter pattern on the application object. Any earlier content of *c is written over by
    /// the call.
    /// </summary>
    unsafe internal static tagVARIANT* GetApplicationProperty942(_Application* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 942, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeApplicationMethod302(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 302, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeApplicationMethod301(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 301, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetApplicationProperty386(_Application* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 386, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeApplicationMethod303(_Application* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 303, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod304(_Chart* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod117(_Chart* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartMethod1120(_Chart* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1120, 1, 0, 0, 0);
    }

    /// <summary>
    /// Chart getters 58 and 59 use adjacent member numbers but are independent reads. Neither
    /// depends on the other being called first.
    /// </summary>
    unsafe internal static tagVARIANT* GetChartProperty58(_Chart* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 58, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetChartProperty59(_Chart* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 59, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeChartMethod1417(_Chart* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1417, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeSheetsMethod117(Sheets* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Property read on the Sheets collection. The result always comes back as a VARIANT, whatever
    /// the underlying property type.
    /// </summary>
    unsafe internal static tagVARIANT* GetSheetsProperty558(Sheets* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 558, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeWorksheetMethod304(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod117(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod279(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod970(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 970, 1, 0, 0, 0);
    }

    /// <summary>
    /// Worksheet getters 790 and 791 follow the same out-buffer rule: c is filled and handed back.
    /// </summary>
    unsafe internal static tagVARIANT* GetWorksheetProperty790(_Worksheet* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 790, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetWorksheetProperty791(_Worksheet* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 791, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeWorksheetMethod1426(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1426, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod794(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 794, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod409(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 409, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod1436(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1436, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorksheetMethod1437(_Worksheet* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1437, 1, 0, 0, 0);
    }

    /// <summary>
    /// Same member number as InvokeApplicationMethod279, but issued against the _Global wrapper
    /// rather than _Application.
    /// </summary>
    unsafe internal static void InvokeGlobalMethod279(_Global* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod304(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod973(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 973, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod1452(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1452, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod977(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 977, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod978(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 978, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod946(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 946, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod283(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 283, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod995(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 995, 1, 0, 0, 0);
    }

    /// <summary>
    /// Workbook read. The result lives in the caller's buffer, not in this class.
    /// </summary>
    unsafe internal static tagVARIANT* GetWorkbookProperty1173(_Workbook* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1173, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeWorkbookMethod1468(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1468, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookMethod1476(_Workbook* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1476, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbooksMethod277(Workbooks* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 277, 1, 0, 0, 0);
    }

    /// <summary>
    /// The Font getters below are all plain property reads, each with its own member number.
    /// Several numbers repeat on Borders (99, 97) and Range (110), where they are unrelated members
    /// of those interfaces.
    /// </summary>
    unsafe internal static tagVARIANT* GetFontProperty180(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 180, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty96(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 96, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty99(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 99, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty97(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 97, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty177(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 177, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty101(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 101, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty110(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 110, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty221(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 221, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty103(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 103, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty104(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 104, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty105(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 105, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty179(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 179, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty178(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 178, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetFontProperty106(Font* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 106, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeWindowMethod304(Window* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWindowMethod1115(Window* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1115, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWindowMethod1116(Window* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1116, 1, 0, 0, 0);
    }

    /// <summary>
    /// Window getters read into c and return it, like the other Get* helpers.
    /// </summary>
    unsafe internal static tagVARIANT* GetWindowProperty139(Window* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 139, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetWindowProperty663(Window* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 663, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod304(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    /// <summary>
    /// The Range helpers below mix void methods and VARIANT getters. Check the flag and the result
    /// type of each one before reusing a member number for a new helper.
    /// </summary>
    unsafe internal static tagVARIANT* GetRangeProperty1063(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1063, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod448(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 448, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod237(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 237, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod1036(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1036, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod279(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod111(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 111, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod113(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 113, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod112(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod239(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 239, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod1037(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1037, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty242(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 242, 2, 0xc, c, 0);
        return c;
    }

    /// <summary>
    /// Unlike the other Invoke* helpers, this one passes flag 1 together with a VARIANT result type
    /// and buffer. The method's return value is captured in *c and c is returned.
    /// </summary>
    unsafe internal static tagVARIANT* InvokeRangeMethod245(Range* b, tagVARIANT* c)
    {
        // Changing the flag to 2 here would turn the call into a property read, which is a
        // different call on the Range object.
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 245, 1, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod248(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 248, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod249(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 249, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod250(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 250, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod251(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 251, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty261(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 261, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty586(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 586, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty262(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 262, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty263(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 263, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty264(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 264, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty265(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 265, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod571(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 571, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty266(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 266, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty267(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 267, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty123(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 123, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty268(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 268, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty136(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 136, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty201(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 201, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod495(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 495, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty127(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 127, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod253(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 253, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty269(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 269, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod1384(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1384, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty208(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 208, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty110(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 110, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty193(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 193, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty1097(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1097, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty134(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 134, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty271(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 271, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty504(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 504, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod883(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 883, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty272(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 272, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod235(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRangeMethod496(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 496, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty585(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 585, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod878(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 878, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty209(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 209, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty260(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 260, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty273(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 273, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty138(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 138, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty126(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 126, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod244(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 244, 1, 0, 0, 0);
    }

    unsafe internal static tagVARIANT* GetRangeProperty274(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 274, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty275(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 275, 2, 0xc, c, 0);
        return c;
    }

    /// <summary>
    /// Member number 6 is also used by GetBordersProperty6. The two are separate members because
    /// they belong to different interfaces.
    /// </summary>
    unsafe internal static tagVARIANT* GetRangeProperty6(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 6, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty1388(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1388, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty137(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 137, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty122(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 122, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetRangeProperty276(Range* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 276, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static void InvokeRangeMethod1390(Range* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1390, 1, 0, 0, 0);
    }

    /// <summary>
    /// Event-interface wrappers are called the same way as the other objects. Numbers 304, 1530 and
    /// 279 also recur on DocEvents and WorkbookEvents.
    /// </summary>
    unsafe internal static void InvokeChartEventsMethod304(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1530(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod256(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 256, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1535(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1535, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod1536(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1536, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeChartEventsMethod279(ChartEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeVPageBreakMethod117(VPageBreak* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeHPageBreakMethod117(HPageBreak* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeRecentFileMethod117(RecentFile* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod304(DocEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod1530(DocEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeDocEventsMethod279(DocEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 279, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeStyleMethod117(Style* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Style read that shares member number 208 with GetRangeProperty208 on a different interface.
    /// </summary>
    unsafe internal static tagVARIANT* GetStyleProperty208(Style* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 208, 2, 0xc, c, 0);
        return c;
    }

    /// <summary>
    /// Borders getters fill c and return it. The caller must supply one buffer per call if it needs
    /// to keep the results side by side.
    /// </summary>
    unsafe internal static tagVARIANT* GetBordersProperty99(Borders* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 99, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetBordersProperty97(Borders* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 97, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetBordersProperty119(Borders* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 119, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetBordersProperty6(Borders* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 6, 2, 0xc, c, 0);
        return c;
    }

    unsafe internal static tagVARIANT* GetBordersProperty120(Borders* b, tagVARIANT* c)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 120, 2, 0xc, c, 0);
        return c;
    }

    /// <summary>
    /// Toolbar, ToolbarButton, MenuBar, Menu and MenuItem all call member 117 as a void method.
    /// Each call acts only on the object passed in as b.
    /// </summary>
    unsafe internal static void InvokeToolbarMethod117(Toolbar* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarMethod555(Toolbar* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 555, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod966(ToolbarButton* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 966, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod117(ToolbarButton* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod562(ToolbarButton* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 562, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod967(ToolbarButton* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 967, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeToolbarButtonMethod555(ToolbarButton* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 555, 1, 0, 0, 0);
    }

    /// <summary>
    /// WorkbookEvents helpers are void calls with no result buffer. Any value the call produces is
    /// discarded.
    /// </summary>
    unsafe internal static void InvokeWorkbookEventsMethod682(WorkbookEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 682, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod304(WorkbookEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1530(WorkbookEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1530, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1552(WorkbookEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1552, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeWorkbookEventsMethod1553(WorkbookEvents* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1553, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod304(MenuBar* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod117(MenuBar* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuBarMethod555(MenuBar* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 555, 1, 0, 0, 0);
    }

    unsafe internal static void InvokeMenuMethod117(Menu* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }

    /// <summary>
    /// Last helper: it uses the same void-method pattern, with flag 1, no result type and a null
    /// buffer.
    /// </summary>
    unsafe internal static void InvokeMenuItemMethod117(MenuItem* b)
    {
        Module1.COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
}
