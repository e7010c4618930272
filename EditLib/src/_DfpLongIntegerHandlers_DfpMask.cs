/*
 * Declares the managed delegate types for the events of two COM edit controls, and the dispatch
 * interface whose members mirror the _DfpMask events. Each delegate has the same parameters as the
 * like-named member of _DfpMask, so a call arriving on one of those members can be forwarded to a
 * delegate of matching shape. The two delegate sets are separate types even where their signatures
 * agree, so a handler typed for one control cannot be added to the other's event without building
 * a new delegate. The interface is marked dispatch-only, so calls reach its members through
 * IDispatch by DispId rather than by their position in the declaration.
 */
namespace EditLib
{
	using System.Runtime.CompilerServices;
	using System;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_AdvanceEventHandler(short Direction, ref short AutoAdvance);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ButtonHitEventHandler(ref short Button, ref short NewIndex);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ChangeEventHandler();
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ChangeModeEventHandler(ref short EditMode);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ClickEventHandler(ref short Button);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_DblClickEventHandler(ref short Button);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_InvalidDataEventHandler(ref int NextWnd);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_KeyDownEventHandler(ref short KeyCode, ref short Shift);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_KeyPressEventHandler(ref short KeyAscii);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_KeyUpEventHandler(ref short KeyCode, short Shift);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLECompleteDragEventHandler([In()] [Out()] ref int Effect);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEDragDropEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
			[In()] [Out()] ref int Effect, 
			[In()] [Out()] ref short Button, 
			[In()] [Out()] ref short Shift, 
			[In()] [Out()] ref float X, 
			[In()] [Out()] ref float Y);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEDragOverEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
			[In()] [Out()] ref int Effect, 
			[In()] [Out()] ref short Button, 
			[In()] [Out()] ref short Shift, 
			[In()] [Out()] ref float X, 
			[In()] [Out()] ref float Y, 
			[In()] [Out()] ref short State);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEGiveFeedbackEventHandler([In()] [Out()] ref int Effect, [In()] [Out()] ref bool DefaultCursors);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLESetDataEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
			[In()] [Out()] ref short DataFormat);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEStartDragEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
			[In()] [Out()] ref int AllowedEffects);
	
	/// <summary>
	/// Event source: _DfpLongInteger
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpLongInteger_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
	
	/// <summary>
	/// Interface: _DfpMask
	/// Guid: 9c40f052-0d27-11d2-8810-0000c0e5948c
	/// </summary>
	[ComImport()]
	[Guid("9C40F052-0D27-11D2-8810-0000C0E5948C")]
	[InterfaceType(((short)(2)))]
	[TypeLibType(((short)(4096)))]
	public interface _DfpMask
	{
		/// <summary>
		/// Change takes no arguments and has DispId 3. Because the interface is dispatch-only, the
		/// DispId picks the member, not its place in this list, so Change can sit ahead of DispIds
		/// 1 and 2.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Change();
		
		/// <summary>
		/// Advance is DispId 1. Direction arrives by value, while AutoAdvance is by reference, so a
		/// value the receiver writes into it is passed back to the caller when the call returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void Advance(short Direction, ref short AutoAdvance);
		
		/// <summary>
		/// Both ButtonHit arguments are by reference, so the receiver can read and overwrite both
		/// Button and NewIndex.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void ButtonHit(ref short Button, ref short NewIndex);
		
		/// <summary>
		/// ChangeMode, DispId 4, passes EditMode by reference, so the receiver sees the current
		/// value and can write a different one back.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void ChangeMode(ref short EditMode);
		
		/// <summary>
		/// Click and DblClick, DispIds 5 and 6, share one shape: a single Button argument passed by
		/// reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void Click(ref short Button);
		
		/// <summary>
		/// DblClick must keep a DispId distinct from Click's, because two members sharing a DispId
		/// could not be told apart on a dispatch call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void DblClick(ref short Button);
		
		/// <summary>
		/// InvalidData passes NextWnd as a 32-bit integer by reference, so the receiver can replace
		/// the value it was given.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void InvalidData(ref int NextWnd);
		
		/// <summary>
		/// UserError, DispId 8, follows the same split as Advance: ErrorCode is input only, and
		/// AutoBeep is by reference and can be changed by the receiver.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		void UserError(short ErrorCode, ref short AutoBeep);
		
		/// <summary>
		/// DispIds -602 through -607 are the standard OLE dispatch IDs for the stock key and mouse
		/// events, so these six members must keep exactly these numbers for calls made with the
		/// stock IDs to reach them.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-602)]
		void KeyDown(ref short KeyCode, ref short Shift);
		
		/// <summary>
		/// KeyPress carries a single key code, KeyAscii, by reference, so the receiver can
		/// substitute a different code before the call returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-603)]
		void KeyPress(ref short KeyAscii);
		
		/// <summary>
		/// Unlike KeyDown, KeyUp takes Shift by value, so only KeyCode can be written back. The
		/// matching delegate types at the top and bottom of the file keep the same split.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);
		
		/// <summary>
		/// The ComAliasName attributes tag X and Y with the stdole pixel-coordinate types, but in
		/// managed code they are still plain ints. All three mouse members take every argument by
		/// value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-605)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		
		/// <summary>
		/// MouseMove has the same parameter list as MouseDown and MouseUp, so one handler method
		/// with that signature can be bound to any of the three delegate types.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-606)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-607)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		
		/// <summary>
		/// The OLE drag members, DispIds 11 through 16, mark every argument [In] and [Out], so each
		/// value is marshalled in and copied back out again, whether or not the receiver changes
		/// it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		void OLECompleteDrag([In()] [Out()] ref int Effect);
		
		/// <summary>
		/// OLEDragDrop passes the data object by reference as a COM interface, together with
		/// effect, button and shift state. Its X and Y are floats, unlike the int pixel coordinates
		/// of the mouse members.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		void OLEDragDrop([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
				[In()] [Out()] ref int Effect, 
				[In()] [Out()] ref short Button, 
				[In()] [Out()] ref short Shift, 
				[In()] [Out()] ref float X, 
				[In()] [Out()] ref float Y);
		
		/// <summary>
		/// OLEDragOver takes the same six arguments as OLEDragDrop plus a trailing State, so a
		/// handler written for one does not fit the other's delegate type.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		void OLEDragOver([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
				[In()] [Out()] ref int Effect, 
				[In()] [Out()] ref short Button, 
				[In()] [Out()] ref short Shift, 
				[In()] [Out()] ref float X, 
				[In()] [Out()] ref float Y, 
				[In()] [Out()] ref short State);
		
		/// <summary>
		/// OLEGiveFeedback exchanges the effect and a DefaultCursors flag, both passed in and
		/// copied back out.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		void OLEGiveFeedback([In()] [Out()] ref int Effect, [In()] [Out()] ref bool DefaultCursors);
		
		/// <summary>
		/// OLESetData pairs the data object with a DataFormat code, both by reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		void OLESetData([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
				[In()] [Out()] ref short DataFormat);
		
		/// <summary>
		/// OLEStartDrag passes the data object together with AllowedEffects, and the receiver can
		/// write back to either one.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		void OLEStartDrag([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, 
				[In()] [Out()] ref int AllowedEffects);
	}
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_AdvanceEventHandler(short Direction, ref short AutoAdvance);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_ButtonHitEventHandler(ref short Button, ref short NewIndex);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_ChangeEventHandler();
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_ChangeModeEventHandler(ref short EditMode);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_ClickEventHandler(ref short Button);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_DblClickEventHandler(ref short Button);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_InvalidDataEventHandler(ref int NextWnd);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_KeyDownEventHandler(ref short KeyCode, ref short Shift);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_KeyPressEventHandler(ref short KeyAscii);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_KeyUpEventHandler(ref short KeyCode, short Shift);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLECompleteDragEventHandler([In()] [Out()] ref int Effect);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLEDragDropEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In()] [Out()] ref int Effect, [In()] [Out()] ref short Button, [In()] [Out()] ref short Shift, [In()] [Out()] ref float X, [In()] [Out()] ref float Y);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLEDragOverEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In()] [Out()] ref int Effect, [In()] [Out()] ref short Button, [In()] [Out()] ref short Shift, [In()] [Out()] ref float X, [In()] [Out()] ref float Y, [In()] [Out()] ref short State);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLEGiveFeedbackEventHandler([In()] [Out()] ref int Effect, [In()] [Out()] ref bool DefaultCursors);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLESetDataEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In()] [Out()] ref short DataFormat);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_OLEStartDragEventHandler([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In()] [Out()] ref int AllowedEffects);
	
	/// <summary>
	/// Event source: _DfpMask
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpMask_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
