/*
 * Wraps members of COM automation objects as static calls with fixed ids, and declares one GDI
 * drawing import. Each wrapper takes a typed interface pointer and reinterprets it as a
 * COleDispatchDriver pointer. It then forwards to COleDispatchDriver_InvokeHelper with a
 * hard-coded dispatch id, an invoke flag and a return type, and passes no arguments. Getters hand
 * a VARIANT owned by the caller through and return that same pointer, while void wrappers pass a
 * null result. No fields are declared here, so calls share no state and can be made in any order.
 * The only rule linking them is that each id stays paired with its target type.
 */
using Microsoft.VisualC;
using System.Runtime.InteropServices;
using System.Security;

internal partial class Module1
{
    /// <summary>
    /// Stdcall with SetLastError set, so Marshal.GetLastWin32Error reads the error from this call
    /// only if it is read before any other P/Invoke on the same thread.
    /// </summary>
    [DllImport("gdi32.dll", SetLastError = true, CallingConvention = CallingConvention.StdCall)]
    [SuppressUnmanagedCodeSecurity]
    public static extern unsafe int Rectangle(HDC__* hdc, int left, int top, int right, int bottom);

    /// <summary>
    /// Every getter below follows one pattern. It issues a dispatch call with flag 2 and return
    /// type 0x0C, writes into the caller's result buffer, and returns that same pointer so the call
    /// can be used inline.
    /// </summary>
    internal unsafe static tagVARIANT* GetLabels846(Labels* target, tagVARIANT* result)
    {
        // In OLE automation, flag 2 is a property get and 0x0C is VT_VARIANT. The result must
        // point at storage the caller owns, because the value is written there and not allocated
        // here.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 846, 2, 0x0C, result, null);
        // The same pointer the caller passed is returned, so the caller keeps ownership of the
        // variant and must clear it.
        return result;
    }

    /// <summary>
    /// Same shape as GetLabels846, differing only in the id 1121. A Labels object therefore has two
    /// values read this way, and both use the property-get flag and the VARIANT return type.
    /// </summary>
    internal unsafe static tagVARIANT* GetLabels1121(Labels* target, tagVARIANT* result)
    {
        // The argument order is target, id, invoke flag, return type, result buffer and parameter
        // description. Only the id differs from the 846 getter, so an edit here must leave the
        // other five untouched.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1121, 2, 0x0C, result, null);
        // Because result is returned, a caller can pass GetLabels1121(labels, &v) directly as an
        // argument to another call and still have v filled.
        return result;
    }

    /// <summary>
    /// Every void wrapper below uses flag 1, a method call, with return type 0x00 (VT_EMPTY) and a
    /// null result, so any value the method produces is dropped.
    /// </summary>
    internal unsafe static void InvokePane304(Pane* target)
    {
        // No argument list is passed, so this works only for members that take no required
        // parameters.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0x00, null, null);
    }

    /// <summary>
    /// Scenario has two method wrappers, ids 117 and 496, and both are calls with no arguments. 117
    /// is also used on the shape types, while 496 appears nowhere else in this file.
    /// </summary>
    internal unsafe static void InvokeScenario117(Scenario* target)
    {
        // Flag 1 asks for a method call. Paired with return type 0x00 and a null result pointer,
        // nothing comes back to the caller through the return path.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// Same form as InvokeScenario117 but with id 496. The two differ only in that number, so
    /// swapping them would call a different member with no compile-time error.
    /// </summary>
    internal unsafe static void InvokeScenario496(Scenario* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 496, 1, 0x00, null, null);
    }

