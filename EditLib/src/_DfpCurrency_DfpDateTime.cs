/*
 * Declares the event interfaces for two COM controls, one used under the _DfpCurrency name and one
 * under the _DfpDateTime name, each with a matching set of .NET delegate types. The delegates have
 * the same parameter lists as the interface methods, so a handler can be hooked to each event.
 * Both interfaces are dispatch-only COM imports. Each method is matched to the control's event by
 * its DispId, not by where it sits in the interface. Parameters passed by ref let a handler send a
 * value back to the caller.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace EditLib
{
	/// <summary>
	/// ComVisible(false) keeps these delegate types out of any COM type information exported from
	/// this assembly. The delegates are used only on the .NET side.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpCurrency_AdvanceEventHandler(short Direction, ref short AutoAdvance);
	[ComVisible(false)]
	public delegate void _DfpCurrency_ButtonHitEventHandler(ref short Button, ref short NewIndex);
	[ComVisible(false)]
	public delegate void _DfpCurrency_ChangeEventHandler();
	[ComVisible(false)]
	public delegate void _DfpCurrency_ChangeModeEventHandler(ref short EditMode);
	[ComVisible(false)]
	public delegate void _DfpCurrency_ClickEventHandler(ref short Button);
	[ComVisible(false)]
	public delegate void _DfpCurrency_DblClickEventHandler(ref short Button);
	[ComVisible(false)]
	public delegate void _DfpCurrency_InvalidDataEventHandler(ref int NextWnd);
	[ComVisible(false)]
	public delegate void _DfpCurrency_KeyDownEventHandler(ref short KeyCode, ref short Shift);
	[ComVisible(false)]
	public delegate void _DfpCurrency_KeyPressEventHandler(ref short KeyAscii);
	/// <summary>
	/// Shift is passed by value here but by ref in the KeyDown delegate, so a KeyUp handler cannot
	/// send a changed Shift back. Any new handler has to keep each parameter's ref or by-value form
	/// to match the interface method.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpCurrency_KeyUpEventHandler(ref short KeyCode, short Shift);
	/// <summary>
	/// ComAliasName tags X and Y with the stdole pixel-coordinate aliases for type-library
	/// purposes. The values still arrive as plain int.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpCurrency_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void _DfpCurrency_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void _DfpCurrency_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLECompleteDragEventHandler([In, Out] ref int Effect);
	/// <summary>
	/// Data is marshaled as a COM interface pointer. Every parameter is [In, Out] ref, so values
	/// flow both ways.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref short DataFormat);
	[ComVisible(false)]
	public delegate void _DfpCurrency_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int AllowedEffects);
	[ComVisible(false)]
	public delegate void _DfpCurrency_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
	/// <summary>
	/// ComImport marks this as a COM type identified by the Guid, with no .NET implementation.
	/// TypeLibType 4096 is TypeLibTypeFlags.FDispatchable, and InterfaceType 2 is
	/// ComInterfaceType.InterfaceIsIDispatch. Calls therefore go through IDispatch and are matched
	/// by DispId.
	/// </summary>
	[Guid("DD55D140-EBF7-11D0-8810-0000C0E5948C")]
	[TypeLibType(((short) (4096)))]
	[ComImport]
	[InterfaceType(((short) (2)))]
	public interface _DfpCurrency
	{
		/// <summary>
		/// Declaration order does not follow the DispIds: Change is listed first but has DispId 3.
		/// For a dispatch-only interface that has no effect. Reordering members is harmless, but
		/// changing a DispId links the method to a different event. InternalCall means the method
		/// has no managed body.
		/// </summary>
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Change();
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Advance(short Direction, ref short AutoAdvance);
		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ButtonHit(ref short Button, ref short NewIndex);
		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ChangeMode(ref short EditMode);
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Click(ref short Button);
		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DblClick(ref short Button);
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void InvalidData(ref int NextWnd);
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UserError(short ErrorCode, ref short AutoBeep);
		/// <summary>
		/// The values -602 through -607 are the standard OLE stock DISPIDs for KeyDown, KeyPress,
		/// KeyUp, MouseDown, MouseMove and MouseUp. Both interfaces use them the same way.
		/// </summary>
		[DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyDown(ref short KeyCode, ref short Shift);
		[DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyPress(ref short KeyAscii);
		[DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyUp(ref short KeyCode, short Shift);
		[DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		/// <summary>
		/// The drag-and-drop members use DispIds 11 to 16, in the same order in both interfaces.
		/// </summary>
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLECompleteDrag([In, Out] ref int Effect);
		[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
		[DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
		[DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref short DataFormat);
		[DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int AllowedEffects);
	}
	/// <summary>
	/// These delegates have the same signatures as the _DfpCurrency ones but are separate types. C#
	/// will not assign one to the other without an explicit conversion, such as building a new
	/// delegate from the old one's method.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpDateTime_AdvanceEventHandler(short Direction, ref short AutoAdvance);
	[ComVisible(false)]
	public delegate void _DfpDateTime_ButtonHitEventHandler(ref short Button, ref short NewIndex);
	[ComVisible(false)]
	public delegate void _DfpDateTime_ChangeEventHandler();
	[ComVisible(false)]
	public delegate void _DfpDateTime_ChangeModeEventHandler(ref short EditMode);
	[ComVisible(false)]
	public delegate void _DfpDateTime_ClickEventHandler(ref short Button);
	[ComVisible(false)]
	public delegate void _DfpDateTime_DblClickEventHandler(ref short Button);
	[ComVisible(false)]
	public delegate void _DfpDateTime_InvalidDataEventHandler(ref int NextWnd);
	[ComVisible(false)]
	public delegate void _DfpDateTime_KeyDownEventHandler(ref short KeyCode, ref short Shift);
	[ComVisible(false)]
	public delegate void _DfpDateTime_KeyPressEventHandler(ref short KeyAscii);
	[ComVisible(false)]
	public delegate void _DfpDateTime_KeyUpEventHandler(ref short KeyCode, short Shift);
	[ComVisible(false)]
	public delegate void _DfpDateTime_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void _DfpDateTime_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void _DfpDateTime_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	/// <summary>
	/// Same layout of attributes as _DfpCurrency, but under its own Guid, so the two interfaces are
	/// never interchangeable in a cast or QueryInterface.
	/// </summary>
	[Guid("DD55D139-EBF7-11D0-8810-0000C0E5948C")]
	[TypeLibType(((short) (4096)))]
	[InterfaceType(((short) (2)))]
	[ComImport]
	public interface _DfpDateTime
	{
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Change();
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Advance(short Direction, ref short AutoAdvance);
		/// <summary>
		/// Placing DispId after MethodImpl inside the brackets has no effect. Attribute order does
		/// not matter.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
		void ButtonHit(ref short Button, ref short NewIndex);
		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ChangeMode(ref short EditMode);
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Click(ref short Button);
		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DblClick(ref short Button);
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void InvalidData(ref int NextWnd);
		/// <summary>
		/// UserError has DispId 9 here but 8 in _DfpCurrency, because 8 belongs to PopUp in this
		/// interface. A member's DispId is defined per interface, so the same name does not mean
		/// the same number.
		/// </summary>
		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UserError(short ErrorCode, ref short AutoBeep);
		/// <summary>
		/// Cancel is passed by ref, so a value written by the handler is what the caller sees once
		/// the call returns.
		/// </summary>
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PopUp(ref short Cancel);
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PopUpClose();
		[DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyDown(ref short KeyCode, ref short Shift);
		[DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyPress(ref short KeyAscii);
		[DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyUp(ref short KeyCode, short Shift);
		[DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
		void OLECompleteDrag([In, Out] ref int Effect);
		[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
		[DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
		void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref short DataFormat);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
		void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref EditLib.fpDataObject Data, [In, Out] ref int AllowedEffects);
	}
}
