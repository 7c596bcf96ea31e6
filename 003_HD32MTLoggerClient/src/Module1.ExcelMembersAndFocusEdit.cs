internal partial class Module1
{
    /// <summary>
    /// Reads a property of the dispatch object by DISPID; the flags 2 and 12 are the COM
    /// property-get flag and VT_VARIANT, so the result is written into the caller's VARIANT and the
    /// same pointer is returned for chaining.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty814(DialogSheet* target, tagVARIANT* result)
    {
        // The caller owns result and must clear it after use, since the returned VARIANT may hold
        // an interface or string reference.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 814, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Calls a method by DISPID with no arguments and no result; the flags 1 and 0 are the COM
    /// method flag and VT_EMPTY.
    /// </summary>
    internal static unsafe void InvokeMethod117(DialogSheets* target)
    {
        // The same DISPID is sent to many unrelated object types below; each type's dispatch
        // interface decides what that DISPID means, so a wrapper cannot be reused on a type other
        // than the one it is declared for.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// Every property getter here passes 0 as the last argument, meaning no parameter list, so only
    /// properties that take no index or argument can be read through these wrappers; anything
    /// needing an argument needs a different call.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty558(DialogSheets* target, tagVARIANT* result)
    {
        // result is passed as an untyped buffer whose layout the helper takes from the type code
        // 12 before it; this wrapper does not clear result first, so any reference it already held
        // is not released here.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 558, 2, 12, (void*)result, 0);
        // No status is checked between the invoke and the return, so a failure has to surface from
        // the helper itself rather than through this return value.
        return result;
    }
    /// <summary>
    /// Shares its DISPID and name with the DialogSheets overload; only the pointer type tells the
    /// overloads apart.
    /// </summary>
    internal static unsafe void InvokeMethod117(Worksheets* target)
    {
        // The return buffer is 0 because the type code is 0, so nothing is written back and the
        // caller gets no success value from the call.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// This getter uses the same DISPID 558 as the DialogSheets getter; only the declared pointer
    /// type chooses between them, so casting a Worksheets pointer to reach the DialogSheets
    /// overload would send the call to the wrong interface.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty558(Worksheets* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 558, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// The three PageSetup getters, 1013, 1014 and 663, are independent reads; each makes its own
    /// dispatch round trip, and none needs another to be called first.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty1013(PageSetup* target, tagVARIANT* result)
    {
        // Each getter fills only the VARIANT it is given, so reading several PageSetup properties
        // at once needs one result per call, or the caller must clear and reuse a single one
        // between calls.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1013, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1014(PageSetup* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1014, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty663(PageSetup* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 663, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Name has one method, 117, and four getters numbered 938 to 941; the getters run separately,
    /// so there is no single call that returns all four values.
    /// </summary>
    internal static unsafe void InvokeMethod117(Name* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty938(Name* target, tagVARIANT* result)
    {
        // The pointer cast is not checked at run time; target must really point at an object laid
        // out as a COleDispatchDriver, or the helper reads a dispatch pointer from the wrong
        // memory.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 938, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty939(Name* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 939, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty940(Name* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 940, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty941(Name* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 941, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// ChartObject and ChartObjects expose the same DISPIDs 602, 551, 565, 117, 617 and 605;
    /// ChartObject alone also has 304, which OLEFormat uses as well.
    /// </summary>
    internal static unsafe void InvokeMethod602(ChartObject* target)
    {
        // Method wrappers pass flag 1 and no return buffer, so even if the dispatched member
        // produced a value it would be discarded.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(ChartObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty617(ChartObject* target, tagVARIANT* result)
    {
        // 617 is read with the property-get flag 2; invoking the same DISPID as a method would
        // need flag 1 and is a different call, which no wrapper in this set makes.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod605(ChartObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod304(ChartObject* target)
    {
        // 304 is also sent to OLEFormat further down; the number matches, but each interface
        // decides on its own what it does.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }
    /// <summary>
    /// The ChartObjects wrappers mirror the ChartObject ones call for call, except that no 304
    /// overload is declared for ChartObjects, so passing a ChartObjects pointer to InvokeMethod304
    /// will not compile.
    /// </summary>
    internal static unsafe void InvokeMethod602(ChartObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(ChartObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty617(ChartObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod605(ChartObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0, 0, 0);
    }
    /// <summary>
    /// Mailer has only getters, with DISPIDs 974 and 981 to 984, declared out of numeric order;
    /// declaration order has no effect, since each call names its DISPID directly.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty983(Mailer* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 983, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty982(Mailer* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 982, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty984(Mailer* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 984, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty981(Mailer* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 981, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty974(Mailer* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 974, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// CustomView has two argumentless methods, 496 and 117; neither wrapper returns anything, so a
    /// caller can learn of a failure only through the helper's own error reporting.
    /// </summary>
    internal static unsafe void InvokeMethod496(CustomView* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 496, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(CustomView* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// FormatConditions and FormatCondition both get a 117 overload; the collection and the single
    /// item are separate pointer types, and the overload is chosen from whichever one the caller
    /// holds.
    /// </summary>
    internal static unsafe void InvokeMethod117(FormatConditions* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(FormatCondition* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Comment* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// _QueryTable mixes two methods, 1589 and 117, with two getters, 1432 and 1480; the getters
    /// need a caller-supplied result, and the methods need nothing beyond the target.
    /// </summary>
    internal static unsafe void InvokeMethod1589(_QueryTable* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1589, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1432(_QueryTable* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1432, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1480(_QueryTable* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1480, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod117(_QueryTable* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// DISPID 6 is a low number, but it is dispatched like the others; only the Parameter interface
    /// defines its meaning.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty6(Parameter* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 6, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Parameters, Validation and Hyperlinks each have only the 117 method here, so no property of
    /// these three can be read through this set.
    /// </summary>
    internal static unsafe void InvokeMethod117(Parameters* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Validation* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Hyperlinks* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// Hyperlink has 1476 besides the shared 117; Hyperlinks, the collection, has only 117.
    /// </summary>
    internal static unsafe void InvokeMethod1476(Hyperlink* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1476, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Hyperlink* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// The Filter wrappers only read, through 796 and 798; nothing in this set writes to a Filter.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty796(Filter* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 796, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty798(Filter* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 798, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Border and Interior both read DISPIDs 99 and 97; Border adds 119 and 120, and Interior adds
    /// 132, 95, 100 and 98.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty99(Border* target, tagVARIANT* result)
    {
        // The value type inside the returned VARIANT comes from the dispatch interface, not from
        // this wrapper, so callers must check its vt before reading a field.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 99, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty97(Border* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 97, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty119(Border* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 119, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty120(Border* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 120, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// This overload sends 99 to an Interior rather than a Border; the number is the same, but the
    /// object's own interface resolves it.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty99(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 99, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty97(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 97, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty132(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 132, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty95(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 95, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty100(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 100, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty98(Interior* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 98, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// ChartFillFormat has a single argumentless method, 1627, and no getters in this set.
    /// </summary>
    internal static unsafe void InvokeMethod1627(ChartFillFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1627, 1, 0, 0, 0);
    }
    /// <summary>
    /// Axis has one getter, 156, and two methods, 117 and 235.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty156(Axis* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 156, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod117(Axis* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// 235 appears on most chart element types from here to DataTable; each type has its own
    /// overload, so the compiler picks the one that matches the pointer's declared type.
    /// </summary>
    internal static unsafe void InvokeMethod235(Axis* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(ChartTitle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartTitle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// ChartTitle, AxisTitle, DataLabel and DataLabels share the getters 136, 134, 137 and 1525 and
    /// the methods 235 and 117; only DataLabel and DataLabels add the getter 108.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty136(ChartTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty134(ChartTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty137(ChartTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// 1525 is also read from LegendEntry, TickLabels, ChartArea, Legend and DataTable; every one
    /// of these overloads fills the caller's VARIANT in the same way.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty1525(ChartTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod235(AxisTitle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(AxisTitle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(AxisTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty134(AxisTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty137(AxisTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1525(AxisTitle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// ChartGroup has a single getter, 1656, and no methods in this set.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty1656(ChartGroup* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1656, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Point and Series share the methods 112, 551, 117, 211 and 235; Series adds the getters 164,
    /// 1111 and 1664, and Point has no getters here.
    /// </summary>
    internal static unsafe void InvokeMethod112(Point* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(Point* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Point* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod211(Point* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Point* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Series* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(Series* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Series* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod211(Series* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Series* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    /// <summary>
    /// The three Series getters each need their own result VARIANT, and this wrapper leaves it to
    /// the caller to release whatever the VARIANT holds.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty164(Series* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 164, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1111(Series* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1111, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1664(Series* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1664, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod235(DataLabel* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataLabel* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(DataLabel* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty134(DataLabel* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty137(DataLabel* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataLabel* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// 108 is read only from DataLabel and DataLabels in this set; the other title-like types have
    /// no 108 overload.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty108(DataLabel* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 108, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod235(DataLabels* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataLabels* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(DataLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty134(DataLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty137(DataLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe tagVARIANT* GetProperty108(DataLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 108, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// LegendEntry has the methods 117 and 235 and the getter 1525.
    /// </summary>
    internal static unsafe void InvokeMethod117(LegendEntry* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LegendEntry* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(LegendEntry* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// LegendKey and Trendline each have the same three methods, 112, 117 and 235, and no getters.
    /// </summary>
    internal static unsafe void InvokeMethod112(LegendKey* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(LegendKey* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LegendKey* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Trendline* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Trendline* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Trendline* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    /// <summary>
    /// Of the chart element types here, Corners, Floor, Walls, PlotArea and ChartArea have no 117
    /// overload, so passing one of them to InvokeMethod117 fails to compile instead of dispatching.
    /// </summary>
    internal static unsafe void InvokeMethod235(Corners* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    /// <summary>
    /// SeriesLines, HiLoLines, Gridlines, DropLines, LeaderLines, UpBars and DownBars each have
    /// just 235 and 117.
    /// </summary>
    internal static unsafe void InvokeMethod235(SeriesLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(SeriesLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(HiLoLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(HiLoLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Gridlines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Gridlines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(DropLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DropLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// LeaderLines declares 117 before 235; the order of the wrappers does not matter, since each
    /// call stands alone.
    /// </summary>
    internal static unsafe void InvokeMethod117(LeaderLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LeaderLines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(UpBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(UpBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(DownBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DownBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// Floor and Walls share 235, 112, 161 and 211; Walls adds the getter 162.
    /// </summary>
    internal static unsafe void InvokeMethod235(Floor* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Floor* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    /// <summary>
    /// The 161 getter on Floor and the one on Walls are separate overloads with the same body; the
    /// value comes from whichever object the pointer refers to.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty161(Floor* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 161, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod211(Floor* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Walls* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Walls* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty161(Walls* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 161, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod211(Walls* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 211, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty162(Walls* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 162, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// TickLabels has the methods 117 and 235 and the getter 1525.
    /// </summary>
    internal static unsafe void InvokeMethod117(TickLabels* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(TickLabels* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(TickLabels* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// PlotArea has only the two methods 235 and 112.
    /// </summary>
    internal static unsafe void InvokeMethod235(PlotArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(PlotArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    /// <summary>
    /// ChartArea has the methods 235, 111, 113, 551 and 112 and the getter 1525; Legend shares 111
    /// with it, and no other type here has 113.
    /// </summary>
    internal static unsafe void InvokeMethod235(ChartArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod111(ChartArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 111, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod113(ChartArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 113, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(ChartArea* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(ChartArea* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Legend has the methods 235, 117 and 111 and the getter 1525.
    /// </summary>
    internal static unsafe void InvokeMethod235(Legend* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Legend* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod111(Legend* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 111, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(Legend* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// ErrorBars has the three methods 235, 117 and 112 and no getters.
    /// </summary>
    internal static unsafe void InvokeMethod235(ErrorBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ErrorBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(ErrorBars* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 112, 1, 0, 0, 0);
    }
    /// <summary>
    /// DataTable has the methods 235 and 117 and the getter 1525.
    /// </summary>
    internal static unsafe void InvokeMethod235(DataTable* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataTable* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataTable* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// Shape and ShapeRange share 1675, 117, 1682, 1683 and 1689 and the getter 621; Shape alone
    /// adds 551 and 565, which ChartObject also has.
    /// </summary>
    internal static unsafe void InvokeMethod1675(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1675, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1682(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1682, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1683(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1683, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1689(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1689, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty621(Shape* target, tagVARIANT* result)
    {
        // The 621 getter on Shape and the one on ShapeRange have the same body; what comes back
        // depends on whether the target is one shape or a range.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 621, 2, 12, (void*)result, 0);
        return result;
    }
    internal static unsafe void InvokeMethod551(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(Shape* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0, 0, 0);
    }
    /// <summary>
    /// Shapes, the collection, has only the method 1737 here and none of the Shape or ShapeRange
    /// DISPIDs.
    /// </summary>
    internal static unsafe void InvokeMethod1737(Shapes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1737, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1675(ShapeRange* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1675, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ShapeRange* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1682(ShapeRange* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1682, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1683(ShapeRange* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1683, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1689(ShapeRange* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1689, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty621(ShapeRange* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 621, 2, 12, (void*)result, 0);
        return result;
    }
    /// <summary>
    /// ConnectorFormat has two argumentless methods, 1753 and 1755, and no getters.
    /// </summary>
    internal static unsafe void InvokeMethod1753(ConnectorFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1753, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1755(ConnectorFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1755, 1, 0, 0, 0);
    }
    /// <summary>
    /// ControlFormat, OLEFormat and LinkFormat each have one argumentless method, 853, 304 and 680
    /// in turn.
    /// </summary>
    internal static unsafe void InvokeMethod853(ControlFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 853, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod304(OLEFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod680(LinkFormat* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 680, 1, 0, 0, 0);
    }
    /// <summary>
    /// Releases the dispatch driver; calling any wrapper above on driver afterwards is not valid.
    /// </summary>
    internal static unsafe void ReleaseDriver(COleDispatchDriver* driver)
    {
        // Only the driver's dispatch reference is let go here; the memory at driver stays with the
        // caller, who must not pass it to any wrapper again unless a new dispatch is attached.
        COleDispatchDriver_ReleaseDispatch(driver);
    }
    /// <summary>
    /// Turns file dropping on or off for the edit control's window.
    /// </summary>
    internal static unsafe void EnableFileDrop(CFocusEditCtrl* self, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bEnable)
    {
        // The Win32 call takes a BOOL, so the managed bool is turned into 1 or 0 here.
        int accept = bEnable ? 1 : 0;
        // The int at offset 32 is passed as the window handle, so this offset must stay in step
        // with the native object layout.
        DragAcceptFiles(*(int*)((nint)self + 32), accept);
    }
    /// <summary>
    /// self is not used; every instance shares the one message map returned by
    /// CFocusEditCtrl_GetThisMessageMap.
    /// </summary>
    internal static unsafe AFX_MSGMAP* GetMessageMap(CFocusEditCtrl* self)
    {
        // The framework walks the returned map to route window messages to this control, so this
        // value decides which handlers run.
        return CFocusEditCtrl_GetThisMessageMap();
    }
    /// <summary>
    /// Repaints the whole client area when focus arrives, so any drawing that depends on focus is
    /// redone.
    /// </summary>
    internal static unsafe int InvalidateOnSetFocus(CFocusEditCtrl* self)
    {
        // A null rectangle means the whole client area, and the last argument 1 also erases the
        // background before painting.
        InvalidateRect(*(int*)((nint)self + 32), 0, 1);
        // Returns 0 to report that the message was handled.
        return 0;
    }
    /// <summary>
    /// Does the same full repaint as the focus-gain handler, so the look tied to focus is cleared
    /// when focus leaves.
    /// </summary>
    internal static unsafe int InvalidateOnKillFocus(CFocusEditCtrl* self)
    {
        // Focus loss uses the same handle at offset 32 and the same erase flag as focus gain; the
        // two handlers must stay in step, or the focus-dependent drawing is left stale after one
        // of the transitions.
        InvalidateRect(*(int*)((nint)self + 32), 0, 1);
        // As in the focus-gain handler, 0 reports the message as handled.
        return 0;
    }
    /// <summary>
    /// Creation handler; the base creation runs first and files are accepted only if it succeeded.
    /// </summary>
    internal static unsafe int OnCreate(CFocusEditCtrl* self, tagCREATESTRUCTA* lpCreateStruct)
    {
        // A -1 from the base creation must be passed on unchanged, since it tells Windows to stop
        // creating the window.
        if (CWnd_Default((CWnd*)self) == -1) return -1;
        // File drop is always enabled at creation, whatever EnableFileDrop set earlier.
        DragAcceptFiles(*(int*)((nint)self + 32), 1);
        // Returning 0 lets window creation carry on; only the -1 path above stops it.
        return 0;
    }
    /// <summary>
    /// Filters typed characters before the edit control sees them; returning 1 swallows the
    /// message, while any other case goes on to the base translation.
    /// </summary>
    internal static unsafe int PreTranslateMessage(CFocusEditCtrl* self, tagMSG* pMsg)
    {
        // Only WM_CHAR (258) is filtered; key-down and other messages always pass through.
        if (*(int*)((nint)pMsg + 4) == 258)
        {
            // The character comes from the low byte of wParam; ch is signed for strchr, and code is
            // its unsigned form for the range checks.
            sbyte ch = (sbyte)(*(int*)((nint)pMsg + 8));
            // Worked case: a wParam of 200 gives ch = -56 and code = 200, so the range tests below
            // see 200 and block it, while strchr is still searched with the signed value.
            byte code = (byte)ch;
            // Control+V arrives as character 22 and counts as a paste while Control is held; the
            // high bit of GetKeyState shows a key is down. Shift+Insert sends no character, so the
            // control pastes it itself.
            bool paste = ch == 22 && (ushort)(GetKeyState(17) & 32768) != 0;
            // A paste is sent as WM_PASTE (770) to the control itself and the typed character is
            // dropped, so pasted text skips the per-character checks below.
            if (paste)
            {
                // SendMessageA runs the paste synchronously, so the text is inserted before this
                // method returns; WM_PASTE takes 0 for both wParam and lParam.
                SendMessageA(*(int*)((nint)self + 32), 770u, 0u, 0);
                // Returning 1 makes the message loop skip translating and dispatching this
                // message, so the control never receives character 22 and inserts no control
                // character.
                return 1;
            }
            // When the flag at offset 113 is set and the string at offset 100 is not empty, that
            // string acts as an allow-list; it takes priority over the deny-list test that
            // follows.
            if (*(byte*)((nint)self + 113) != 0 && !CSimpleString_IsEmpty((ATL.CSimpleString*)((nint)self + 100)))
            {
                // Backspace (8) is always allowed so the user can still delete. Any other
                // character missing from the allow-list is swallowed. strchr also matches the
                // terminating NUL, so a character code of 0 is never rejected here.
                if (ch != 8 && strchr(CSimpleString_GetString((ATL.CSimpleString*)((nint)self + 100)), ch) == null)
                    return 1;
            }
            else if (*(byte*)((nint)self + 112) != 0 && !CSimpleString_IsEmpty((ATL.CSimpleString*)((nint)self + 96)))
            {
                // Deny-list mode: characters found in the string at offset 96, any code above 127,
                // and the backslash (92) are all swallowed.
                if (strchr(CSimpleString_GetString((ATL.CSimpleString*)((nint)self + 96)), ch) != null || code > 127u || code == 92)
                    return 1;
            }
            else if (code > 127u)
            {
                // When no list is active, only characters above 127 are blocked, so plain ASCII
                // input always passes.
                return 1;
            }
        }
        // Everything not swallowed goes to the base PreTranslateMessage, which decides the final
        // return value.
        return CWnd_PreTranslateMessage((CWnd*)self, pMsg);
    }
}
