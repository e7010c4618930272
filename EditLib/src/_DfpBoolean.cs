/*
 * Declares the IDispatch event interface _DfpBoolean and, for each of its seventeen events, a
 * ComVisible(false) delegate with the same parameter list. Calls arrive through IDispatch::Invoke
 * keyed by DispId rather than by vtable slot. Unlike the dual Ifp interfaces, member order
 * therefore does not matter here: Change is declared before Advance even though Advance has DispId
 * 1. Parameters passed by ref are in-out, so any value a handler assigns to one flows back to the
 * caller after the handler returns.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// InterfaceIsIDispatch makes this a pure dispinterface, and the Guid identifies the event
	/// interface itself.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DD55D142-EBF7-11D0-8810-0000C0E5948C"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport]
	public interface _DfpBoolean
	{
		/// <summary>
		/// Change carries no arguments, so a handler must read any new state from the control.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void Change();
        /// <summary>
        /// Direction arrives by value, while AutoAdvance is by ref, so a handler's change to
        /// AutoAdvance is seen by the control once the call returns.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void Advance(short Direction, ref short AutoAdvance);
        /// <summary>
        /// Click and DblClick take Button by ref, so a handler may overwrite it.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void Click(ref short Button);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void DblClick(ref short Button);
        /// <summary>
        /// UserError passes ErrorCode by value and lets the handler rewrite AutoBeep by ref.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void UserError(short ErrorCode, ref short AutoBeep);
        /// <summary>
        /// The key and mouse events use DispIds -602 to -607, the standard OLE stock event ids,
        /// rather than the positive ids 1 to 5 and 11 to 16 used by this interface's own events.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void KeyDown(ref short KeyCode, ref short Shift);
        [DispId(-603), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void KeyPress(ref short KeyAscii);
        /// <summary>
        /// KeyUp takes KeyCode by ref but Shift by value, whereas KeyDown takes both by ref. The
        /// matching delegates below keep the same split.
        /// </summary>
        [DispId(-604), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// The mouse events give X and Y as pixel ints through the OLE_XPOS_PIXELS and
        /// OLE_YPOS_PIXELS aliases, while the OLE drag events below use float coordinates.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-606), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// The OLE events, DispIds 11 to 16, pass every argument [In, Out] by ref, so values such
        /// as Effect written by a handler return to the control.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLECompleteDrag([In, Out] ref int Effect);
		/// <summary>
		/// OLEDragDrop and OLEDragOver hand over the data as an fpDataObject marshalled as a COM
		/// interface pointer. OLEDragOver also adds State by ref.
		/// </summary>
		[DispId(12), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
		[DispId(13), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
		/// <summary>
		/// OLEGiveFeedback passes DefaultCursors as a bool by ref, so the handler's choice goes
		/// back to the control.
		/// </summary>
		[DispId(14), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
		[DispId(15), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
		[DispId(16), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
	}

    /// <summary>
    /// Each delegate is hidden from COM and repeats its event's signature exactly, including the
    /// ref modifiers and ComAliasName attributes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpBoolean_AdvanceEventHandler(short Direction, ref short AutoAdvance);
    [ComVisible(false)]
    public delegate void _DfpBoolean_ChangeEventHandler();
    [ComVisible(false)]
    public delegate void _DfpBoolean_ClickEventHandler(ref short Button);
    [ComVisible(false)]
    public delegate void _DfpBoolean_DblClickEventHandler(ref short Button);
    [ComVisible(false)]
    public delegate void _DfpBoolean_KeyDownEventHandler(ref short KeyCode, ref short Shift);
    [ComVisible(false)]
    public delegate void _DfpBoolean_KeyPressEventHandler(ref short KeyAscii);
    /// <summary>
    /// The KeyUp delegate keeps Shift by value, matching the KeyUp event method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpBoolean_KeyUpEventHandler(ref short KeyCode, short Shift);
    [ComVisible(false)]
    public delegate void _DfpBoolean_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
    [ComVisible(false)]
    public delegate void _DfpBoolean_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
    [ComVisible(false)]
    public delegate void _DfpBoolean_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    /// <summary>
    /// The OLE delegates repeat the [In, Out] and MarshalAs(UnmanagedType.Interface) markings of
    /// their interface methods, so arguments marshal the same way.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLECompleteDragEventHandler([In, Out] ref int Effect);
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
    [ComVisible(false)]
    public delegate void _DfpBoolean_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);

    /// <summary>
    /// UserError's delegate completes the set: every event declared on _DfpBoolean now has exactly
    /// one matching delegate.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpBoolean_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
