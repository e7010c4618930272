/*
 * Connects managed code to a native editing-control library over COM. _DfpText lists, by dispatch
 * ID, the events a text control raises, and twenty delegate types give managed handlers the same
 * parameter lists. Three small enums name drop and drag modes. fpBooleanClass, fpCurrencyClass and
 * fpDataObjectClass are imported coclasses, and the runtime forwards their extern members to the
 * native objects, so every Guid and DispId here must match the native type library. The drag and
 * drop events hand handlers an fpDataObject, the interface fpDataObjectClass implements. Warning
 * 1591, which reports public members without XML documentation, is turned off for the whole file.
 */
#pragma warning disable 1591

namespace EditLib
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport together with InterfaceIsIDispatch means calls on this interface go through
    /// IDispatch and are bound by the DispId on each method, not by vtable position. Members can
    /// therefore be reordered safely, but changing a DispId or the Guid breaks the link to the
    /// native event source. FDispatchable marks the type library entry as callable through
    /// IDispatch.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("5A2BF811-0235-11D2-880D-0000C0E5948C")]
    public interface _DfpText
    {
        /// <summary>
        /// Each of the twenty methods carries the same PreserveSig and InternalCall pair, and a new
        /// event should copy it. Change takes no arguments, so a handler learns only that something
        /// changed and must read the control's properties itself. Its DispId 3 sits out of source
        /// order because the dispatch numbers, not their position, decide the binding.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Change();
        
        /// <summary>
        /// Direction arrives by value, so a handler's changes to it go nowhere. AutoAdvance is
        /// passed by ref, so whatever the handler assigns is what the native caller sees once the
        /// call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Advance(
                    short Direction, 
                    ref short AutoAdvance);
        
        /// <summary>
        /// Both parameters are by ref, so a handler may both read and replace the button and the
        /// index it reports. The delegate at 140 repeats this shape, and the two must stay
        /// identical.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void ButtonHit(
                    ref short Button, 
                    ref short NewIndex);
        
        /// <summary>
        /// EditMode is by ref, so a handler can overwrite the mode value reported to it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void ChangeMode(ref short EditMode);
        
        /// <summary>
        /// Click uses the custom DispId 5 instead of a stock negative ID. Code that binds to this
        /// interface by the standard click number would therefore not reach it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void Click(ref short Button);
        
        /// <summary>
        /// DblClick, like Click, reports Button by ref and uses a custom DispId, here 6.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void DblClick(ref short Button);
        
        /// <summary>
        /// NextWnd is an int, while most other numeric event arguments are short. The delegate at
        /// 155 matches this, and narrowing either one would break marshalling of the 32-bit value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void InvalidData(ref int NextWnd);
        
        /// <summary>
        /// ErrorCode is read-only to the handler. AutoBeep is by ref, so assigning it returns a new
        /// value to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void UserError(
                    short ErrorCode, 
                    ref short AutoBeep);
        
        /// <summary>
        /// From here through MouseUp the DispIds are the standard OLE stock event numbers (-602
        /// KeyDown through -607 MouseUp). Both KeyCode and Shift are by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-602)]
        void KeyDown(
                    ref short KeyCode, 
                    ref short Shift);
        
        /// <summary>
        /// KeyAscii is by ref, so a handler can replace the character code the caller receives.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-603)]
        void KeyPress(ref short KeyAscii);
        
        /// <summary>
        /// Unlike KeyDown, Shift is passed by value here, so only changes to KeyCode travel back.
        /// The delegate at 164 keeps the same split.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-604)]
        void KeyUp(
                    ref short KeyCode, 
                    short Shift);
        
        /// <summary>
        /// Every argument is by value, so mouse handlers only observe. X and Y are ints aliased to
        /// OLE pixel coordinates, in contrast to the float X and Y of the drag events below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        void MouseDown(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// Same parameter shape and pixel aliases as MouseDown, with its own stock DispId, -606.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        void MouseMove(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// Same parameter shape as MouseDown and MouseMove, with stock DispId -607.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        void MouseUp(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// The explicit In and Out attributes on the ref Effect ask the marshaller to copy the
        /// value in both directions across the COM boundary.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void OLECompleteDrag([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect);
        
        /// <summary>
        /// Data is marshalled as a COM interface pointer typed fpDataObject, which
        /// fpDataObjectClass implements. Each argument is In/Out by ref, including the float X and
        /// Y, so a handler may replace any of them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void OLEDragDrop(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        /// <summary>
        /// Takes the same arguments as OLEDragDrop plus a trailing State short. The delegate at 200
        /// must keep this order of seven parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void OLEDragOver(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short State);
        
        /// <summary>
        /// Effect and DefaultCursors are both In/Out, so a handler can change the effect and the
        /// cursor flag reported back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void OLEGiveFeedback(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool DefaultCursors);
        
        /// <summary>
        /// Receives the data object together with a DataFormat short by ref. fpDataObjectClass also
        /// uses a short nFormat for GetData and GetFormat.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        void OLESetData(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short DataFormat);
        
        /// <summary>
        /// AllowedEffects is In/Out, so a handler can replace the set of effects the caller reads
        /// back after a drag begins.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        void OLEStartDrag(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int AllowedEffects);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of what COM sees; they exist only for managed
    /// handlers. Each one repeats the parameter list and ref modes of the _DfpText method with the
    /// same event name.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_AdvanceEventHandler(short Direction, ref short AutoAdvance);
    
    /// <summary>
    /// Mirrors ButtonHit: both parameters by ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_ButtonHitEventHandler(ref short Button, ref short NewIndex);
    
    /// <summary>
    /// Mirrors Change, which has no parameters.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_ChangeEventHandler();
    
    /// <summary>
    /// Mirrors ChangeMode: EditMode by ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_ChangeModeEventHandler(ref short EditMode);
    
    /// <summary>
    /// Mirrors Click: Button by ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_ClickEventHandler(ref short Button);
    
    /// <summary>
    /// Mirrors DblClick, with the same single ref Button as Click.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_DblClickEventHandler(ref short Button);
    
    /// <summary>
    /// Mirrors InvalidData, keeping NextWnd as a 32-bit int.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_InvalidDataEventHandler(ref int NextWnd);
    
    /// <summary>
    /// Mirrors KeyDown, where both KeyCode and Shift are by ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_KeyDownEventHandler(ref short KeyCode, ref short Shift);
    
    /// <summary>
    /// Mirrors KeyPress: KeyAscii by ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_KeyPressEventHandler(ref short KeyAscii);
    
    /// <summary>
    /// Mirrors KeyUp: Shift stays by value here too.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    /// Mirrors MouseDown, copying its pixel-coordinate aliases on X and Y.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_MouseDownEventHandler(
                short Button, 
                short Shift, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
    
    /// <summary>
    /// Mirrors MouseMove with the same four by-value arguments.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_MouseMoveEventHandler(
                short Button, 
                short Shift, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
    
    /// <summary>
    /// Mirrors MouseUp with the same four by-value arguments.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_MouseUpEventHandler(
                short Button, 
                short Shift, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
    
    /// <summary>
    /// Mirrors OLECompleteDrag, keeping the In and Out attributes so the marshalling matches the
    /// interface method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLECompleteDragEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect);
    
    /// <summary>
    /// Mirrors OLEDragDrop, including the interface marshalling of Data and the float coordinates.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLEDragDropEventHandler(
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    /// <summary>
    /// Mirrors OLEDragOver, with State last.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLEDragOverEventHandler(
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short State);
    
    /// <summary>
    /// Mirrors OLEGiveFeedback: Effect and DefaultCursors both In/Out.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLEGiveFeedbackEventHandler(
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool DefaultCursors);
    
    /// <summary>
    /// Mirrors OLESetData: Data and DataFormat both In/Out.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLESetDataEventHandler(
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short DataFormat);
    
    /// <summary>
    /// Mirrors OLEStartDrag: Data and AllowedEffects both In/Out.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_OLEStartDragEventHandler(
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref EditLib.fpDataObject Data, 
                [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int AllowedEffects);
    
    /// <summary>
    /// Mirrors UserError. The delegates are declared in alphabetical order, unlike the interface,
    /// so this one comes last.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DfpText_UserErrorEventHandler(
                short ErrorCode, 
                ref short AutoBeep);

    /// <summary>
    /// The three enums below keep their type-library names. This one has only the two values 0 and
    /// 1 and no automatic choice, unlike the enum that follows.
    /// </summary>
    public enum __MIDL___MIDL_itf_AtlEdit_0000_0001
    {
        /// <summary>
        /// 0 is the default value of the enum type, so an unset field of this type reads as this
        /// member.
        /// </summary>
        fpOLEBoolDropNone = 0,
        /// <summary>
        /// The largest value of this enum; no 2 is defined here.
        /// </summary>
        fpOLEBoolDropManual = 1,
    }

    /// <summary>
    /// A three-valued counterpart of the previous enum, adding an automatic choice at 2.
    /// </summary>
    public enum __MIDL___MIDL_itf_AtlEdit_0000_0002
    {
        /// <summary>
        /// 0, the default for an unset value of this enum.
        /// </summary>
        fpOLEDropNone = 0,
        /// <summary>
        /// 1, matching the manual value of the preceding enum.
        /// </summary>
        fpOLEDropManual = 1,
        /// <summary>
        /// 2, the one value with no counterpart in the two-valued enum above.
        /// </summary>
        fpOLEDropAutomatic = 2,
    }

    /// <summary>
    /// Covers dragging instead of dropping. Here manual is 0, not 1 as in the drop enums, so values
    /// cannot be copied between these types unchanged.
    /// </summary>
    public enum __MIDL___MIDL_itf_AtlEdit_0000_0003
    {
        /// <summary>
        /// Manual is 0 in this enum and so is the default.
        /// </summary>
        fpOLEDragManual = 0,
        /// <summary>
        /// Automatic is 1 here, while the drop enum above uses 2 for its automatic value.
        /// </summary>
        fpOLEDragAutomatic = 1,
    }
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.GuidAttribute("DD55D143-EBF7-11D0-8810-0000C0E5948C")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Reflection.DefaultMemberAttribute("Value")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("EditLib._DfpBoolean\0\0")]
    public partial class fpBooleanClass : IfpBoolean, fpBoolean, _DfpBoolean_Event
    {
        /// <summary>
        /// fpBooleanClass is an imported, creatable control coclass: its events come from
        /// _DfpBoolean, Value is its default member, and each member is extern so the runtime
        /// dispatches it to the native object. The let_ methods are marked SpecialName and
        /// FBindable and give a separate way to assign a picture or font besides the property
        /// setters further down. DispId -522 is the standard OLE number for the mouse icon.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-522)]
        public virtual extern void let_MouseIcon([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        
        /// <summary>
        /// Uses the standard font DispId -512 and takes the font as an IFontDisp interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        public virtual extern void let_Font([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        
        /// <summary>
        /// The nine picture assignments from here run through DispIds 54 to 62 in blocks of three:
        /// True, False and Grayed, then the same three Disabled, then the same three Down. So 54 is
        /// True, 57 TrueDisabled and 60 TrueDown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern void let_PictureTrue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 55, the False image in the normal group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern void let_PictureFalse([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 56, the Grayed image, which closes the normal group of three.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern void let_PictureGrayed([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 57 begins the Disabled group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual extern void let_PictureTrueDisabled([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 58, the False image in the Disabled group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern void let_PictureFalseDisabled([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 59 closes the Disabled group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern void let_PictureGrayedDisabled([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 60 begins the Down group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern void let_PictureTrueDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 61, the False image in the Down group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual extern void let_PictureFalseDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// DispId 62, the last of the nine picture images.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        public virtual extern void let_PictureGrayedDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        
        /// <summary>
        /// Uses the standard about-box DispId -552, as fpCurrencyClass does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// OLEDrag here has DispId 80, while fpCurrencyClass uses 121 for the method of the same
        /// name, so dispatch IDs cannot be carried from one class to the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        public virtual extern void OLEDrag();
        /// <summary>
        /// Value is the class's default member, so a late-bound access that names no member reaches
        /// this property. Its type is the ValueConstants enum, not a bool or a string.
        /// </summary>
        public virtual extern ValueConstants Value { get; set; }
        public virtual extern BooleanModeConstants BooleanMode { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        /// <summary>
        /// Colors on these classes are declared as uint, not as a managed color type, so callers
        /// pass the raw numeric value.
        /// </summary>
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        public virtual extern bool Redraw { get; set; }
        /// <summary>
        /// About has only a getter; like hWnd, it cannot be assigned.
        /// </summary>
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        /// <summary>
        /// GroupValue, GroupId, GroupTag and GroupSelect together configure grouping. They are
        /// separate properties, each read and written independently.
        /// </summary>
        public virtual extern int GroupValue { get; set; }
        public virtual extern string ToggleGrayed { get; set; }
        public virtual extern string TextGrayed { get; set; }
        /// <summary>
        /// Each picture property below has both a getter and a setter, in addition to the matching
        /// let_ method above.
        /// </summary>
        public virtual extern stdole.IPictureDisp PictureTrue { get; set; }
        /// <summary>
        /// The whole font is exposed as an IFontDisp object here, while FontName, FontBold and the
        /// other Font properties below expose single attributes.
        /// </summary>
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern stdole.IPictureDisp PictureFalse { get; set; }
        public virtual extern stdole.IPictureDisp PictureGrayed { get; set; }
        public virtual extern stdole.IPictureDisp PictureTrueDisabled { get; set; }
        public virtual extern stdole.IPictureDisp PictureFalseDisabled { get; set; }
        public virtual extern stdole.IPictureDisp PictureGrayedDisabled { get; set; }
        public virtual extern stdole.IPictureDisp PictureTrueDown { get; set; }
        public virtual extern stdole.IPictureDisp PictureFalseDown { get; set; }
        public virtual extern stdole.IPictureDisp PictureGrayedDown { get; set; }
        public virtual extern bool AllowMnemonic { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern string Text { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        /// <summary>
        /// fpBoundVal is a string on both coclasses, whatever type Value has on each.
        /// </summary>
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        /// <summary>
        /// BooleanDataType is an enum property of its own, apart from Value and BooleanMode.
        /// </summary>
        public virtual extern BooleanDataTypes BooleanDataType { get; set; }
        public virtual extern string FontName { get; set; }
        /// <summary>
        /// hWnd is read-only and typed int, a 32-bit value.
        /// </summary>
        public virtual extern int hWnd { get; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        /// <summary>
        /// This class types OLEDropMode with OLEBoolDropModeConstants and has no OLEDragMode,
        /// whereas fpCurrencyClass declares both.
        /// </summary>
        public virtual extern OLEBoolDropModeConstants OLEDropMode { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern bool AutoToggle { get; set; }
        public virtual extern BooleanStyleConstants BooleanStyle { get; set; }
        public virtual extern string ToggleFalse { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern string TextFalse { get; set; }
        public virtual extern BooleanPictureConstants BooleanPicture { get; set; }
        public virtual extern AlignPicHConstants AlignPictureH { get; set; }
        public virtual extern AlignVConstants AlignPictureV { get; set; }
        /// <summary>
        /// GroupId and GroupTag are ints, while GroupSelect takes an enum.
        /// </summary>
        public virtual extern int GroupId { get; set; }
        public virtual extern int GroupTag { get; set; }
        public virtual extern GroupSelectConstants GroupSelect { get; set; }
        public virtual extern short MarginLeft { get; set; }
        public virtual extern short MarginTop { get; set; }
        public virtual extern short MarginRight { get; set; }
        /// <summary>
        /// MouseIcon is readable and settable here, and let_MouseIcon at the top of the class
        /// offers a second way to assign it.
        /// </summary>
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern bool MultiLine { get; set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
        public virtual extern string ToggleTrue { get; set; }
        /// <summary>
        /// TextTrue, TextFalse and TextGrayed, like ToggleTrue, ToggleFalse and ToggleGrayed, are
        /// separate strings, one for each state.
        /// </summary>
        public virtual extern string TextTrue { get; set; }
    }
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Reflection.DefaultMemberAttribute("Text")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("EditLib._DfpCurrency\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("DD55D141-EBF7-11D0-8810-0000C0E5948C")]
    public partial class fpCurrencyClass : IfpCurrency, fpCurrency, _DfpCurrency_Event
    {
        /// <summary>
        /// fpCurrencyClass is an imported, creatable control coclass whose events come from
        /// _DfpCurrency. Its default member is Text, not Value, so late-bound code that names no
        /// member reads the formatted text. The let_MouseIcon and let_Font methods use the same
        /// standard DispIds as in fpBooleanClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-522)]
        public virtual extern void let_MouseIcon([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        
        /// <summary>
        /// Same standard font DispId -512 as the matching method on fpBooleanClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        public virtual extern void let_Font([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        
        /// <summary>
        /// DoubleValue is a method, not a property, returning a double at DispId 119, while the
        /// Value property of this class is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        public virtual extern double DoubleValue();
        
        /// <summary>
        /// Standard about-box DispId -552, shared with fpBooleanClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// DispId 121 belongs to this class only; fpBooleanClass gives its OLEDrag the number 80.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        public virtual extern void OLEDrag();
        public virtual extern short MarginTop { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        /// <summary>
        /// NullColor is a uint color, like the other colors on this class.
        /// </summary>
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        /// <summary>
        /// SelStart and SelLength are ints giving a selection within the text; SelText exposes the
        /// selected text as a string.
        /// </summary>
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern string SelText { get; set; }
        public virtual extern ControlTypeConstants ControlType { get; set; }
        public virtual extern bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// CurrencyDecimalPlaces is a short, while CurrencySymbol, DecimalPoint and Separator are
        /// strings.
        /// </summary>
        public virtual extern short CurrencyDecimalPlaces { get; set; }
        public virtual extern CurrencyNegFormatConstants CurrencyNegFormat { get; set; }
        public virtual extern CurrencyPlacementConstants CurrencyPlacement { get; set; }
        public virtual extern string CurrencySymbol { get; set; }
        public virtual extern string DecimalPoint { get; set; }
        public virtual extern bool FixedPoint { get; set; }
        public virtual extern LeadZeroConstants LeadZero { get; set; }
        /// <summary>
        /// MaxValue and MinValue are strings, like Value, not numbers.
        /// </summary>
        public virtual extern string MaxValue { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern string MinValue { get; set; }
        public virtual extern bool NegToggle { get; set; }
        public virtual extern string Separator { get; set; }
        /// <summary>
        /// UnFmtText is a string property separate from Text, which is the default member.
        /// </summary>
        public virtual extern string UnFmtText { get; set; }
        public virtual extern bool UseSeparator { get; set; }
        /// <summary>
        /// Value is a string here; DoubleValue is the member that returns a number.
        /// </summary>
        public virtual extern string Value { get; set; }
        /// <summary>
        /// IncInt and IncDec are floats, unlike the short ButtonIncrement further down.
        /// </summary>
        public virtual extern float IncInt { get; set; }
        public virtual extern float IncDec { get; set; }
        public virtual extern bool Redraw { get; set; }
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        /// <summary>
        /// hWnd is read-only here too and typed int.
        /// </summary>
        public virtual extern int hWnd { get; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        public virtual extern uint ForeColor { get; set; }
        /// <summary>
        /// This class declares both OLEDropMode and OLEDragMode, each with its own enum type.
        /// </summary>
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        /// <summary>
        /// ButtonIncrement, ButtonIndex, ButtonMin and ButtonMax are all shorts, each read and
        /// written independently.
        /// </summary>
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern short ButtonMax { get; set; }
        /// <summary>
        /// Text is the default member named in this class's DefaultMember attribute.
        /// </summary>
        public virtual extern string Text { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Action has a setter but no getter, so it can be assigned but never read back.
        /// </summary>
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
        /// <summary>
        /// AllowNull, together with the read-only IsNull below, exposes null handling as separate
        /// members.
        /// </summary>
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        /// <summary>
        /// CharPositionLeft, CharPositionRight and CurrentPosition are ints that can be read and
        /// set.
        /// </summary>
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        public virtual extern UserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        /// <summary>
        /// IsNull and IsValid have getters only, so callers can query these states but cannot set
        /// them.
        /// </summary>
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        /// <summary>
        /// MarginLeft is declared last, apart from MarginTop, MarginRight and MarginBottom at the
        /// top of the class; member order in a coclass does not affect binding.
        /// </summary>
        public virtual extern short MarginLeft { get; set; }
    }
    
    /// <summary>
    /// fpDataObjectClass is creatable but, unlike the two control classes, is not flagged as a
    /// control, not partial, and names no event source. It implements fpDataObject, the interface
    /// the drag and drop events pass by reference.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("69310C28-4993-11D1-8905-0020AF131A57")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class fpDataObjectClass : IfpDataObject, fpDataObject
    {
        /// <summary>
        /// Clear has DispId 1 and takes no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern void Clear();
        
        /// <summary>
        /// The return marshalled as Struct is a COM VARIANT, so the result comes back as a boxed
        /// managed object whose type the caller must check. nFormat is a short, matching the
        /// DataFormat argument of OLESetData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetData([System.Runtime.InteropServices.InAttribute()] short nFormat);
        
        /// <summary>
        /// GetFormat takes the same short format code as GetData and answers with a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern bool GetFormat([System.Runtime.InteropServices.InAttribute()] short nFormat);
        
        /// <summary>
        /// Both arguments are VARIANTs marked Optional, so either may be left out. The value and
        /// the format are then passed to the native object as untyped objects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern void SetData(
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vValue, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vFormat);
    }
}
