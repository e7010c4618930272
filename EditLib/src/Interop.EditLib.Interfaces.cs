// The interfaces that the type library's import defines beside the classes in the other files:
// the coclass interfaces (fpDataObject, fpBoolean ... fpText) and the event interfaces
// (_DfpBoolean_Event ... _DfpText_Event), which the fp*Class classes implement with the extern
// members below and the _Dfp*_EventProvider classes implement in their own files. Each event
// interface takes the form its provider is written in: events, or add_/remove_ methods.
namespace EditLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// fpDataObject adds no members of its own and lists no event interface. It only pairs
    /// IfpDataObject with the CoClass attribute, which lets C# code write new fpDataObject() on
    /// this interface: the compiler turns that into creating an fpDataObjectClass and casting it
    /// back to the interface. The Guid is the identity the runtime asks the COM object for when
    /// casting to this type, so changing it makes that cast query for a different interface.
    /// </summary>
    [ComImport, Guid("69310C27-4993-11D1-8905-0020AF131A57"), CoClass(typeof(fpDataObjectClass))]
    public interface fpDataObject : IfpDataObject
    {
    }

    /// <summary>
    /// fpBoolean joins the property interface IfpBoolean with the event interface
    /// _DfpBoolean_Event, so one reference both reads properties and subscribes to events. Writing
    /// new fpBoolean() creates an fpBooleanClass through the CoClass attribute. Because the event
    /// interface declares C# events, callers subscribe with b.Change += handler and unsubscribe
    /// with -=.
    /// </summary>
    [ComImport, Guid("DD55D136-EBF7-11D0-8810-0000C0E5948C"), CoClass(typeof(fpBooleanClass))]
    public interface fpBoolean : IfpBoolean, _DfpBoolean_Event
    {
    }

    /// <summary>
    /// ComVisible(false) keeps this interface out of what COM clients can see. It exists only for
    /// managed callers, who reach the events through fpBoolean or fpBooleanClass.
    /// </summary>
    [ComVisible(false)]
    public interface _DfpBoolean_Event
    {
        /// <summary>
        /// Each member pairs an event name with its own delegate type, named _DfpBoolean_ plus the
        /// event plus EventHandler. A handler method must match that delegate's signature. A
        /// delegate built for another control's event of the same name, such as a
        /// _DfpCurrency_AdvanceEventHandler, cannot be passed here, because C# does not convert one
        /// delegate type into another.
        /// </summary>
        event _DfpBoolean_AdvanceEventHandler Advance;
        event _DfpBoolean_ChangeEventHandler Change;
        event _DfpBoolean_ClickEventHandler Click;
        event _DfpBoolean_DblClickEventHandler DblClick;
        /// <summary>
        /// KeyDown, KeyPress and KeyUp are three separate subscriptions. A handler added to one of
        /// them is called only for that event, so code that needs all three must subscribe three
        /// times.
        /// </summary>
        event _DfpBoolean_KeyDownEventHandler KeyDown;
        event _DfpBoolean_KeyPressEventHandler KeyPress;
        event _DfpBoolean_KeyUpEventHandler KeyUp;
        event _DfpBoolean_MouseDownEventHandler MouseDown;
        event _DfpBoolean_MouseMoveEventHandler MouseMove;
        event _DfpBoolean_MouseUpEventHandler MouseUp;
        /// <summary>
        /// The six OLE drag-and-drop events, from OLECompleteDrag to OLEStartDrag, each take a
        /// distinct delegate type and need their own subscription.
        /// </summary>
        event _DfpBoolean_OLECompleteDragEventHandler OLECompleteDrag;
        event _DfpBoolean_OLEDragDropEventHandler OLEDragDrop;
        event _DfpBoolean_OLEDragOverEventHandler OLEDragOver;
        event _DfpBoolean_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        event _DfpBoolean_OLESetDataEventHandler OLESetData;
        event _DfpBoolean_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// The interface holds 17 events in alphabetical order. fpBoolean has no ButtonHit,
        /// ChangeMode or InvalidData, which the other edit controls here declare.
        /// </summary>
        event _DfpBoolean_UserErrorEventHandler UserError;
    }

    public partial class fpBooleanClass
    {
        /// <summary>
        /// fpBooleanClass declares the same 17 event names with the same delegate types as
        /// _DfpBoolean_Event. A public member whose name and type match an interface member can
        /// serve as that member's implementation. These extern events have no backing field and no
        /// accessor bodies in C#, so a += or -= on an fpBooleanClass reference goes to accessors
        /// that the runtime provides.
        /// </summary>
        public virtual extern event _DfpBoolean_AdvanceEventHandler Advance;
        /// <summary>
        /// Each event is virtual, so a class derived from fpBooleanClass may override it. An
        /// override replaces both accessors. Unless it forwards to the base event, it no longer
        /// reaches the runtime-provided accessors, and its subscribers are never connected to the
        /// control.
        /// </summary>
        public virtual extern event _DfpBoolean_ChangeEventHandler Change;
        public virtual extern event _DfpBoolean_ClickEventHandler Click;
        public virtual extern event _DfpBoolean_DblClickEventHandler DblClick;
        public virtual extern event _DfpBoolean_KeyDownEventHandler KeyDown;
        public virtual extern event _DfpBoolean_KeyPressEventHandler KeyPress;
        public virtual extern event _DfpBoolean_KeyUpEventHandler KeyUp;
        public virtual extern event _DfpBoolean_MouseDownEventHandler MouseDown;
        public virtual extern event _DfpBoolean_MouseMoveEventHandler MouseMove;
        public virtual extern event _DfpBoolean_MouseUpEventHandler MouseUp;
        public virtual extern event _DfpBoolean_OLECompleteDragEventHandler OLECompleteDrag;
        public virtual extern event _DfpBoolean_OLEDragDropEventHandler OLEDragDrop;
        public virtual extern event _DfpBoolean_OLEDragOverEventHandler OLEDragOver;
        public virtual extern event _DfpBoolean_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public virtual extern event _DfpBoolean_OLESetDataEventHandler OLESetData;
        public virtual extern event _DfpBoolean_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// The list mirrors the interface above one for one, in the same order. If an interface
        /// event is renamed or its delegate type changes, the matching line here must change too,
        /// or the class stops matching that interface member.
        /// </summary>
        public virtual extern event _DfpBoolean_UserErrorEventHandler UserError;
    }

    /// <summary>
    /// fpCurrency combines IfpCurrency with _DfpCurrency_Event, and new fpCurrency() yields an
    /// fpCurrencyClass through the CoClass attribute. Its event interface offers methods rather
    /// than C# events, so code holding an fpCurrency subscribes with c.add_Change(handler) and
    /// unsubscribes with c.remove_Change(handler); c.Change += handler does not compile against
    /// this type.
    /// </summary>
    [ComImport, Guid("DD55D134-EBF7-11D0-8810-0000C0E5948C"), CoClass(typeof(fpCurrencyClass))]
    public interface fpCurrency : IfpCurrency, _DfpCurrency_Event
    {
    }

    /// <summary>
    /// ComEventInterface names _DfpCurrency as the source interface the COM object calls out on,
    /// and _DfpCurrency_EventProvider as the managed type that links those calls to subscribed
    /// delegates. The runtime sends calls to these add_ and remove_ members on the COM object to
    /// that provider, so the delegate handling lives there and not in fpCurrencyClass.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpCurrency), typeof(_DfpCurrency_EventProvider))]
    public interface _DfpCurrency_Event
    {
        /// <summary>
        /// Members come in add_ and remove_ pairs, one pair per event, and both methods of a pair
        /// take the same delegate type. For example, a handler attached with add_Advance is
        /// detached by passing remove_Advance the same delegate.
        /// </summary>
        void add_Advance(_DfpCurrency_AdvanceEventHandler handler);
        void remove_Advance(_DfpCurrency_AdvanceEventHandler handler);
        /// <summary>
        /// ButtonHit, ChangeMode and InvalidData appear here and in the other numeric and text
        /// controls, but not in _DfpBoolean_Event. Code that must handle them cannot be written
        /// against fpBoolean.
        /// </summary>
        void add_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler);
        void remove_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler);
        void add_Change(_DfpCurrency_ChangeEventHandler handler);
        void remove_Change(_DfpCurrency_ChangeEventHandler handler);
        void add_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler);
        void remove_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler);
        void add_Click(_DfpCurrency_ClickEventHandler handler);
        void remove_Click(_DfpCurrency_ClickEventHandler handler);
        void add_DblClick(_DfpCurrency_DblClickEventHandler handler);
        void remove_DblClick(_DfpCurrency_DblClickEventHandler handler);
        /// <summary>
        /// Pairs are listed alphabetically by event name. fpCurrencyClass below repeats them in the
        /// same order, which makes the two lists easy to compare when one of them changes.
        /// </summary>
        void add_InvalidData(_DfpCurrency_InvalidDataEventHandler handler);
        void remove_InvalidData(_DfpCurrency_InvalidDataEventHandler handler);
        void add_KeyDown(_DfpCurrency_KeyDownEventHandler handler);
        void remove_KeyDown(_DfpCurrency_KeyDownEventHandler handler);
        void add_KeyPress(_DfpCurrency_KeyPressEventHandler handler);
        void remove_KeyPress(_DfpCurrency_KeyPressEventHandler handler);
        void add_KeyUp(_DfpCurrency_KeyUpEventHandler handler);
        void remove_KeyUp(_DfpCurrency_KeyUpEventHandler handler);
        void add_MouseDown(_DfpCurrency_MouseDownEventHandler handler);
        void remove_MouseDown(_DfpCurrency_MouseDownEventHandler handler);
        void add_MouseMove(_DfpCurrency_MouseMoveEventHandler handler);
        void remove_MouseMove(_DfpCurrency_MouseMoveEventHandler handler);
        void add_MouseUp(_DfpCurrency_MouseUpEventHandler handler);
        void remove_MouseUp(_DfpCurrency_MouseUpEventHandler handler);
        void add_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler);
        void remove_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler);
        void add_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler);
        void remove_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler);
        void add_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler);
        void remove_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler);
        void add_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler);
        void remove_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler);
        void add_OLESetData(_DfpCurrency_OLESetDataEventHandler handler);
        void remove_OLESetData(_DfpCurrency_OLESetDataEventHandler handler);
        void add_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler);
        void remove_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler);
        /// <summary>
        /// UserError closes twenty pairs, forty methods in all. _DfpDoubleSingle_Event,
        /// _DfpLongInteger_Event, _DfpMask_Event and _DfpText_Event cover the same twenty event
        /// names, though not all in this form.
        /// </summary>
        void add_UserError(_DfpCurrency_UserErrorEventHandler handler);
        void remove_UserError(_DfpCurrency_UserErrorEventHandler handler);
    }

    public partial class fpCurrencyClass
    {
        /// <summary>
        /// InternalCall marks the method body as supplied by the runtime rather than by IL. These
        /// add_ and remove_ methods therefore have no C# body to change; what they do rests with
        /// the runtime and the COM object behind the class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Advance(_DfpCurrency_AdvanceEventHandler handler);
        /// <summary>
        /// remove_Advance is the counterpart of add_Advance. Both are public virtual, so a derived
        /// class may override them, and an override that does not call the base method cuts that
        /// event off from the runtime implementation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Advance(_DfpCurrency_AdvanceEventHandler handler);
        /// <summary>
        /// The methods on fpCurrencyClass keep the plain-method form of _DfpCurrency_Event. Each
        /// name and parameter type must match the interface exactly for the public virtual method
        /// to stand as that member's implementation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler);
        /// <summary>
        /// add_Change takes _DfpCurrency_ChangeEventHandler. A _DfpMask_ChangeEventHandler or
        /// _DfpText_ChangeEventHandler cannot be passed even if its signature looks alike, because
        /// delegate types are distinct types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Change(_DfpCurrency_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Change(_DfpCurrency_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_DfpCurrency_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_DfpCurrency_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(_DfpCurrency_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(_DfpCurrency_DblClickEventHandler handler);
        /// <summary>
        /// InvalidData keeps the same add_/remove_ shape as its neighbours; each attribute applies
        /// only to the single method declared right after it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_InvalidData(_DfpCurrency_InvalidDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_InvalidData(_DfpCurrency_InvalidDataEventHandler handler);
        /// <summary>
        /// The three keyboard events each need their own add_ call. Calling add_KeyDown does not
        /// subscribe the handler to KeyPress or KeyUp.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(_DfpCurrency_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(_DfpCurrency_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(_DfpCurrency_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(_DfpCurrency_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(_DfpCurrency_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(_DfpCurrency_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(_DfpCurrency_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(_DfpCurrency_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(_DfpCurrency_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(_DfpCurrency_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(_DfpCurrency_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(_DfpCurrency_MouseUpEventHandler handler);
        /// <summary>
        /// The six OLE drag-and-drop events follow the same pattern. Each needs its own add_ call
        /// and a matching remove_ call to stop.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLESetData(_DfpCurrency_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLESetData(_DfpCurrency_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler);
        /// <summary>
        /// This last pair gives fpCurrencyClass forty extern methods, matching the forty members of
        /// _DfpCurrency_Event one for one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_UserError(_DfpCurrency_UserErrorEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_UserError(_DfpCurrency_UserErrorEventHandler handler);
    }

    /// <summary>
    /// fpDateTime pairs IfpDateTime with _DfpDateTime_Event, and new fpDateTime() creates an
    /// fpDateTimeClass. Its event interface declares C# events rather than methods, so, unlike
    /// fpCurrency, code holding an fpDateTime subscribes with += and -=.
    /// </summary>
    [ComImport, Guid("DD55D135-EBF7-11D0-8810-0000C0E5948C"), CoClass(typeof(fpDateTimeClass))]
    public interface fpDateTime : IfpDateTime, _DfpDateTime_Event
    {
    }

    /// <summary>
    /// ComEventInterface links _DfpDateTime with _DfpDateTime_EventProvider, just as the attribute
    /// on _DfpCurrency_Event does for its control. Choosing events rather than methods here changes
    /// only how C# callers write a subscription, not which provider the attribute names.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpDateTime), typeof(_DfpDateTime_EventProvider))]
    public interface _DfpDateTime_Event
    {
        /// <summary>
        /// The members are not in alphabetical order. Each is matched by name and delegate type, so
        /// the order does not affect which handler receives which event; fpDateTimeClass lists them
        /// in the same sequence.
        /// </summary>
        event _DfpDateTime_OLEDragOverEventHandler OLEDragOver;
        /// <summary>
        /// PopUpClose, together with PopUp below, appears in no other event interface in this file.
        /// These are the two events fpDateTime has beyond the twenty the other editing controls
        /// share.
        /// </summary>
        event _DfpDateTime_PopUpCloseEventHandler PopUpClose;
        event _DfpDateTime_OLEDragDropEventHandler OLEDragDrop;
        event _DfpDateTime_OLECompleteDragEventHandler OLECompleteDrag;
        event _DfpDateTime_PopUpEventHandler PopUp;
        event _DfpDateTime_OLESetDataEventHandler OLESetData;
        event _DfpDateTime_AdvanceEventHandler Advance;
        event _DfpDateTime_ButtonHitEventHandler ButtonHit;
        event _DfpDateTime_ChangeEventHandler Change;
        event _DfpDateTime_ChangeModeEventHandler ChangeMode;
        event _DfpDateTime_ClickEventHandler Click;
        event _DfpDateTime_DblClickEventHandler DblClick;
        /// <summary>
        /// InvalidData takes _DfpDateTime_InvalidDataEventHandler. A handler for this event on a
        /// date-time control must be wrapped in this delegate type, not the one belonging to
        /// another control.
        /// </summary>
        event _DfpDateTime_InvalidDataEventHandler InvalidData;
        event _DfpDateTime_KeyDownEventHandler KeyDown;
        event _DfpDateTime_KeyPressEventHandler KeyPress;
        event _DfpDateTime_KeyUpEventHandler KeyUp;
        event _DfpDateTime_MouseDownEventHandler MouseDown;
        event _DfpDateTime_MouseMoveEventHandler MouseMove;
        event _DfpDateTime_MouseUpEventHandler MouseUp;
        event _DfpDateTime_OLEStartDragEventHandler OLEStartDrag;
        event _DfpDateTime_UserErrorEventHandler UserError;
        /// <summary>
        /// OLEGiveFeedback comes last here, making twenty-two events in all.
        /// </summary>
        event _DfpDateTime_OLEGiveFeedbackEventHandler OLEGiveFeedback;
    }

    public partial class fpDateTimeClass
    {
        /// <summary>
        /// As on fpBooleanClass, these are extern events with no backing field and no accessor
        /// bodies, so += on an fpDateTimeClass goes to accessors the runtime provides. The sequence
        /// matches _DfpDateTime_Event line for line.
        /// </summary>
        public virtual extern event _DfpDateTime_OLEDragOverEventHandler OLEDragOver;
        /// <summary>
        /// PopUpClose must keep _DfpDateTime_PopUpCloseEventHandler as its type. Any other delegate
        /// type would leave this member unable to stand for the interface's PopUpClose.
        /// </summary>
        public virtual extern event _DfpDateTime_PopUpCloseEventHandler PopUpClose;
        public virtual extern event _DfpDateTime_OLEDragDropEventHandler OLEDragDrop;
        public virtual extern event _DfpDateTime_OLECompleteDragEventHandler OLECompleteDrag;
        /// <summary>
        /// PopUp is the second event found only on the date-time control. Like PopUpClose, it is
        /// virtual and can be overridden by a derived class, which must then forward to the base
        /// event to stay connected.
        /// </summary>
        public virtual extern event _DfpDateTime_PopUpEventHandler PopUp;
        public virtual extern event _DfpDateTime_OLESetDataEventHandler OLESetData;
        public virtual extern event _DfpDateTime_AdvanceEventHandler Advance;
        public virtual extern event _DfpDateTime_ButtonHitEventHandler ButtonHit;
        public virtual extern event _DfpDateTime_ChangeEventHandler Change;
        public virtual extern event _DfpDateTime_ChangeModeEventHandler ChangeMode;
        public virtual extern event _DfpDateTime_ClickEventHandler Click;
        public virtual extern event _DfpDateTime_DblClickEventHandler DblClick;
        public virtual extern event _DfpDateTime_InvalidDataEventHandler InvalidData;
        public virtual extern event _DfpDateTime_KeyDownEventHandler KeyDown;
        public virtual extern event _DfpDateTime_KeyPressEventHandler KeyPress;
        public virtual extern event _DfpDateTime_KeyUpEventHandler KeyUp;
        public virtual extern event _DfpDateTime_MouseDownEventHandler MouseDown;
        public virtual extern event _DfpDateTime_MouseMoveEventHandler MouseMove;
        public virtual extern event _DfpDateTime_MouseUpEventHandler MouseUp;
        public virtual extern event _DfpDateTime_OLEStartDragEventHandler OLEStartDrag;
        public virtual extern event _DfpDateTime_UserErrorEventHandler UserError;
        /// <summary>
        /// The list closes with the same twenty-two events as the interface above, with no extras.
        /// </summary>
        public virtual extern event _DfpDateTime_OLEGiveFeedbackEventHandler OLEGiveFeedback;
    }

    /// <summary>
    /// fpDoubleSingle pairs IfpDoubleSingle with _DfpDoubleSingle_Event, and new fpDoubleSingle()
    /// creates an fpDoubleSingleClass through the CoClass attribute. Subscription uses += and -= on
    /// the events below.
    /// </summary>
    [ComImport, Guid("DD55D132-EBF7-11D0-8810-0000C0E5948C"), CoClass(typeof(fpDoubleSingleClass))]
    public interface fpDoubleSingle : IfpDoubleSingle, _DfpDoubleSingle_Event
    {
    }

    /// <summary>
    /// The attribute names _DfpDoubleSingle as the source interface and
    /// _DfpDoubleSingle_EventProvider as the type that carries its calls to managed delegates.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpDoubleSingle), typeof(_DfpDoubleSingle_EventProvider))]
    public interface _DfpDoubleSingle_Event
    {
        /// <summary>
        /// These twenty events are in no evident order, but they are the same twenty names
        /// _DfpCurrency_Event covers. Only the delegate types differ, each carrying the
        /// _DfpDoubleSingle_ prefix.
        /// </summary>
        event _DfpDoubleSingle_OLESetDataEventHandler OLESetData;
        event _DfpDoubleSingle_MouseUpEventHandler MouseUp;
        event _DfpDoubleSingle_KeyUpEventHandler KeyUp;
        event _DfpDoubleSingle_MouseMoveEventHandler MouseMove;
        /// <summary>
        /// ButtonHit and ChangeMode are members here as on the currency control. A handler written
        /// for fpCurrency still needs a _DfpDoubleSingle_ delegate before it can be attached to
        /// this control.
        /// </summary>
        event _DfpDoubleSingle_ButtonHitEventHandler ButtonHit;
        event _DfpDoubleSingle_KeyDownEventHandler KeyDown;
        event _DfpDoubleSingle_ChangeModeEventHandler ChangeMode;
        event _DfpDoubleSingle_OLEDragOverEventHandler OLEDragOver;
        event _DfpDoubleSingle_ClickEventHandler Click;
        event _DfpDoubleSingle_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        event _DfpDoubleSingle_OLECompleteDragEventHandler OLECompleteDrag;
        event _DfpDoubleSingle_OLEDragDropEventHandler OLEDragDrop;
        event _DfpDoubleSingle_ChangeEventHandler Change;
        event _DfpDoubleSingle_InvalidDataEventHandler InvalidData;
        event _DfpDoubleSingle_DblClickEventHandler DblClick;
        event _DfpDoubleSingle_MouseDownEventHandler MouseDown;
        event _DfpDoubleSingle_OLEStartDragEventHandler OLEStartDrag;
        event _DfpDoubleSingle_AdvanceEventHandler Advance;
        event _DfpDoubleSingle_UserErrorEventHandler UserError;
        /// <summary>
        /// KeyPress is the last of the twenty events, and fpDoubleSingleClass repeats this exact
        /// sequence.
        /// </summary>
        event _DfpDoubleSingle_KeyPressEventHandler KeyPress;
    }

    public partial class fpDoubleSingleClass
    {
        /// <summary>
        /// The extern event declarations follow the interface order line for line. Keeping them
        /// aligned lets a missing or mistyped entry show up at once when the two lists are
        /// compared.
        /// </summary>
        public virtual extern event _DfpDoubleSingle_OLESetDataEventHandler OLESetData;
        public virtual extern event _DfpDoubleSingle_MouseUpEventHandler MouseUp;
        public virtual extern event _DfpDoubleSingle_KeyUpEventHandler KeyUp;
        public virtual extern event _DfpDoubleSingle_MouseMoveEventHandler MouseMove;
        public virtual extern event _DfpDoubleSingle_ButtonHitEventHandler ButtonHit;
        public virtual extern event _DfpDoubleSingle_KeyDownEventHandler KeyDown;
        public virtual extern event _DfpDoubleSingle_ChangeModeEventHandler ChangeMode;
        public virtual extern event _DfpDoubleSingle_OLEDragOverEventHandler OLEDragOver;
        public virtual extern event _DfpDoubleSingle_ClickEventHandler Click;
        public virtual extern event _DfpDoubleSingle_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public virtual extern event _DfpDoubleSingle_OLECompleteDragEventHandler OLECompleteDrag;
        public virtual extern event _DfpDoubleSingle_OLEDragDropEventHandler OLEDragDrop;
        public virtual extern event _DfpDoubleSingle_ChangeEventHandler Change;
        /// <summary>
        /// Like every event in this class, InvalidData is virtual, so a subclass override replaces
        /// both accessors and must forward to the base event.
        /// </summary>
        public virtual extern event _DfpDoubleSingle_InvalidDataEventHandler InvalidData;
        public virtual extern event _DfpDoubleSingle_DblClickEventHandler DblClick;
        public virtual extern event _DfpDoubleSingle_MouseDownEventHandler MouseDown;
        public virtual extern event _DfpDoubleSingle_OLEStartDragEventHandler OLEStartDrag;
        public virtual extern event _DfpDoubleSingle_AdvanceEventHandler Advance;
        public virtual extern event _DfpDoubleSingle_UserErrorEventHandler UserError;
        public virtual extern event _DfpDoubleSingle_KeyPressEventHandler KeyPress;
    }

    /// <summary>
    /// fpLongInteger pairs IfpLongInteger with _DfpLongInteger_Event. new fpLongInteger() creates
    /// an fpLongIntegerClass, and subscription uses += and -=.
    /// </summary>
    [ComImport, Guid("DD55D133-EBF7-11D0-8810-0000C0E5948C"), CoClass(typeof(fpLongIntegerClass))]
    public interface fpLongInteger : IfpLongInteger, _DfpLongInteger_Event
    {
    }

    /// <summary>
    /// ComEventInterface names _DfpLongInteger and _DfpLongInteger_EventProvider, following the
    /// same pattern as the other numeric controls.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpLongInteger), typeof(_DfpLongInteger_EventProvider))]
    public interface _DfpLongInteger_Event
    {
        /// <summary>
        /// The twenty events are in alphabetical order and carry the same names as
        /// _DfpCurrency_Event. Here they are C# events rather than add_/remove_ methods, so a
        /// maintainer moving code between the two controls must switch between += and add_ calls.
        /// </summary>
        event _DfpLongInteger_AdvanceEventHandler Advance;
        event _DfpLongInteger_ButtonHitEventHandler ButtonHit;
        event _DfpLongInteger_ChangeEventHandler Change;
        event _DfpLongInteger_ChangeModeEventHandler ChangeMode;
        event _DfpLongInteger_ClickEventHandler Click;
        event _DfpLongInteger_DblClickEventHandler DblClick;
        event _DfpLongInteger_InvalidDataEventHandler InvalidData;
        event _DfpLongInteger_KeyDownEventHandler KeyDown;
        event _DfpLongInteger_KeyPressEventHandler KeyPress;
        event _DfpLongInteger_KeyUpEventHandler KeyUp;
        event _DfpLongInteger_MouseDownEventHandler MouseDown;
        event _DfpLongInteger_MouseMoveEventHandler MouseMove;
        event _DfpLongInteger_MouseUpEventHandler MouseUp;
        event _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDrag;
        event _DfpLongInteger_OLEDragDropEventHandler OLEDragDrop;
        event _DfpLongInteger_OLEDragOverEventHandler OLEDragOver;
        event _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        event _DfpLongInteger_OLESetDataEventHandler OLESetData;
        event _DfpLongInteger_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// UserError ends the list of twenty.
        /// </summary>
        event _DfpLongInteger_UserErrorEventHandler UserError;
    }

    public partial class fpLongIntegerClass
    {
        /// <summary>
        /// fpLongIntegerClass declares the same twenty events in the same order, as extern virtual
        /// events with runtime-supplied accessors.
        /// </summary>
        public virtual extern event _DfpLongInteger_AdvanceEventHandler Advance;
        public virtual extern event _DfpLongInteger_ButtonHitEventHandler ButtonHit;
        public virtual extern event _DfpLongInteger_ChangeEventHandler Change;
        public virtual extern event _DfpLongInteger_ChangeModeEventHandler ChangeMode;
        public virtual extern event _DfpLongInteger_ClickEventHandler Click;
        public virtual extern event _DfpLongInteger_DblClickEventHandler DblClick;
        public virtual extern event _DfpLongInteger_InvalidDataEventHandler InvalidData;
        public virtual extern event _DfpLongInteger_KeyDownEventHandler KeyDown;
        public virtual extern event _DfpLongInteger_KeyPressEventHandler KeyPress;
        public virtual extern event _DfpLongInteger_KeyUpEventHandler KeyUp;
        public virtual extern event _DfpLongInteger_MouseDownEventHandler MouseDown;
        public virtual extern event _DfpLongInteger_MouseMoveEventHandler MouseMove;
        public virtual extern event _DfpLongInteger_MouseUpEventHandler MouseUp;
        public virtual extern event _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDrag;
        public virtual extern event _DfpLongInteger_OLEDragDropEventHandler OLEDragDrop;
        public virtual extern event _DfpLongInteger_OLEDragOverEventHandler OLEDragOver;
        public virtual extern event _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public virtual extern event _DfpLongInteger_OLESetDataEventHandler OLESetData;
        public virtual extern event _DfpLongInteger_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// The list ends here, matching the interface's count of twenty.
        /// </summary>
        public virtual extern event _DfpLongInteger_UserErrorEventHandler UserError;
    }

    /// <summary>
    /// fpMask pairs IfpMask with _DfpMask_Event, and new fpMask() yields an fpMaskClass. Its event
    /// interface uses add_ and remove_ methods, so code holding an fpMask calls
    /// m.add_Change(handler) rather than using +=.
    /// </summary>
    [ComImport, Guid("9C40F051-0D27-11D2-8810-0000C0E5948C"), CoClass(typeof(fpMaskClass))]
    public interface fpMask : IfpMask, _DfpMask_Event
    {
    }

    /// <summary>
    /// The attribute routes calls to these methods to _DfpMask_EventProvider, which deals with the
    /// _DfpMask source interface of the COM object.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpMask), typeof(_DfpMask_EventProvider))]
    public interface _DfpMask_Event
    {
        /// <summary>
        /// Each event has a pair of methods taking the same _DfpMask_ delegate type. Detaching a
        /// handler takes a remove_ call with the delegate passed to the matching add_ call.
        /// </summary>
        void add_Advance(_DfpMask_AdvanceEventHandler handler);
        void remove_Advance(_DfpMask_AdvanceEventHandler handler);
        void add_ButtonHit(_DfpMask_ButtonHitEventHandler handler);
        void remove_ButtonHit(_DfpMask_ButtonHitEventHandler handler);
        void add_Change(_DfpMask_ChangeEventHandler handler);
        void remove_Change(_DfpMask_ChangeEventHandler handler);
        void add_ChangeMode(_DfpMask_ChangeModeEventHandler handler);
        void remove_ChangeMode(_DfpMask_ChangeModeEventHandler handler);
        void add_Click(_DfpMask_ClickEventHandler handler);
        void remove_Click(_DfpMask_ClickEventHandler handler);
        void add_DblClick(_DfpMask_DblClickEventHandler handler);
        void remove_DblClick(_DfpMask_DblClickEventHandler handler);
        /// <summary>
        /// InvalidData follows the same pair shape as the rest of this list.
        /// </summary>
        void add_InvalidData(_DfpMask_InvalidDataEventHandler handler);
        void remove_InvalidData(_DfpMask_InvalidDataEventHandler handler);
        void add_KeyDown(_DfpMask_KeyDownEventHandler handler);
        void remove_KeyDown(_DfpMask_KeyDownEventHandler handler);
        void add_KeyPress(_DfpMask_KeyPressEventHandler handler);
        void remove_KeyPress(_DfpMask_KeyPressEventHandler handler);
        void add_KeyUp(_DfpMask_KeyUpEventHandler handler);
        void remove_KeyUp(_DfpMask_KeyUpEventHandler handler);
        void add_MouseDown(_DfpMask_MouseDownEventHandler handler);
        void remove_MouseDown(_DfpMask_MouseDownEventHandler handler);
        void add_MouseMove(_DfpMask_MouseMoveEventHandler handler);
        void remove_MouseMove(_DfpMask_MouseMoveEventHandler handler);
        void add_MouseUp(_DfpMask_MouseUpEventHandler handler);
        void remove_MouseUp(_DfpMask_MouseUpEventHandler handler);
        void add_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler handler);
        void remove_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler handler);
        void add_OLEDragDrop(_DfpMask_OLEDragDropEventHandler handler);
        void remove_OLEDragDrop(_DfpMask_OLEDragDropEventHandler handler);
        void add_OLEDragOver(_DfpMask_OLEDragOverEventHandler handler);
        void remove_OLEDragOver(_DfpMask_OLEDragOverEventHandler handler);
        void add_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler handler);
        void remove_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler handler);
        void add_OLESetData(_DfpMask_OLESetDataEventHandler handler);
        void remove_OLESetData(_DfpMask_OLESetDataEventHandler handler);
        void add_OLEStartDrag(_DfpMask_OLEStartDragEventHandler handler);
        void remove_OLEStartDrag(_DfpMask_OLEStartDragEventHandler handler);
        void add_UserError(_DfpMask_UserErrorEventHandler handler);
        /// <summary>
        /// The last pair gives forty methods for the same twenty events the currency control
        /// exposes.
        /// </summary>
        void remove_UserError(_DfpMask_UserErrorEventHandler handler);
    }

    public partial class fpMaskClass
    {
        /// <summary>
        /// As on fpCurrencyClass, InternalCall leaves each body to the runtime. The public virtual
        /// method matches the interface method of the same name and parameter type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Advance(_DfpMask_AdvanceEventHandler handler);
        /// <summary>
        /// Overriding remove_Advance, or any other method here, in a derived class replaces the
        /// runtime call. An override must call the base method to keep the subscription in step
        /// with the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Advance(_DfpMask_AdvanceEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ButtonHit(_DfpMask_ButtonHitEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ButtonHit(_DfpMask_ButtonHitEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Change(_DfpMask_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Change(_DfpMask_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ChangeMode(_DfpMask_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ChangeMode(_DfpMask_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_DfpMask_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_DfpMask_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(_DfpMask_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(_DfpMask_DblClickEventHandler handler);
        /// <summary>
        /// The add_ method takes _DfpMask_InvalidDataEventHandler, a type separate from the
        /// same-named delegates of the other controls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_InvalidData(_DfpMask_InvalidDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_InvalidData(_DfpMask_InvalidDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(_DfpMask_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(_DfpMask_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(_DfpMask_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(_DfpMask_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(_DfpMask_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(_DfpMask_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(_DfpMask_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(_DfpMask_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(_DfpMask_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(_DfpMask_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(_DfpMask_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(_DfpMask_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragDrop(_DfpMask_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragDrop(_DfpMask_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragOver(_DfpMask_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragOver(_DfpMask_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLESetData(_DfpMask_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLESetData(_DfpMask_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEStartDrag(_DfpMask_OLEStartDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEStartDrag(_DfpMask_OLEStartDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_UserError(_DfpMask_UserErrorEventHandler handler);
        /// <summary>
        /// This closes fpMaskClass with forty extern methods, one per interface member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_UserError(_DfpMask_UserErrorEventHandler handler);
    }

    /// <summary>
    /// fpText pairs IfpText with _DfpText_Event, and new fpText() yields an fpTextClass through the
    /// CoClass attribute. Like fpCurrency and fpMask, it is subscribed to with add_ and remove_
    /// calls rather than +=.
    /// </summary>
    [ComImport, Guid("5F3EEC2F-022A-11D2-880D-0000C0E5948C"), CoClass(typeof(fpTextClass))]
    public interface fpText : IfpText, _DfpText_Event
    {
    }

    /// <summary>
    /// The attribute points calls to these members at _DfpText_EventProvider, the type that handles
    /// the _DfpText source interface.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_DfpText), typeof(_DfpText_EventProvider))]
    public interface _DfpText_Event
    {
        /// <summary>
        /// Twenty add_/remove_ pairs follow in alphabetical order, with the same event names as the
        /// mask and currency controls and delegate types prefixed _DfpText_.
        /// </summary>
        void add_Advance(_DfpText_AdvanceEventHandler handler);
        void remove_Advance(_DfpText_AdvanceEventHandler handler);
        void add_ButtonHit(_DfpText_ButtonHitEventHandler handler);
        void remove_ButtonHit(_DfpText_ButtonHitEventHandler handler);
        void add_Change(_DfpText_ChangeEventHandler handler);
        void remove_Change(_DfpText_ChangeEventHandler handler);
        void add_ChangeMode(_DfpText_ChangeModeEventHandler handler);
        void remove_ChangeMode(_DfpText_ChangeModeEventHandler handler);
        void add_Click(_DfpText_ClickEventHandler handler);
        void remove_Click(_DfpText_ClickEventHandler handler);
        void add_DblClick(_DfpText_DblClickEventHandler handler);
        void remove_DblClick(_DfpText_DblClickEventHandler handler);
        void add_InvalidData(_DfpText_InvalidDataEventHandler handler);
        void remove_InvalidData(_DfpText_InvalidDataEventHandler handler);
        void add_KeyDown(_DfpText_KeyDownEventHandler handler);
        void remove_KeyDown(_DfpText_KeyDownEventHandler handler);
        void add_KeyPress(_DfpText_KeyPressEventHandler handler);
        void remove_KeyPress(_DfpText_KeyPressEventHandler handler);
        void add_KeyUp(_DfpText_KeyUpEventHandler handler);
        void remove_KeyUp(_DfpText_KeyUpEventHandler handler);
        void add_MouseDown(_DfpText_MouseDownEventHandler handler);
        void remove_MouseDown(_DfpText_MouseDownEventHandler handler);
        void add_MouseMove(_DfpText_MouseMoveEventHandler handler);
        void remove_MouseMove(_DfpText_MouseMoveEventHandler handler);
        void add_MouseUp(_DfpText_MouseUpEventHandler handler);
        void remove_MouseUp(_DfpText_MouseUpEventHandler handler);
        void add_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler handler);
        void remove_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler handler);
        void add_OLEDragDrop(_DfpText_OLEDragDropEventHandler handler);
        void remove_OLEDragDrop(_DfpText_OLEDragDropEventHandler handler);
        void add_OLEDragOver(_DfpText_OLEDragOverEventHandler handler);
        void remove_OLEDragOver(_DfpText_OLEDragOverEventHandler handler);
        void add_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler handler);
        void remove_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler handler);
        void add_OLESetData(_DfpText_OLESetDataEventHandler handler);
        void remove_OLESetData(_DfpText_OLESetDataEventHandler handler);
        void add_OLEStartDrag(_DfpText_OLEStartDragEventHandler handler);
        void remove_OLEStartDrag(_DfpText_OLEStartDragEventHandler handler);
        void add_UserError(_DfpText_UserErrorEventHandler handler);
        /// <summary>
        /// This pair ends the interface at forty methods.
        /// </summary>
        void remove_UserError(_DfpText_UserErrorEventHandler handler);
    }

    public partial class fpTextClass
    {
        /// <summary>
        /// fpTextClass repeats the forty methods, each an InternalCall extern public virtual method
        /// whose name and delegate type must match the interface member it stands for.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Advance(_DfpText_AdvanceEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Advance(_DfpText_AdvanceEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ButtonHit(_DfpText_ButtonHitEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ButtonHit(_DfpText_ButtonHitEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Change(_DfpText_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Change(_DfpText_ChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_ChangeMode(_DfpText_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_ChangeMode(_DfpText_ChangeModeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_DfpText_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_DfpText_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(_DfpText_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(_DfpText_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_InvalidData(_DfpText_InvalidDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_InvalidData(_DfpText_InvalidDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(_DfpText_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(_DfpText_KeyDownEventHandler handler);
        /// <summary>
        /// add_KeyPress subscribes only to KeyPress. KeyDown and KeyUp need their own add_ calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(_DfpText_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(_DfpText_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(_DfpText_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(_DfpText_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(_DfpText_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(_DfpText_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(_DfpText_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(_DfpText_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(_DfpText_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(_DfpText_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragDrop(_DfpText_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragDrop(_DfpText_OLEDragDropEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEDragOver(_DfpText_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEDragOver(_DfpText_OLEDragOverEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLESetData(_DfpText_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLESetData(_DfpText_OLESetDataEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_OLEStartDrag(_DfpText_OLEStartDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_OLEStartDrag(_DfpText_OLEStartDragEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_UserError(_DfpText_UserErrorEventHandler handler);
        /// <summary>
        /// remove_UserError is the last method. It mirrors add_UserError above and completes the
        /// class's match with _DfpText_Event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_UserError(_DfpText_UserErrorEventHandler handler);
    }
}
