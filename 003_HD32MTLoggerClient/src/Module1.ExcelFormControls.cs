internal partial class Module1
{
    /// <summary>
    /// Every wrapper in this file calls COleDispatchDriver_InvokeHelper with the same six-argument
    /// shape: the driver cast to COleDispatchDriver*, a dispatch identifier, a call-kind value, a
    /// result type, a result pointer and a trailing zero. The cast only works if each wrapper type
    /// can be read as a COleDispatchDriver at the same address. A change to the layout of any of
    /// these types breaks every call for that type.
    /// </summary>
    internal static unsafe void ChartsInvoke117(Charts* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Wrappers named Get pass call kind 2, result type 12 and the caller's buffer. In COM these
    /// numbers match DISPATCH_PROPERTYGET (2) and VT_VARIANT (12). The caller owns the tagVARIANT
    /// behind result and must supply valid storage. The same pointer is returned unchanged so the
    /// call can be used inline as an expression.
    /// </summary>
    internal static unsafe tagVARIANT* ChartsGet558(Charts* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 558, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// The number in each wrapper's name is the dispatch identifier it sends. Renaming a wrapper
    /// without changing its identifier, or the reverse, leaves the two out of step. Callers pick a
    /// wrapper by its name.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke602(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// Sends method 551 with call kind 1, result type 0 and a null result pointer. In COM those two
    /// numbers match DISPATCH_METHOD (1) and VT_EMPTY (0), so no return value is requested and the
    /// wrapper itself returns void.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke551(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// Method 565 is one of four argument-free methods, 602, 551, 565 and 605, that DrawingObjects
    /// sends. Every form-control type below, singular and plural, sends the same four.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke565(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// Identifier 117 is also sent as a method by the Charts, PivotFormula, PivotField, PivotItem,
    /// Characters and SoundNote wrappers. Each wrapper sends it with call kind 1 and no arguments.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke117(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Identifier 617 is read as a property getter on DrawingObjects and on every form-control
    /// wrapper below. The raw variant is handed back without conversion.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet617(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 is the last of the four shared methods. Like the others it hands no outcome back to the
    /// caller, because the result pointer is null and the wrapper returns void.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke605(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// DrawingObjects getters 846, 611 to 613, 136, 134, 1121 and 137 all follow the Get pattern.
    /// They take no arguments and fill one variant.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet846(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Getter 611 starts a run of three consecutive identifiers, 611 to 613. Only DrawingObjects
    /// reads them here, and no control type has a wrapper for any of the three.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet611(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 611, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Traced, this becomes InvokeHelper(driver as COleDispatchDriver*, 612, 2, 12, result, 0). The
    /// same result pointer is then returned, so the variant the caller passed is the one that
    /// receives the value.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet612(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 612, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 613 ends the run read only on DrawingObjects. The wrapper does not clear or free the variant
    /// before the call, so reusing one buffer hands its current contents straight to the helper.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet613(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 613, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 136 is read here and on Button and Buttons only. CheckBox, ListBox and the other control
    /// types have no wrapper that sends it.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet136(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 136, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 134, like 136 and 137, is shared with the Button pair alone. Code holding a CheckBox or
    /// Label pointer has no wrapper for this identifier.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet134(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 134, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 appears on exactly the same types as 846: DrawingObjects, Button(s), CheckBox(es),
    /// OptionButton(s), GroupBox(es) and Label. Any of those can read both values through matching
    /// wrappers.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet1121(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Identifier 853 is sent as a method with no arguments. The ListBox, ListBoxes, DropDown and
    /// DropDowns wrappers send the same identifier.
    /// </summary>
    internal static unsafe void DrawingObjectsInvoke853(DrawingObjects* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 853, 1, 0, 0, 0); }
    /// <summary>
    /// 137 is placed apart from 136 and 134 but uses the same getter call. Its Button-side
    /// counterparts are ButtonGet137 and ButtonsGet137, and no other type reads 137.
    /// </summary>
    internal static unsafe tagVARIANT* DrawingObjectsGet137(DrawingObjects* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 137, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// PivotCache mixes getters (1432, 1480, 686) with one argument-free method (1417). Each of
    /// these still makes a single dispatch call.
    /// </summary>
    internal static unsafe tagVARIANT* PivotCacheGet1432(PivotCache* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1432, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1417 is the only PivotCache call here with result type 0. The other three PivotCache
    /// wrappers each fill a caller variant.
    /// </summary>
    internal static unsafe void PivotCacheInvoke1417(PivotCache* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1417, 1, 0, 0, 0); }
    /// <summary>
    /// Because the pointer comes back unchanged, a call such as PivotCacheGet1480(cache, &amp;v)
    /// can be nested directly as an argument that expects a tagVARIANT*.
    /// </summary>
    internal static unsafe tagVARIANT* PivotCacheGet1480(PivotCache* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1480, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 686 goes out through a PivotCache driver here. PivotTableGet686 sends the same number
    /// through a PivotTable driver.
    /// </summary>
    internal static unsafe tagVARIANT* PivotCacheGet686(PivotCache* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 686, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Sends 117 as a method through a PivotFormula driver. Only the driver type in the signature
    /// separates it from the other 117 wrappers, and PivotFormula has no other wrapper in this
    /// file.
    /// </summary>
    internal static unsafe void PivotFormulaInvoke117(PivotFormula* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// PivotTable shares getter identifier 686 with PivotCache. The shared number goes to a
    /// different driver type here, so these two wrappers are not interchangeable.
    /// </summary>
    internal static unsafe tagVARIANT* PivotTableGet686(PivotTable* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 686, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// PivotTable method 1492 takes no arguments and requests no result, so the driver pointer is
    /// its only input.
    /// </summary>
    internal static unsafe void PivotTableInvoke1492(PivotTable* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1492, 1, 0, 0, 0); }
    /// <summary>
    /// 680 uses the same call kind and null result as 1492; only the identifier differs between the
    /// two PivotTable methods.
    /// </summary>
    internal static unsafe void PivotTableInvoke680(PivotTable* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 680, 1, 0, 0, 0); }
    /// <summary>
    /// The PivotField getters 723, 133, 734, 735 and 724 each return their value only through the
    /// caller's variant.
    /// </summary>
    internal static unsafe tagVARIANT* PivotFieldGet723(PivotField* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 723, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Getter 133 is read only on PivotField in this file. It sits among identifiers in the 700s,
    /// but wrapper order has no effect on what each one sends.
    /// </summary>
    internal static unsafe tagVARIANT* PivotFieldGet133(PivotField* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 133, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 734 and 735 are adjacent identifiers read by separate wrappers. Editing the number in one of
    /// them would make it read the other property under the old name.
    /// </summary>
    internal static unsafe tagVARIANT* PivotFieldGet734(PivotField* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 734, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Getter 735 makes one dispatch call with the caller's buffer and returns that same buffer.
    /// </summary>
    internal static unsafe tagVARIANT* PivotFieldGet735(PivotField* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 735, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 724 follows 723 numerically but is listed last among the PivotField wrappers. Callers reach
    /// it by its name, not its position.
    /// </summary>
    internal static unsafe tagVARIANT* PivotFieldGet724(PivotField* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 724, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// PivotField's only method here is 117. It is sent with call kind 1 and result type 0, like
    /// every 117 wrapper in the file.
    /// </summary>
    internal static unsafe void PivotFieldInvoke117(PivotField* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// 721 is PivotItem's one getter in this file, and its value reaches the caller only through
    /// the passed variant.
    /// </summary>
    internal static unsafe tagVARIANT* PivotItemGet721(PivotItem* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 721, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 117 on PivotItem goes through a PivotItem pointer cast to COleDispatchDriver*. The pointer
    /// must therefore refer to an object laid out as described at the top of the file.
    /// </summary>
    internal static unsafe void PivotItemInvoke117(PivotItem* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Characters has just this one wrapper, method 117, in the file.
    /// </summary>
    internal static unsafe void CharactersInvoke117(Characters* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// SoundNote methods 117, 918 and 919 pass no arguments. Any call that needs parameters cannot
    /// go through these wrappers.
    /// </summary>
    internal static unsafe void SoundNoteInvoke117(SoundNote* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// 918 and 919 are consecutive SoundNote method identifiers. Each wrapper sends exactly one of
    /// them and returns nothing.
    /// </summary>
    internal static unsafe void SoundNoteInvoke918(SoundNote* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 918, 1, 0, 0, 0); }
    /// <summary>
    /// 919 uses the same argument-free method call as 918. No result is requested, since the result
    /// type is 0 and the result pointer is null.
    /// </summary>
    internal static unsafe void SoundNoteInvoke919(SoundNote* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 919, 1, 0, 0, 0); }
    /// <summary>
    /// The form-control groups below come in singular and plural pairs, for example Button and
    /// Buttons. Each member of a pair sends identical identifiers and flags. A change to one member
    /// usually needs the same change in its partner.
    /// </summary>
    internal static unsafe void ButtonInvoke602(Button* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// Apart from the driver type, ButtonInvoke551 makes the same call as DrawingObjectsInvoke551.
    /// </summary>
    internal static unsafe void ButtonInvoke551(Button* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Button sends no result buffer. The plural partner is ButtonsInvoke565.
    /// </summary>
    internal static unsafe void ButtonInvoke565(Button* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// Every form-control type in this file, singular and plural, also sends 117 with these same
    /// flags, as well as the non-control types listed above.
    /// </summary>
    internal static unsafe void ButtonInvoke117(Button* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 on Button reads into the caller's variant exactly as DrawingObjectsGet617 does,
    /// and returns the pointer it was given.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet617(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 closes Button's four shared methods, and none of the four reports a value back.
    /// </summary>
    internal static unsafe void ButtonInvoke605(Button* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// Identifier 1525 appears only on Button and Buttons, so only those types can read it through
    /// these wrappers.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet1525(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1525, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 136 through a Button driver; DrawingObjectsGet136 is the same call on a DrawingObjects
    /// driver.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet136(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 136, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 134 for Button; the plural partner is ButtonsGet134, and DrawingObjects is the only other
    /// type that reads it.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet134(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 134, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 137 is the third getter that Button shares only with Buttons and DrawingObjects.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet137(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 137, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 846 on Button is the same getter that CheckBox, OptionButton, GroupBox and Label read.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet846(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for Button. In this file 1121 and 846 always appear together on the same types.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonGet1121(Button* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Buttons has twelve wrappers with the same identifiers, in the same order, as Button's
    /// twelve: 602, 551, 565, 117, 617, 605, 1525, 136, 134, 137, 846 and 1121.
    /// </summary>
    internal static unsafe void ButtonsInvoke602(Buttons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// The sent call is identical to ButtonInvoke551, but the compiler still keeps Button and
    /// Buttons pointers apart.
    /// </summary>
    internal static unsafe void ButtonsInvoke551(Buttons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Buttons makes one dispatch call and requests no result.
    /// </summary>
    internal static unsafe void ButtonsInvoke565(Buttons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for Buttons, sent with the same flags as every other 117 wrapper.
    /// </summary>
    internal static unsafe void ButtonsInvoke117(Buttons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for Buttons; the value returned is result itself, whatever the call wrote into
    /// it.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet617(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for Buttons ends the four shared methods.
    /// </summary>
    internal static unsafe void ButtonsInvoke605(Buttons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 1525 on Buttons is the plural side of ButtonGet1525, and no third type sends it.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet1525(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1525, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 136 for Buttons, matching ButtonGet136.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet136(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 136, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 134 for Buttons, matching ButtonGet134.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet134(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 134, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 137 for Buttons, matching ButtonGet137.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet137(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 137, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 846 for Buttons fills the caller's variant.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet846(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for Buttons is the last of its twelve wrappers.
    /// </summary>
    internal static unsafe tagVARIANT* ButtonsGet1121(Buttons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// CheckBox starts with the same four methods as Button. It has no 1525, 136, 134 or 137
    /// wrapper, and instead adds getter 6.
    /// </summary>
    internal static unsafe void CheckBoxInvoke602(CheckBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for CheckBox; apart from the pointer type, it is the same call that Button sends.
    /// </summary>
    internal static unsafe void CheckBoxInvoke551(CheckBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for CheckBox, with no result requested.
    /// </summary>
    internal static unsafe void CheckBoxInvoke565(CheckBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for CheckBox, the identifier shared by every driver type that has a method wrapper in
    /// this file.
    /// </summary>
    internal static unsafe void CheckBoxInvoke117(CheckBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 on CheckBox fills the passed variant and returns the same pointer.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxGet617(CheckBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for CheckBox completes its shared methods.
    /// </summary>
    internal static unsafe void CheckBoxInvoke605(CheckBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 on CheckBox, the same getter that DrawingObjects and the Button pair read.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxGet846(CheckBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for CheckBox, appearing here together with 846 as it does on every type that has
    /// either.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxGet1121(CheckBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Identifier 6 is read only on CheckBox(es) and OptionButton(s). No other control type here
    /// has a wrapper for it.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxGet6(CheckBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 6, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// CheckBoxes mirrors CheckBox's nine wrappers in order: 602, 551, 565, 117, 617, 605, 846,
    /// 1121 and 6.
    /// </summary>
    internal static unsafe void CheckBoxesInvoke602(CheckBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for CheckBoxes, identical in flags to CheckBoxInvoke551.
    /// </summary>
    internal static unsafe void CheckBoxesInvoke551(CheckBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for CheckBoxes.
    /// </summary>
    internal static unsafe void CheckBoxesInvoke565(CheckBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for CheckBoxes.
    /// </summary>
    internal static unsafe void CheckBoxesInvoke117(CheckBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for CheckBoxes writes through the caller's pointer.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxesGet617(CheckBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for CheckBoxes.
    /// </summary>
    internal static unsafe void CheckBoxesInvoke605(CheckBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for CheckBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxesGet846(CheckBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for CheckBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxesGet1121(CheckBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Getter 6 for CheckBoxes, the plural side of CheckBoxGet6.
    /// </summary>
    internal static unsafe tagVARIANT* CheckBoxesGet6(CheckBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 6, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// OptionButton carries the same nine identifiers as CheckBox, in the same order; only the
    /// driver type differs.
    /// </summary>
    internal static unsafe void OptionButtonInvoke602(OptionButton* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for OptionButton.
    /// </summary>
    internal static unsafe void OptionButtonInvoke551(OptionButton* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for OptionButton.
    /// </summary>
    internal static unsafe void OptionButtonInvoke565(OptionButton* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for OptionButton.
    /// </summary>
    internal static unsafe void OptionButtonInvoke117(OptionButton* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for OptionButton returns the caller's buffer.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonGet617(OptionButton* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for OptionButton.
    /// </summary>
    internal static unsafe void OptionButtonInvoke605(OptionButton* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for OptionButton.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonGet846(OptionButton* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for OptionButton.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonGet1121(OptionButton* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 6 is the lowest identifier in the file. Here it is read through an OptionButton driver with
    /// the usual getter flags.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonGet6(OptionButton* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 6, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// OptionButtons repeats OptionButton's nine wrappers, with the same order and the same flags.
    /// </summary>
    internal static unsafe void OptionButtonsInvoke602(OptionButtons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for OptionButtons.
    /// </summary>
    internal static unsafe void OptionButtonsInvoke551(OptionButtons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for OptionButtons.
    /// </summary>
    internal static unsafe void OptionButtonsInvoke565(OptionButtons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for OptionButtons.
    /// </summary>
    internal static unsafe void OptionButtonsInvoke117(OptionButtons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for OptionButtons.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonsGet617(OptionButtons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for OptionButtons.
    /// </summary>
    internal static unsafe void OptionButtonsInvoke605(OptionButtons* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for OptionButtons.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonsGet846(OptionButtons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for OptionButtons.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonsGet1121(OptionButtons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Getter 6 for OptionButtons is its last wrapper.
    /// </summary>
    internal static unsafe tagVARIANT* OptionButtonsGet6(OptionButtons* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 6, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// EditBox, ScrollBar, Spinner and their plural types expose only the shared method set and
    /// getter 617. Their wrappers include no other getter.
    /// </summary>
    internal static unsafe void EditBoxInvoke602(EditBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for EditBox; EditBox has six wrappers in all, the four shared methods plus 117 and
    /// getter 617.
    /// </summary>
    internal static unsafe void EditBoxInvoke551(EditBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for EditBox.
    /// </summary>
    internal static unsafe void EditBoxInvoke565(EditBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for EditBox.
    /// </summary>
    internal static unsafe void EditBoxInvoke117(EditBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 is EditBox's only read, and it returns the passed pointer.
    /// </summary>
    internal static unsafe tagVARIANT* EditBoxGet617(EditBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for EditBox.
    /// </summary>
    internal static unsafe void EditBoxInvoke605(EditBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// EditBoxes has the same six wrappers as EditBox, in the same order.
    /// </summary>
    internal static unsafe void EditBoxesInvoke602(EditBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for EditBoxes.
    /// </summary>
    internal static unsafe void EditBoxesInvoke551(EditBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for EditBoxes.
    /// </summary>
    internal static unsafe void EditBoxesInvoke565(EditBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for EditBoxes.
    /// </summary>
    internal static unsafe void EditBoxesInvoke117(EditBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for EditBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* EditBoxesGet617(EditBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for EditBoxes ends the pair.
    /// </summary>
    internal static unsafe void EditBoxesInvoke605(EditBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// ScrollBar uses exactly the EditBox set: 602, 551, 565, 117, 617 and 605.
    /// </summary>
    internal static unsafe void ScrollBarInvoke602(ScrollBar* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for ScrollBar.
    /// </summary>
    internal static unsafe void ScrollBarInvoke551(ScrollBar* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for ScrollBar.
    /// </summary>
    internal static unsafe void ScrollBarInvoke565(ScrollBar* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for ScrollBar.
    /// </summary>
    internal static unsafe void ScrollBarInvoke117(ScrollBar* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for ScrollBar, its only value read.
    /// </summary>
    internal static unsafe tagVARIANT* ScrollBarGet617(ScrollBar* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for ScrollBar.
    /// </summary>
    internal static unsafe void ScrollBarInvoke605(ScrollBar* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// ScrollBars matches ScrollBar's six wrappers one for one.
    /// </summary>
    internal static unsafe void ScrollBarsInvoke602(ScrollBars* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for ScrollBars.
    /// </summary>
    internal static unsafe void ScrollBarsInvoke551(ScrollBars* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for ScrollBars.
    /// </summary>
    internal static unsafe void ScrollBarsInvoke565(ScrollBars* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for ScrollBars.
    /// </summary>
    internal static unsafe void ScrollBarsInvoke117(ScrollBars* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for ScrollBars.
    /// </summary>
    internal static unsafe tagVARIANT* ScrollBarsGet617(ScrollBars* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for ScrollBars.
    /// </summary>
    internal static unsafe void ScrollBarsInvoke605(ScrollBars* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// ListBox has eight wrappers: the six shared ones plus getter 862 and method 853.
    /// </summary>
    internal static unsafe void ListBoxInvoke602(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for ListBox.
    /// </summary>
    internal static unsafe void ListBoxInvoke551(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for ListBox.
    /// </summary>
    internal static unsafe void ListBoxInvoke565(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for ListBox.
    /// </summary>
    internal static unsafe void ListBoxInvoke117(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for ListBox.
    /// </summary>
    internal static unsafe tagVARIANT* ListBoxGet617(ListBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for ListBox.
    /// </summary>
    internal static unsafe void ListBoxInvoke605(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// ListBox and DropDown add getter 862 and method 853 to the shared set. Their plural types
    /// have 853 but no 862 wrapper.
    /// </summary>
    internal static unsafe tagVARIANT* ListBoxGet862(ListBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 862, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 853 for ListBox is a method call with no result. DrawingObjects sends the same identifier.
    /// </summary>
    internal static unsafe void ListBoxInvoke853(ListBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 853, 1, 0, 0, 0); }
    /// <summary>
    /// ListBoxes has seven wrappers, one fewer than ListBox, because it has no 862 getter.
    /// </summary>
    internal static unsafe void ListBoxesInvoke602(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for ListBoxes.
    /// </summary>
    internal static unsafe void ListBoxesInvoke551(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for ListBoxes.
    /// </summary>
    internal static unsafe void ListBoxesInvoke565(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for ListBoxes.
    /// </summary>
    internal static unsafe void ListBoxesInvoke117(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for ListBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* ListBoxesGet617(ListBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for ListBoxes.
    /// </summary>
    internal static unsafe void ListBoxesInvoke605(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 853 for ListBoxes is the only method it has beyond the shared set.
    /// </summary>
    internal static unsafe void ListBoxesInvoke853(ListBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 853, 1, 0, 0, 0); }
    /// <summary>
    /// GroupBox and Label, with their plural types, add getters 846 and 1121 to the shared set.
    /// These match the getters on DrawingObjects, CheckBox(es) and OptionButton(s).
    /// </summary>
    internal static unsafe void GroupBoxInvoke602(GroupBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for GroupBox; GroupBox has eight wrappers, the shared six plus getters 846 and 1121.
    /// </summary>
    internal static unsafe void GroupBoxInvoke551(GroupBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for GroupBox.
    /// </summary>
    internal static unsafe void GroupBoxInvoke565(GroupBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for GroupBox.
    /// </summary>
    internal static unsafe void GroupBoxInvoke117(GroupBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for GroupBox.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxGet617(GroupBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for GroupBox.
    /// </summary>
    internal static unsafe void GroupBoxInvoke605(GroupBox* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for GroupBox, read into the caller's variant.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxGet846(GroupBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for GroupBox.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxGet1121(GroupBox* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// GroupBoxes matches GroupBox's eight wrappers in the same order.
    /// </summary>
    internal static unsafe void GroupBoxesInvoke602(GroupBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for GroupBoxes.
    /// </summary>
    internal static unsafe void GroupBoxesInvoke551(GroupBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for GroupBoxes.
    /// </summary>
    internal static unsafe void GroupBoxesInvoke565(GroupBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for GroupBoxes.
    /// </summary>
    internal static unsafe void GroupBoxesInvoke117(GroupBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for GroupBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxesGet617(GroupBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for GroupBoxes.
    /// </summary>
    internal static unsafe void GroupBoxesInvoke605(GroupBoxes* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for GroupBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxesGet846(GroupBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for GroupBoxes.
    /// </summary>
    internal static unsafe tagVARIANT* GroupBoxesGet1121(GroupBoxes* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// DropDown has the same eight identifiers as ListBox, in the same order, ending with 862 and
    /// 853.
    /// </summary>
    internal static unsafe void DropDownInvoke602(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for DropDown.
    /// </summary>
    internal static unsafe void DropDownInvoke551(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for DropDown.
    /// </summary>
    internal static unsafe void DropDownInvoke565(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for DropDown.
    /// </summary>
    internal static unsafe void DropDownInvoke117(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for DropDown.
    /// </summary>
    internal static unsafe tagVARIANT* DropDownGet617(DropDown* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for DropDown.
    /// </summary>
    internal static unsafe void DropDownInvoke605(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 862 is read only on DropDown and ListBox, and neither plural type has a wrapper for it.
    /// </summary>
    internal static unsafe tagVARIANT* DropDownGet862(DropDown* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 862, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 853 for DropDown, sent as a method with no result.
    /// </summary>
    internal static unsafe void DropDownInvoke853(DropDown* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 853, 1, 0, 0, 0); }
    /// <summary>
    /// DropDowns has seven wrappers, matching ListBoxes: the shared six plus 853.
    /// </summary>
    internal static unsafe void DropDownsInvoke602(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for DropDowns.
    /// </summary>
    internal static unsafe void DropDownsInvoke551(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for DropDowns.
    /// </summary>
    internal static unsafe void DropDownsInvoke565(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for DropDowns.
    /// </summary>
    internal static unsafe void DropDownsInvoke117(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for DropDowns.
    /// </summary>
    internal static unsafe tagVARIANT* DropDownsGet617(DropDowns* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for DropDowns.
    /// </summary>
    internal static unsafe void DropDownsInvoke605(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 853 for DropDowns is its last wrapper.
    /// </summary>
    internal static unsafe void DropDownsInvoke853(DropDowns* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 853, 1, 0, 0, 0); }
    /// <summary>
    /// Spinner has the six-wrapper shared set only, as EditBox and ScrollBar do.
    /// </summary>
    internal static unsafe void SpinnerInvoke602(Spinner* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for Spinner.
    /// </summary>
    internal static unsafe void SpinnerInvoke551(Spinner* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Spinner.
    /// </summary>
    internal static unsafe void SpinnerInvoke565(Spinner* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for Spinner.
    /// </summary>
    internal static unsafe void SpinnerInvoke117(Spinner* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for Spinner.
    /// </summary>
    internal static unsafe tagVARIANT* SpinnerGet617(Spinner* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for Spinner.
    /// </summary>
    internal static unsafe void SpinnerInvoke605(Spinner* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// Spinners mirrors Spinner's six wrappers.
    /// </summary>
    internal static unsafe void SpinnersInvoke602(Spinners* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for Spinners.
    /// </summary>
    internal static unsafe void SpinnersInvoke551(Spinners* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Spinners.
    /// </summary>
    internal static unsafe void SpinnersInvoke565(Spinners* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for Spinners.
    /// </summary>
    internal static unsafe void SpinnersInvoke117(Spinners* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for Spinners.
    /// </summary>
    internal static unsafe tagVARIANT* SpinnersGet617(Spinners* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for Spinners.
    /// </summary>
    internal static unsafe void SpinnersInvoke605(Spinners* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// Label has eight wrappers with the same identifiers and order as GroupBox.
    /// </summary>
    internal static unsafe void LabelInvoke602(Label* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for Label.
    /// </summary>
    internal static unsafe void LabelInvoke551(Label* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Label.
    /// </summary>
    internal static unsafe void LabelInvoke565(Label* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for Label.
    /// </summary>
    internal static unsafe void LabelInvoke117(Label* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for Label.
    /// </summary>
    internal static unsafe tagVARIANT* LabelGet617(Label* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for Label.
    /// </summary>
    internal static unsafe void LabelInvoke605(Label* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
    /// <summary>
    /// 846 for Label fills the caller's variant.
    /// </summary>
    internal static unsafe tagVARIANT* LabelGet846(Label* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 846, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 1121 for Label.
    /// </summary>
    internal static unsafe tagVARIANT* LabelGet1121(Label* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 1121, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// Labels has only the six shared wrappers: 602, 551, 565, 117, 617 and 605. No 846 or 1121
    /// getter for Labels appears in this file.
    /// </summary>
    internal static unsafe void LabelsInvoke602(Labels* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 602, 1, 0, 0, 0); }
    /// <summary>
    /// 551 for Labels.
    /// </summary>
    internal static unsafe void LabelsInvoke551(Labels* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 551, 1, 0, 0, 0); }
    /// <summary>
    /// 565 for Labels.
    /// </summary>
    internal static unsafe void LabelsInvoke565(Labels* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 565, 1, 0, 0, 0); }
    /// <summary>
    /// 117 for Labels.
    /// </summary>
    internal static unsafe void LabelsInvoke117(Labels* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 117, 1, 0, 0, 0); }
    /// <summary>
    /// Getter 617 for Labels, its only value read.
    /// </summary>
    internal static unsafe tagVARIANT* LabelsGet617(Labels* driver, tagVARIANT* result) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 617, 2, 12, (void*)result, 0); return result; }
    /// <summary>
    /// 605 for Labels is the final wrapper in the file.
    /// </summary>
    internal static unsafe void LabelsInvoke605(Labels* driver) { COleDispatchDriver_InvokeHelper((COleDispatchDriver*)driver, 605, 1, 0, 0, 0); }
}
