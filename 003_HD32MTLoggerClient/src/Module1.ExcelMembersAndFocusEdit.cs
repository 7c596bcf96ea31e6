internal partial class Module1
{
    /// <summary>
    /// Reads a property of the dispatch object by DISPID; the flags 2 and 12 are the COM
    /// property-get flag and VT_VARIANT, so the result is written into the caller's VARIANT and the
    /// same pointer is returned for chaining.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty814(DialogSheet* b, tagVARIANT* c)
    {
        // The caller owns c and must clear it after use, since the returned VARIANT may hold an
        // interface or string reference.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 814, 2, 12, (void*)c, 0);
        return c;
    }
    /// <summary>
    /// Calls a method by DISPID with no arguments and no result; the flags 1 and 0 are the COM
    /// method flag and VT_EMPTY.
    /// </summary>
    internal static unsafe void InvokeMethod117(DialogSheets* b)
    {
        // The same DISPID is sent to many unrelated object types below; each type's dispatch
        // interface decides what that DISPID means, so a wrapper cannot be reused on a type other
        // than the one it is declared for.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty558(DialogSheets* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 558, 2, 12, (void*)c, 0);
        return c;
    }
    /// <summary>
    /// Shares its DISPID and name with the DialogSheets overload; only the pointer type tells the
    /// overloads apart.
    /// </summary>
    internal static unsafe void InvokeMethod117(Worksheets* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty558(Worksheets* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 558, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1013(PageSetup* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1013, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1014(PageSetup* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1014, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty663(PageSetup* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 663, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(Name* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty938(Name* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 938, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty939(Name* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 939, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty940(Name* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 940, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty941(Name* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 941, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod602(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 602, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 565, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty617(ChartObject* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 617, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod605(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 605, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod304(ChartObject* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod602(ChartObjects* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 602, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartObjects* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(ChartObjects* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 565, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartObjects* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty617(ChartObjects* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 617, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod605(ChartObjects* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 605, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty983(Mailer* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 983, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty982(Mailer* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 982, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty984(Mailer* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 984, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty981(Mailer* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 981, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty974(Mailer* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 974, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod496(CustomView* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 496, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(CustomView* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(FormatConditions* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(FormatCondition* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Comment* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1589(_QueryTable* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1589, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1432(_QueryTable* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1432, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1480(_QueryTable* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1480, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(_QueryTable* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    /// <summary>
    /// DISPID 6 is a low number, but it is dispatched like the others; only the Parameter interface
    /// defines its meaning.
    /// </summary>
    internal static unsafe tagVARIANT* GetProperty6(Parameter* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 6, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(Parameters* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Validation* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Hyperlinks* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1476(Hyperlink* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1476, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Hyperlink* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty796(Filter* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 796, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty798(Filter* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 798, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty99(Border* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 99, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty97(Border* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 97, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty119(Border* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 119, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty120(Border* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 120, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty99(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 99, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty97(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 97, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty132(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 132, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty95(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 95, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty100(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 100, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty98(Interior* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 98, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod1627(ChartFillFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1627, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty156(Axis* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 156, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(Axis* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Axis* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(ChartTitle* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ChartTitle* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(ChartTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 136, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty134(ChartTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 134, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty137(ChartTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 137, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1525(ChartTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(AxisTitle* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(AxisTitle* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(AxisTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 136, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty134(AxisTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 134, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty137(AxisTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 137, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1525(AxisTitle* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1656(ChartGroup* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1656, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod112(Point* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(Point* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Point* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod211(Point* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Point* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Series* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(Series* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Series* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod211(Series* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Series* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty164(Series* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 164, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1111(Series* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1111, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1664(Series* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1664, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(DataLabel* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataLabel* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(DataLabel* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 136, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty134(DataLabel* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 134, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty137(DataLabel* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 137, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataLabel* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty108(DataLabel* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 108, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(DataLabels* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataLabels* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty136(DataLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 136, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty134(DataLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 134, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty137(DataLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 137, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe tagVARIANT* GetProperty108(DataLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 108, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(LegendEntry* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LegendEntry* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(LegendEntry* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod112(LegendKey* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(LegendKey* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LegendKey* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Trendline* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Trendline* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Trendline* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Corners* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(SeriesLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(SeriesLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(HiLoLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(HiLoLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Gridlines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Gridlines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(DropLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DropLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(LeaderLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(LeaderLines* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(UpBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(UpBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(DownBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DownBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Floor* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Floor* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty161(Floor* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 161, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod211(Floor* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 211, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(Walls* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(Walls* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty161(Walls* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 161, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod211(Walls* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 211, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty162(Walls* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 162, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod117(TickLabels* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(TickLabels* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(TickLabels* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(PlotArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(PlotArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(ChartArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod111(ChartArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 111, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod113(ChartArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 113, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod551(ChartArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(ChartArea* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(ChartArea* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(Legend* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Legend* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod111(Legend* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 111, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(Legend* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod235(ErrorBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ErrorBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod112(ErrorBars* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 112, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod235(DataTable* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 235, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(DataTable* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty1525(DataTable* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1525, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod1675(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1675, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1682(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1682, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1683(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1683, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1689(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1689, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty621(Shape* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 621, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod551(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 551, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod565(Shape* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 565, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1737(Shapes* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1737, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1675(ShapeRange* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1675, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod117(ShapeRange* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 117, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1682(ShapeRange* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1682, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1683(ShapeRange* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1683, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1689(ShapeRange* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1689, 1, 0, 0, 0);
    }
    internal static unsafe tagVARIANT* GetProperty621(ShapeRange* b, tagVARIANT* c)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 621, 2, 12, (void*)c, 0);
        return c;
    }
    internal static unsafe void InvokeMethod1753(ConnectorFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1753, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod1755(ConnectorFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 1755, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod853(ControlFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 853, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod304(OLEFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 304, 1, 0, 0, 0);
    }
    internal static unsafe void InvokeMethod680(LinkFormat* b)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)b, 680, 1, 0, 0, 0);
    }
    /// <summary>
    /// Releases the dispatch driver; calling any wrapper above on b afterwards is not valid.
    /// </summary>
    internal static unsafe void ReleaseDriver(COleDispatchDriver* b)
    {
        COleDispatchDriver_ReleaseDispatch(b);
    }
    /// <summary>
    /// Turns file dropping on or off for the edit control's window.
    /// </summary>
    internal static unsafe void EnableFileDrop(CFocusEditCtrl* b, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bEnable)
    {
        // The Win32 call takes a BOOL, so the managed bool is turned into 1 or 0 here.
        int c = bEnable ? 1 : 0;
        // The int at offset 32 is passed as the window handle, so this offset must stay in step
        // with the native object layout.
        DragAcceptFiles(*(int*)((nint)b + 32), c);
    }
    /// <summary>
    /// b is not used; every instance shares the one message map returned by
    /// CFocusEditCtrl_GetThisMessageMap.
    /// </summary>
    internal static unsafe AFX_MSGMAP* GetMessageMap(CFocusEditCtrl* b)
    {
        return CFocusEditCtrl_GetThisMessageMap();
    }
    /// <summary>
    /// Repaints the whole client area when focus arrives, so any drawing that depends on focus is
    /// redone.
    /// </summary>
    internal static unsafe int InvalidateOnSetFocus(CFocusEditCtrl* b)
    {
        // A null rectangle means the whole client area, and the last argument 1 also erases the
        // background before painting.
        InvalidateRect(*(int*)((nint)b + 32), 0, 1);
        // Returns 0 to report that the message was handled.
        return 0;
    }
    /// <summary>
    /// Does the same full repaint as the focus-gain handler, so the look tied to focus is cleared
    /// when focus leaves.
    /// </summary>
    internal static unsafe int InvalidateOnKillFocus(CFocusEditCtrl* b)
    {
        InvalidateRect(*(int*)((nint)b + 32), 0, 1);
        return 0;
    }
    /// <summary>
    /// Creation handler; the base creation runs first and files are accepted only if it succeeded.
    /// </summary>
    internal static unsafe int OnCreate(CFocusEditCtrl* b, tagCREATESTRUCTA* lpCreateStruct)
    {
        // A -1 from the base creation must be passed on unchanged, since it tells Windows to stop
        // creating the window.
        if (CWnd_Default((CWnd*)b) == -1) return -1;
        // File drop is always enabled at creation, whatever EnableFileDrop set earlier.
        DragAcceptFiles(*(int*)((nint)b + 32), 1);
        return 0;
    }
    /// <summary>
    /// Filters typed characters before the edit control sees them; returning 1 swallows the
    /// message, while any other case goes on to the base translation.
    /// </summary>
    internal static unsafe int PreTranslateMessage(CFocusEditCtrl* b, tagMSG* pMsg)
    {
        // Only WM_CHAR (258) is filtered; key-down and other messages always pass through.
        if (*(int*)((nint)pMsg + 4) == 258)
        {
            // The character comes from the low byte of wParam; c is signed for strchr, and f is
            // its unsigned form for the range checks.
            sbyte c = (sbyte)(*(int*)((nint)pMsg + 8));
            byte f = (byte)c;
            // Control+V arrives as character 22 and counts as a paste while Control is held; the
            // high bit of GetKeyState shows a key is down. Shift+Insert sends no character, so the
            // control pastes it itself.
            bool paste = c == 22 && (ushort)(GetKeyState(17) & 32768) != 0;
            // A paste is sent as WM_PASTE (770) to the control itself and the typed character is
            // dropped, so pasted text skips the per-character checks below.
            if (paste)
            {
                SendMessageA(*(int*)((nint)b + 32), 770u, 0u, 0);
                return 1;
            }
            // When the flag at offset 113 is set and the string at offset 100 is not empty, that
            // string acts as an allow-list; it takes priority over the deny-list test that
            // follows.
            if (*(byte*)((nint)b + 113) != 0 && !CSimpleString_IsEmpty((ATL.CSimpleString*)((nint)b + 100)))
            {
                // Backspace (8) is always allowed so the user can still delete. Any other
                // character missing from the allow-list is swallowed. strchr also matches the
                // terminating NUL, so a character code of 0 is never rejected here.
                if (c != 8 && strchr(CSimpleString_GetString((ATL.CSimpleString*)((nint)b + 100)), c) == null)
                    return 1;
            }
            else if (*(byte*)((nint)b + 112) != 0 && !CSimpleString_IsEmpty((ATL.CSimpleString*)((nint)b + 96)))
            {
                // Deny-list mode: characters found in the string at offset 96, any code above 127,
                // and the backslash (92) are all swallowed.
                if (strchr(CSimpleString_GetString((ATL.CSimpleString*)((nint)b + 96)), c) != null || f > 127u || f == 92)
                    return 1;
            }
            else if (f > 127u)
            {
                // When no list is active, only characters above 127 are blocked, so plain ASCII
                // input always passes.
                return 1;
            }
        }
        // Everything not swallowed goes to the base PreTranslateMessage, which decides the final
        // return value.
        return CWnd_PreTranslateMessage((CWnd*)b, pMsg);
    }
}