    /// <summary>
    /// The shape types from here on share one set of dispatch ids (602, 551, 565, 117, 605, and the
    /// getters 617, 611 to 613, 134, 136, 137, 1525). An id is looked up per interface, so sharing
    /// is by number only; each wrapper must keep the id paired with its own target type.
    /// </summary>
    internal unsafe static void InvokeGroupObject602(GroupObject* target)
    {
        // Id 602 opens the repeated block. Every shape type below declares its wrappers in the
        // same order: 602, 551, 565, 117, then the 617 getter, then 605, then any extra getters.
        // This keeps the blocks easy to compare line by line.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    /// <summary>
    /// The pointer cast on the next line does no runtime check. The address is handed to the helper
    /// as a dispatch driver exactly as given.
    /// </summary>
    internal unsafe static void InvokeGroupObject551(GroupObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    /// <summary>
    /// Id 565 appears on every shape type and collection that has 602. A change to how 565 is
    /// invoked therefore has to be repeated in each of those wrappers.
    /// </summary>
    internal unsafe static void InvokeGroupObject565(GroupObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    /// <summary>
    /// The same id 117 is also used on Scenario, Module, Modules and DialogSheet, each against its
    /// own interface.
    /// </summary>
    internal unsafe static void InvokeGroupObject117(GroupObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// Getter form: the value comes back as a VARIANT in result.
    /// </summary>
    internal unsafe static tagVARIANT* GetGroupObject617(GroupObject* target, tagVARIANT* result)
    {
        // 617 is present on every shape type and collection in this file, and on Picture, Pictures
        // and OLEObjects it is the only getter. The singular _OLEObject is the one shape-related
        // type without it.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        // Example: if the caller declares tagVARIANT v and calls GetGroupObject617(g, &v), v is
        // filled and &v is returned. The returned pointer and &v are the same address.
        return result;
    }

    /// <summary>
    /// 605 closes the six ids common to all shape blocks. Picture, Pictures and OLEObjects end
    /// right after it.
    /// </summary>
    internal unsafe static void InvokeGroupObject605(GroupObject* target)
    {
        // This is the last void call in the GroupObject block; everything declared after it for
        // this type is a getter.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// GroupObject has both getter sets, 611 to 613 here and 136, 134 and 137 below. That makes
    /// twelve wrappers, which together with GroupObjects is the most of any type in this file.
    /// </summary>
    internal unsafe static tagVARIANT* GetGroupObject611(GroupObject* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 611, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// 612 sits between 611 and 613 and is read the same way; the three getters differ only in the
    /// id.
    /// </summary>
    internal unsafe static tagVARIANT* GetGroupObject612(GroupObject* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 612, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObject613(GroupObject* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 613, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// The 136, 134 and 137 getters are declared in that order, not numerically, in every block
    /// that has them. Keeping that order when adding a type keeps the blocks comparable.
    /// </summary>
    internal unsafe static tagVARIANT* GetGroupObject136(GroupObject* target, tagVARIANT* result)
    {
        // Each getter call stands alone and touches only its own result buffer. Callers may read
        // 136, 134 and 137 in any order.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObject134(GroupObject* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObject137(GroupObject* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// The collection wrappers use the same ids as the single-object wrappers above. A call on the
    /// collection reaches every member through the collection's own dispatch, not through a loop
    /// here.
    /// </summary>
    internal unsafe static void InvokeGroupObjects602(GroupObjects* target)
    {
        // GroupObjects repeats GroupObject's twelve ids one for one. Only the pointer type in the
        // signature changes, and after the cast the helper call is identical.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeGroupObjects551(GroupObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeGroupObjects565(GroupObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeGroupObjects117(GroupObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// The collection's 617 is read into result exactly as the single object's is. The helper gets
    /// no sign that target is a collection.
    /// </summary>
    internal unsafe static tagVARIANT* GetGroupObjects617(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeGroupObjects605(GroupObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetGroupObjects611(GroupObjects* target, tagVARIANT* result)
    {
        // The collection's 611 goes through the same helper with the same flag. What value comes
        // back depends on the collection's own dispatch, not on anything in this wrapper.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 611, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObjects612(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 612, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObjects613(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 613, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObjects136(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObjects134(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetGroupObjects137(GroupObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Line has nine wrappers: the six shared ids plus the 611 to 613 getters.
    /// </summary>
    internal unsafe static void InvokeLine602(Line* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLine551(Line* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLine565(Line* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLine117(Line* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// When several getters are read in turn, each call can use its own tagVARIANT. A single buffer
    /// can also be reused if the caller clears it between calls.
    /// </summary>
    internal unsafe static tagVARIANT* GetLine617(Line* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeLine605(Line* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetLine611(Line* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 611, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetLine612(Line* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 612, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetLine613(Line* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 613, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Lines has the same nine ids as Line, in the same order.
    /// </summary>
    internal unsafe static void InvokeLines602(Lines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLines551(Lines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLines565(Lines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeLines117(Lines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetLines617(Lines* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeLines605(Lines* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetLines611(Lines* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 611, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetLines612(Lines* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 612, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetLines613(Lines* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 613, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Rectangle's block has ten wrappers: the six shared ids, 1525, and 136, 134 and 137, with no
    /// 611 to 613. Here Rectangle names the pointer type, not the gdi32 Rectangle function above.
    /// In a type position C# looks up only types, so the method name does not get in the way.
    /// </summary>
    internal unsafe static void InvokeRectangle602(Rectangle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangle551(Rectangle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangle565(Rectangle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangle117(Rectangle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetRectangle617(Rectangle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeRectangle605(Rectangle* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// Id 1525 appears only on Rectangle, Oval, Arc, TextBox and Drawing and on their collections.
    /// Line, GroupObject, Picture and OLEObjects have no 1525 wrapper.
    /// </summary>
    internal unsafe static tagVARIANT* GetRectangle1525(Rectangle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Ids 134, 136 and 137 have no wrappers on Line or Lines. There, 611 to 613 are used instead,
    /// and GroupObject has both sets.
    /// </summary>
    internal unsafe static tagVARIANT* GetRectangle136(Rectangle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetRectangle134(Rectangle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetRectangle137(Rectangle* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Rectangles has the same ten ids as Rectangle, in the same order.
    /// </summary>
    internal unsafe static void InvokeRectangles602(Rectangles* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangles551(Rectangles* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangles565(Rectangles* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeRectangles117(Rectangles* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetRectangles617(Rectangles* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeRectangles605(Rectangles* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// 1525 is read from the collection the same way as from a single Rectangle, through the buffer
    /// the caller passes.
    /// </summary>
    internal unsafe static tagVARIANT* GetRectangles1525(Rectangles* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetRectangles136(Rectangles* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetRectangles134(Rectangles* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetRectangles137(Rectangles* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Oval's block matches Rectangle's apart from the pointer type: ten wrappers with the same ids
    /// in the same order.
    /// </summary>
    internal unsafe static void InvokeOval602(Oval* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOval551(Oval* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOval565(Oval* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOval117(Oval* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetOval617(Oval* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeOval605(Oval* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// 1525 on Oval is a property get into result. Like Rectangle, Oval has no 611 to 613 getters.
    /// </summary>
    internal unsafe static tagVARIANT* GetOval1525(Oval* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOval136(Oval* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOval134(Oval* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOval137(Oval* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Ovals matches Oval id for id.
    /// </summary>
    internal unsafe static void InvokeOvals602(Ovals* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOvals551(Ovals* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOvals565(Ovals* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOvals117(Ovals* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetOvals617(Ovals* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeOvals605(Ovals* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetOvals1525(Ovals* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOvals136(Ovals* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOvals134(Ovals* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetOvals137(Ovals* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Arc repeats the Rectangle and Oval pattern: ten wrappers, including 1525 and 136, 134 and
    /// 137.
    /// </summary>
    internal unsafe static void InvokeArc602(Arc* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArc551(Arc* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArc565(Arc* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArc117(Arc* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetArc617(Arc* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeArc605(Arc* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetArc1525(Arc* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArc136(Arc* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArc134(Arc* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArc137(Arc* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Arcs mirrors Arc's ten wrappers.
    /// </summary>
    internal unsafe static void InvokeArcs602(Arcs* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArcs551(Arcs* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArcs565(Arcs* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeArcs117(Arcs* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetArcs617(Arcs* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeArcs605(Arcs* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetArcs1525(Arcs* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArcs136(Arcs* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArcs134(Arcs* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetArcs137(Arcs* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Event-interface members are invoked here like ordinary methods, with flag 1 and no
    /// arguments.
    /// </summary>
    internal unsafe static void InvokeOleObjectEvents1541(OLEObjectEvents* target)
    {
        // Ids 1541 and 1542 are used only on OLEObjectEvents; no other type in this file uses
        // either number.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1541, 1, 0x00, null, null);
    }

    /// <summary>
    /// 1542 uses the same flag and return type as 1541. Both are invoked with no arguments and give
    /// nothing back.
    /// </summary>
    internal unsafe static void InvokeOleObjectEvents1542(OLEObjectEvents* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1542, 1, 0x00, null, null);
    }

    /// <summary>
    /// The dispatch id is negative here. In hex, -2147417510 is 0x8001025A, the suffix in the
    /// method name. The signed int form is kept because the id is passed as a 32-bit signed value.
    /// </summary>
    internal unsafe static void InvokeOleObject8001025A(_OLEObject* target)
    {
        // In C#, the hex literal 0x8001025A has type uint, so passing it as an int would need
        // unchecked((int)0x8001025A). The negative decimal form compiles as a plain int constant.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417510, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417561 equals 0x80010227. The name suffix and the literal must be changed together.
    /// </summary>
    internal unsafe static void InvokeOleObject80010227(_OLEObject* target)
    {
        // All nine _OLEObject wrappers use ids of this negative form and none of the shared shape
        // ids. The singular object and the OLEObjects collection share no id in this file.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417561, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417547 equals 0x80010235.
    /// </summary>
    internal unsafe static void InvokeOleObject80010235(_OLEObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417547, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417995 equals 0x80010075.
    /// </summary>
    internal unsafe static void InvokeOleObject80010075(_OLEObject* target)
    {
        // When editing, check that the decimal and hex forms agree. Adding 4294967296 to the
        // literal must give the unsigned value in the name: -2147417995 + 4294967296 = 2147549301,
        // and 0x80010075 = 2147483648 + 65536 + 117 = 2147549301.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417995, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417495 equals 0x80010269. Unlike its neighbours, this one is a property get that fills
    /// result.
    /// </summary>
    internal unsafe static tagVARIANT* GetOleObject80010269(_OLEObject* target, tagVARIANT* result)
    {
        // This is one of only two _OLEObject getters; the other uses the 8001041E id. The
        // remaining seven wrappers are void method calls.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417495, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// -2147417507 equals 0x8001025D.
    /// </summary>
    internal unsafe static void InvokeOleObject8001025D(_OLEObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417507, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417808 equals 0x80010130.
    /// </summary>
    internal unsafe static void InvokeOleObject80010130(_OLEObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417808, 1, 0x00, null, null);
    }

    /// <summary>
    /// -2147417058 equals 0x8001041E. This one is a getter with a VARIANT result.
    /// </summary>
    internal unsafe static tagVARIANT* GetOleObject8001041E(_OLEObject* target, tagVARIANT* result)
    {
        // Flag 2 with 0x0C and a buffer, against flag 1 with 0x00 and null, is the only difference
        // between a getter and a method in this file. Changing one of the three without the other
        // two breaks that pairing.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417058, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// -2147417432 equals 0x800102A8.
    /// </summary>
    internal unsafe static void InvokeOleObject800102A8(_OLEObject* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, -2147417432, 1, 0x00, null, null);
    }

    /// <summary>
    /// OLEObjects has only the six ids shared with the other collections. There is no 134 to 137 or
    /// 1525 wrapper for it.
    /// </summary>
    internal unsafe static void InvokeOleObjects602(OLEObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOleObjects551(OLEObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOleObjects565(OLEObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeOleObjects117(OLEObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetOleObjects617(OLEObjects* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeOleObjects605(OLEObjects* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// TextBox has the ten-wrapper layout it shares with Rectangle, Oval, Arc and Drawing.
    /// </summary>
    internal unsafe static void InvokeTextBox602(TextBox* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBox551(TextBox* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBox565(TextBox* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBox117(TextBox* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetTextBox617(TextBox* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeTextBox605(TextBox* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetTextBox1525(TextBox* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBox136(TextBox* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBox134(TextBox* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBox137(TextBox* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// TextBoxes matches TextBox id for id, including 1525.
    /// </summary>
    internal unsafe static void InvokeTextBoxes602(TextBoxes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBoxes551(TextBoxes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBoxes565(TextBoxes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeTextBoxes117(TextBoxes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetTextBoxes617(TextBoxes* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeTextBoxes605(TextBoxes* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetTextBoxes1525(TextBoxes* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBoxes136(TextBoxes* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBoxes134(TextBoxes* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetTextBoxes137(TextBoxes* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Picture and Pictures stop at id 605, so there are no position getters for them.
    /// </summary>
    internal unsafe static void InvokePicture602(Picture* target)
    {
        // Picture has six wrappers: the five shared void ids and the 617 getter.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePicture551(Picture* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePicture565(Picture* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePicture117(Picture* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// 617 is the only value Picture and Pictures can read through these wrappers.
    /// </summary>
    internal unsafe static tagVARIANT* GetPicture617(Picture* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokePicture605(Picture* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// Pictures mirrors Picture's six wrappers.
    /// </summary>
    internal unsafe static void InvokePictures602(Pictures* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePictures551(Pictures* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePictures565(Pictures* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokePictures117(Pictures* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetPictures617(Pictures* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokePictures605(Pictures* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// Drawing completes the ten-wrapper group. It and Drawings are the last shape types in the
    /// file.
    /// </summary>
    internal unsafe static void InvokeDrawing602(Drawing* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawing551(Drawing* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawing565(Drawing* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawing117(Drawing* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetDrawing617(Drawing* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeDrawing605(Drawing* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    /// <summary>
    /// 1525 again, read into result like the 1525 getters on the other shape types.
    /// </summary>
    internal unsafe static tagVARIANT* GetDrawing1525(Drawing* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawing136(Drawing* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawing134(Drawing* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawing137(Drawing* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Drawings mirrors Drawing's ten wrappers.
    /// </summary>
    internal unsafe static void InvokeDrawings602(Drawings* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 602, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawings551(Drawings* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 551, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawings565(Drawings* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 565, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDrawings117(Drawings* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetDrawings617(Drawings* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 617, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static void InvokeDrawings605(Drawings* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 605, 1, 0x00, null, null);
    }

    internal unsafe static tagVARIANT* GetDrawings1525(Drawings* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1525, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawings136(Drawings* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 136, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawings134(Drawings* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 134, 2, 0x0C, result, null);
        return result;
    }

    internal unsafe static tagVARIANT* GetDrawings137(Drawings* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 137, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// RoutingSlip ids 953 and 954 are both read as VARIANTs into the caller's buffer. Only 555 is
    /// a method call.
    /// </summary>
    internal unsafe static tagVARIANT* GetRoutingSlip954(RoutingSlip* target, tagVARIANT* result)
    {
        // The three RoutingSlip ids, 954, 555 and 953, are used on no other type here. 954 is
        // declared first, ahead of the lower ids.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 954, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// 555 takes no arguments and returns nothing to the caller. Flag 1 makes the dispatch treat it
    /// as a call, not a read.
    /// </summary>
    internal unsafe static void InvokeRoutingSlip555(RoutingSlip* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 555, 1, 0x00, null, null);
    }

    /// <summary>
    /// 953 fills result just as 954 does. A caller reading both needs two buffers, or must clear
    /// the first before reusing it.
    /// </summary>
    internal unsafe static tagVARIANT* GetRoutingSlip953(RoutingSlip* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 953, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// Id 304 is used on Pane, Module and DialogSheet only.
    /// </summary>
    internal unsafe static void InvokeModule304(Module* target)
    {
        // Module has two wrappers, 304 and 117, and both are void.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeModule117(Module* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// Modules has 117 as a method and 558 as its one getter. It shares only id 117 with Module,
    /// and 304 is not wrapped for the collection.
    /// </summary>
    internal unsafe static void InvokeModules117(Modules* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// Id 558 is read as a VARIANT. The caller must clear result afterwards, as with every getter
    /// here.
    /// </summary>
    internal unsafe static tagVARIANT* GetModules558(Modules* target, tagVARIANT* result)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 558, 2, 0x0C, result, null);
        return result;
    }

    /// <summary>
    /// DialogSheet has six wrappers: 304, 117, 1426, 1436, 1437 and the 857 getter.
    /// </summary>
    internal unsafe static void InvokeDialogSheet304(DialogSheet* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 304, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDialogSheet117(DialogSheet* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 117, 1, 0x00, null, null);
    }

    /// <summary>
    /// Ids 1426, 1436 and 1437 occur only on DialogSheet, each as a no-argument method with no
    /// return value.
    /// </summary>
    internal unsafe static void InvokeDialogSheet1426(DialogSheet* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1426, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDialogSheet1436(DialogSheet* target)
    {
        // 1436 and 1437 are adjacent ids invoked in the same way; only the number tells them
        // apart.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1436, 1, 0x00, null, null);
    }

    internal unsafe static void InvokeDialogSheet1437(DialogSheet* target)
    {
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 1437, 1, 0x00, null, null);
    }

    /// <summary>
    /// Id 857 is the only getter on DialogSheet. Its value lands in the caller-supplied result.
    /// </summary>
    internal unsafe static tagVARIANT* GetDialogSheet857(DialogSheet* target, tagVARIANT* result)
    {
        // The result pointer is returned unchanged after the call, the same rule as every other
        // getter here, so callers can nest this call inside another expression.
        COleDispatchDriver_InvokeHelper((COleDispatchDriver*)target, 857, 2, 0x0C, result, null);
        return result;
    }
}
