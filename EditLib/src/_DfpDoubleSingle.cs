/*
 * Declares a late-bound COM dispatch interface with twenty notification-style members: value and
 * mode changes, clicks, key and mouse input, invalid-data and error reports, and OLE drag-and-drop
 * steps. No managed body exists; the runtime forwards each call through IDispatch by its DispId,
 * so the ids, not the member order, decide which member a call reaches. The same-named EditLib
 * delegates copy these parameter lists one for one. Every ref parameter lets the receiving side
 * write a value back to the caller.
 */
namespace EditLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM type. InterfaceIsIDispatch
    /// means calls go through IDispatch::Invoke rather than a vtable, which is why every member
    /// carries a DispId.
    /// </summary>
    [Guid("DD55D13C-EBF7-11D0-8810-0000C0E5948C"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpDoubleSingle
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime leaves the body to the runtime's COM interop
        /// layer, and PreserveSig keeps the declared void signature rather than a transformed
        /// HRESULT form. Change passes no arguments.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void Change();
        /// <summary>
        /// Direction is passed by value and cannot be altered. AutoAdvance is by reference, so the
        /// receiver can hand a new value back.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void Advance(short Direction, ref short AutoAdvance);
        /// <summary>
        /// Both shorts are by reference, so the receiver may change the button and the new index
        /// the caller sees afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(2)]
        void ButtonHit(ref short Button, ref short NewIndex);
        /// <summary>
        /// EditMode is passed by reference and can be rewritten by the receiver.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(4)]
        void ChangeMode(ref short EditMode);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void Click(ref short Button);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void DblClick(ref short Button);
        /// <summary>
        /// NextWnd is a 32-bit int, unlike the short arguments of its neighbours, and is passed by
        /// reference.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void InvalidData(ref int NextWnd);
        /// <summary>
        /// ErrorCode is read-only, while AutoBeep is by reference and can be set by the receiver.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(8)]
        void UserError(short ErrorCode, ref short AutoBeep);
        /// <summary>
        /// DispIds -602 to -607 are the standard OLE ids for KeyDown, KeyPress, KeyUp, MouseDown,
        /// MouseMove and MouseUp. KeyDown lets the receiver change both KeyCode and Shift.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void KeyDown(ref short KeyCode, ref short Shift);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        /// <summary>
        /// Unlike KeyDown, Shift is passed by value here, so only KeyCode can be written back.
        /// </summary>
        [DispId(-604), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// All four arguments are by value. ComAliasName records X and Y as stdole pixel-coordinate
        /// types, while their marshaled form stays a plain int.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        /// <summary>
        /// The OLE members, ids 11 to 16, state [In, Out] explicitly, so each value goes to the
        /// receiver and is copied back after the call.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLECompleteDrag([In, Out] ref int Effect);
        /// <summary>
        /// Data is marshaled as a COM interface pointer to fpDataObject, and being ref [In, Out],
        /// the receiver may return a different object. X and Y are floats here, not the pixel ints
        /// of the mouse members.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// Takes the same arguments as OLEDragDrop plus a State short, all writable.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native), DispId(14)]
        void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        /// <summary>
        /// DataFormat is a short passed both ways alongside the data object.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
        /// <summary>
        /// 0x10 is 16, continuing the id sequence after OLESetData's 15.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime | MethodCodeType.Native)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
    }
}
