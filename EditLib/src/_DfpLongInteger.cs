/*
 * Declares a second late-bound COM dispatch interface with the same twenty members, signatures and
 * DispIds as _DfpDoubleSingle, differing only in its Guid. Calls reach the COM object through
 * IDispatch by id, with the runtime supplying every body. Values passed by reference come back
 * changed if the receiver writes them, so a caller must read them again after each call. Because
 * the ids carry the routing, changing a DispId here breaks the link to the matching COM member,
 * even if the name stays the same.
 */
namespace EditLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport plus this Guid ties the declaration to an existing COM type. InterfaceIsIDispatch
    /// makes every call a late-bound Invoke keyed by DispId.
    /// </summary>
    [Guid("DD55D13E-EBF7-11D0-8810-0000C0E5948C"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpLongInteger
    {
        /// <summary>
        /// No managed code runs here: InternalCall with the Runtime code type hands the call to COM
        /// interop, and PreserveSig keeps the void signature as written.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void Change();
        /// <summary>
        /// AutoAdvance is by reference so the receiver can return a value; Direction is input only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(1)]
        void Advance(short Direction, ref short AutoAdvance);
        /// <summary>
        /// Button and NewIndex are both by reference and may come back altered.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(2)]
        void ButtonHit(ref short Button, ref short NewIndex);
        /// <summary>
        /// The receiver may overwrite EditMode before returning.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(4)]
        void ChangeMode(ref short EditMode);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(5)]
        void Click(ref short Button);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void DblClick(ref short Button);
        /// <summary>
        /// NextWnd is the only 32-bit integer among these input members and is passed by reference.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void InvalidData(ref int NextWnd);
        /// <summary>
        /// AutoBeep is writable by the receiver; ErrorCode is passed by value.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void UserError(short ErrorCode, ref short AutoBeep);
        /// <summary>
        /// -602 is the standard OLE DISPID for KeyDown, and -603 to -607 follow for KeyPress,
        /// KeyUp, MouseDown, MouseMove and MouseUp. Here both KeyCode and Shift can be written
        /// back.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void KeyDown(ref short KeyCode, ref short Shift);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        /// <summary>
        /// Only KeyCode is by reference; Shift is a by-value copy, so changes to it are not
        /// returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// Every argument is by value, and the stdole aliases mark X and Y as pixel positions
        /// carried as ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        /// <summary>
        /// Ids 11 through 16 cover the OLE drag members, whose [In, Out] attributes make the
        /// marshaler copy each value back after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(11)]
        void OLECompleteDrag([In, Out] ref int Effect);
        /// <summary>
        /// Data travels as an fpDataObject interface pointer. As ref [In, Out], the receiver may
        /// swap in another object, and the float X and Y differ from the int pixels of the mouse
        /// members.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// Takes OLEDragDrop's arguments plus a writable State short.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
        /// <summary>
        /// Effect and DefaultCursors are both returned to the caller after the receiver runs.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        [DispId(15), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
        /// <summary>
        /// DispId 0x10 equals 16, the next id after OLESetData's 15.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(0x10)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
    }
}
