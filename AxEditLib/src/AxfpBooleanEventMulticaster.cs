/*
 * Carries callbacks from an EditLib._DfpBoolean source into an AxfpBoolean parent as .NET-style
 * events, and declares the handler delegate types for this and the sibling control families. Each
 * callback in AxfpBooleanEventMulticaster copies its arguments into a small mutable event object.
 * It passes that object to one of parent's RaiseOn methods with parent as sender, then copies the
 * by-ref fields back into the caller's variables. The event classes hold nothing but public
 * fields, so a handler can only pass values back by assigning to them before the Raise call
 * returns.
 */
using System;

namespace AxEditLib
{
    /// <summary>
    /// Holds the arguments of an OLE drag start. AxfpBooleanEventMulticaster.OLEStartDrag reads
    /// both fields back after raising, so a handler may swap the data object or change
    /// allowedEffects and the caller sees the new values.
    /// </summary>
    public class _DfpBoolean_OLEStartDragEvent
    {
        public EditLib.fpDataObject data;
        public int allowedEffects;

        public _DfpBoolean_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    /// <summary>
    /// Arguments for an OLE set-data request. OLESetData copies both data and dataFormat back to
    /// its caller, so a handler may change either one.
    /// </summary>
    public class _DfpBoolean_OLESetDataEvent
    {
        public EditLib.fpDataObject data;
        public short dataFormat;

        public _DfpBoolean_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    /// <summary>
    /// Arguments for OLE drag feedback. effect and defaultCursors are both copied back to
    /// OLEGiveFeedback's ref parameters once the Raise call returns.
    /// </summary>
    public class _DfpBoolean_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;

        public _DfpBoolean_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    /// <summary>
    /// Single-field argument for drag completion. OLECompleteDrag writes effect back to its ref
    /// parameter, so a handler's value replaces the one passed in.
    /// </summary>
    public class _DfpBoolean_OLECompleteDragEvent
    {
        public int effect;

        public _DfpBoolean_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }

    /// <summary>
    /// Arguments for a key release. KeyUp takes shift by value and reads back only keyCode, so a
    /// handler that assigns shift changes only this object and never the caller's value.
    /// </summary>
    public class _DfpBoolean_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DfpBoolean_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Argument for a key press, read back by KeyPress. If the caller passes 97 and a handler sets
    /// keyAscii to 0, the caller's variable holds 0 afterward; with no handler change it stays 97.
    /// </summary>
    public class _DfpBoolean_KeyPressEvent
    {
        public short keyAscii;

        public _DfpBoolean_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Arguments for a key press going down. Unlike the key-up case, KeyDown takes both keyCode and
    /// shift by ref and copies both back.
    /// </summary>
    public class _DfpBoolean_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        public _DfpBoolean_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Arguments for a user error. errorCode reaches UserError by value and is not returned;
    /// autoBeep is the only field copied back to the caller.
    /// </summary>
    public class _DfpBoolean_UserErrorEvent
    {
        public short errorCode;
        public short autoBeep;

        public _DfpBoolean_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }

    /// <summary>
    /// Argument for a double click. DblClick copies button back into its ref parameter after
    /// raising.
    /// </summary>
    public class _DfpBoolean_DblClickEvent
    {
        public short button;

        public _DfpBoolean_DblClickEvent(short button)
        {
            this.button = button;
        }
    }

    /// <summary>
    /// Same shape as the double-click argument. Click also returns button to its caller.
    /// </summary>
    public class _DfpBoolean_ClickEvent
    {
        public short button;

        public _DfpBoolean_ClickEvent(short button)
        {
            this.button = button;
        }
    }

    /// <summary>
    /// Arguments for Advance. direction is input only, and autoAdvance is the one field copied back
    /// to the caller.
    /// </summary>
    public class _DfpBoolean_AdvanceEvent
    {
        public short direction;
        public short autoAdvance;

        public _DfpBoolean_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }

    /// <summary>
    /// Arguments for a drag moving over the control. OLEDragOver returns all seven fields, so a
    /// handler may alter x, y, button and shift as well as effect and state. The coordinates here
    /// are float, while the mouse events use int.
    /// </summary>
    public class _DfpBoolean_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public _DfpBoolean_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    /// <summary>
    /// Arguments for a drop: the drag-over fields without state. OLEDragDrop copies all six back to
    /// its ref parameters.
    /// </summary>
    public class _DfpBoolean_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpBoolean_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Arguments for a mouse release. The mouse callbacks take every value by value and return
    /// nothing, so changes a handler makes to these fields are discarded.
    /// </summary>
    public class _DfpBoolean_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpBoolean_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Arguments for mouse movement. As with the other mouse events, nothing is copied back after
    /// raising.
    /// </summary>
    public class _DfpBoolean_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpBoolean_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Arguments for a mouse press. Handler edits are discarded because MouseDown has no ref
    /// parameters.
    /// </summary>
    public class _DfpBoolean_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpBoolean_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Receives each EditLib._DfpBoolean callback and forwards it to parent. Its only stored state
    /// is parent, and every call builds a fresh event object, so handlers never see values left
    /// over from an earlier callback.
    /// </summary>
    public class AxfpBooleanEventMulticaster : EditLib._DfpBoolean
    {
        /// <summary>
        /// Target of every Raise call and also the sender handed to handlers. It is set once in the
        /// constructor and never reassigned; if it is null, the first callback throws
        /// NullReferenceException.
        /// </summary>
        private AxfpBoolean parent;

        public AxfpBooleanEventMulticaster(AxfpBoolean parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Round-trips data and allowedEffects through the event object. The copy-back lines must
        /// stay after RaiseOnOLEStartDrag, or handler changes would be lost.
        /// </summary>
        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpBoolean_OLEStartDragEvent e = new _DfpBoolean_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }

        /// <summary>
        /// Both ref parameters are overwritten from the event object once RaiseOnOLESetData
        /// returns, even when no handler changed them, in which case they keep their original
        /// values.
        /// </summary>
        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpBoolean_OLESetDataEvent e = new _DfpBoolean_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }

        /// <summary>
        /// Returns the possibly updated effect and defaultCursors. If no handler touches the
        /// object, the caller gets its own values back unchanged.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpBoolean_OLEGiveFeedbackEvent e = new _DfpBoolean_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }

        /// <summary>
        /// Packs all seven ref arguments, raises, then overwrites each one from the event object. A
        /// field added to the event class needs a matching constructor argument and a copy-back
        /// line here to reach the caller.
        /// </summary>
        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpBoolean_OLEDragOverEvent e = new _DfpBoolean_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            parent.RaiseOnOLEDragOver(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
            state = e.state;
        }

        /// <summary>
        /// Drop counterpart of OLEDragOver, without state. All six ref parameters are rewritten
        /// from the event object.
        /// </summary>
        public virtual void OLEDragDrop(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DfpBoolean_OLEDragDropEvent e = new _DfpBoolean_OLEDragDropEvent(data, effect, button, shift, x, y);
            parent.RaiseOnOLEDragDrop(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        /// <summary>
        /// Returns the handler's effect value through the single ref parameter.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpBoolean_OLECompleteDragEvent e = new _DfpBoolean_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }

        /// <summary>
        /// Mouse callbacks forward their values one way, and the event object is dropped after
        /// RaiseOnMouseUpEvent returns. The parent's method names vary in suffix
        /// (RaiseOnMouseUpEvent but RaiseOnDblClick), so each call has to match its name exactly.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpBoolean_MouseUpEvent e = new _DfpBoolean_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        /// <summary>
        /// Forwards pointer movement one way through RaiseOnMouseMoveEvent.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpBoolean_MouseMoveEvent e = new _DfpBoolean_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        /// <summary>
        /// Forwards a press one way through RaiseOnMouseDownEvent.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpBoolean_MouseDownEvent e = new _DfpBoolean_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        /// <summary>
        /// Only keyCode is by ref, so only it is copied back. shift goes into the event object, but
        /// any value a handler gives it is dropped.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpBoolean_KeyUpEvent e = new _DfpBoolean_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// Round-trips the character code through the event object.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpBoolean_KeyPressEvent e = new _DfpBoolean_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        /// <summary>
        /// keyCode and shift are both by ref, and both are written back after RaiseOnKeyDownEvent.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpBoolean_KeyDownEvent e = new _DfpBoolean_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        /// <summary>
        /// errorCode is passed in but not returned; autoBeep is the only value whose change the
        /// caller sees.
        /// </summary>
        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpBoolean_UserErrorEvent e = new _DfpBoolean_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }

        /// <summary>
        /// Raises through RaiseOnDblClick and writes button back.
        /// </summary>
        public virtual void DblClick(ref short button)
        {
            _DfpBoolean_DblClickEvent e = new _DfpBoolean_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        /// <summary>
        /// Uses RaiseOnClickEvent, which has the Event suffix that RaiseOnDblClick lacks, and
        /// writes button back.
        /// </summary>
        public virtual void Click(ref short button)
        {
            _DfpBoolean_ClickEvent e = new _DfpBoolean_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }

        /// <summary>
        /// direction is input only; autoAdvance is copied back after RaiseOnAdvance.
        /// </summary>
        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpBoolean_AdvanceEvent e = new _DfpBoolean_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }

        /// <summary>
        /// Carries no arguments, so a new empty EventArgs is created on each call and nothing is
        /// returned to the caller.
        /// </summary>
        public virtual void Change()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnChange(parent, e);
        }
    }

    /// <summary>
    /// Handler signatures for the Boolean events. Each takes the sender and the matching mutable
    /// event class, and the multicaster passes its parent as sender.
    /// </summary>
    public delegate void _DfpBoolean_AdvanceEventHandler(object sender, _DfpBoolean_AdvanceEvent e);
    public delegate void _DfpBoolean_ClickEventHandler(object sender, _DfpBoolean_ClickEvent e);
    public delegate void _DfpBoolean_DblClickEventHandler(object sender, _DfpBoolean_DblClickEvent e);
    public delegate void _DfpBoolean_KeyDownEventHandler(object sender, _DfpBoolean_KeyDownEvent e);
    public delegate void _DfpBoolean_KeyPressEventHandler(object sender, _DfpBoolean_KeyPressEvent e);
    public delegate void _DfpBoolean_KeyUpEventHandler(object sender, _DfpBoolean_KeyUpEvent e);
    public delegate void _DfpBoolean_MouseDownEventHandler(object sender, _DfpBoolean_MouseDownEvent e);
    public delegate void _DfpBoolean_MouseMoveEventHandler(object sender, _DfpBoolean_MouseMoveEvent e);
    public delegate void _DfpBoolean_MouseUpEventHandler(object sender, _DfpBoolean_MouseUpEvent e);
    public delegate void _DfpBoolean_OLECompleteDragEventHandler(object sender, _DfpBoolean_OLECompleteDragEvent e);
    public delegate void _DfpBoolean_OLEDragDropEventHandler(object sender, _DfpBoolean_OLEDragDropEvent e);
    public delegate void _DfpBoolean_OLEDragOverEventHandler(object sender, _DfpBoolean_OLEDragOverEvent e);
    public delegate void _DfpBoolean_OLEGiveFeedbackEventHandler(object sender, _DfpBoolean_OLEGiveFeedbackEvent e);
    public delegate void _DfpBoolean_OLESetDataEventHandler(object sender, _DfpBoolean_OLESetDataEvent e);
    public delegate void _DfpBoolean_OLEStartDragEventHandler(object sender, _DfpBoolean_OLEStartDragEvent e);
    public delegate void _DfpBoolean_UserErrorEventHandler(object sender, _DfpBoolean_UserErrorEvent e);

    /// <summary>
    /// Currency handler signatures, with their event classes declared next to
    /// AxfpCurrencyEventMulticaster. This family adds ButtonHit, ChangeMode and InvalidData to the
    /// Boolean set.
    /// </summary>
    public delegate void _DfpCurrency_AdvanceEventHandler(object sender, _DfpCurrency_AdvanceEvent e);
    public delegate void _DfpCurrency_ButtonHitEventHandler(object sender, _DfpCurrency_ButtonHitEvent e);
    public delegate void _DfpCurrency_ChangeModeEventHandler(object sender, _DfpCurrency_ChangeModeEvent e);
    public delegate void _DfpCurrency_ClickEventHandler(object sender, _DfpCurrency_ClickEvent e);
    public delegate void _DfpCurrency_DblClickEventHandler(object sender, _DfpCurrency_DblClickEvent e);
    public delegate void _DfpCurrency_InvalidDataEventHandler(object sender, _DfpCurrency_InvalidDataEvent e);
    public delegate void _DfpCurrency_KeyDownEventHandler(object sender, _DfpCurrency_KeyDownEvent e);
    public delegate void _DfpCurrency_KeyPressEventHandler(object sender, _DfpCurrency_KeyPressEvent e);
    public delegate void _DfpCurrency_KeyUpEventHandler(object sender, _DfpCurrency_KeyUpEvent e);
    public delegate void _DfpCurrency_MouseDownEventHandler(object sender, _DfpCurrency_MouseDownEvent e);
    public delegate void _DfpCurrency_MouseMoveEventHandler(object sender, _DfpCurrency_MouseMoveEvent e);
    public delegate void _DfpCurrency_MouseUpEventHandler(object sender, _DfpCurrency_MouseUpEvent e);
    public delegate void _DfpCurrency_OLECompleteDragEventHandler(object sender, _DfpCurrency_OLECompleteDragEvent e);
    public delegate void _DfpCurrency_OLEDragDropEventHandler(object sender, _DfpCurrency_OLEDragDropEvent e);
    public delegate void _DfpCurrency_OLEDragOverEventHandler(object sender, _DfpCurrency_OLEDragOverEvent e);
    public delegate void _DfpCurrency_OLEGiveFeedbackEventHandler(object sender, _DfpCurrency_OLEGiveFeedbackEvent e);
    public delegate void _DfpCurrency_OLESetDataEventHandler(object sender, _DfpCurrency_OLESetDataEvent e);
    public delegate void _DfpCurrency_OLEStartDragEventHandler(object sender, _DfpCurrency_OLEStartDragEvent e);
    public delegate void _DfpCurrency_UserErrorEventHandler(object sender, _DfpCurrency_UserErrorEvent e);

    /// <summary>
    /// DateTime handler signatures: the Currency set plus PopUp.
    /// </summary>
    public delegate void _DfpDateTime_AdvanceEventHandler(object sender, _DfpDateTime_AdvanceEvent e);
    public delegate void _DfpDateTime_ButtonHitEventHandler(object sender, _DfpDateTime_ButtonHitEvent e);
    public delegate void _DfpDateTime_ChangeModeEventHandler(object sender, _DfpDateTime_ChangeModeEvent e);
    public delegate void _DfpDateTime_ClickEventHandler(object sender, _DfpDateTime_ClickEvent e);
    public delegate void _DfpDateTime_DblClickEventHandler(object sender, _DfpDateTime_DblClickEvent e);
    public delegate void _DfpDateTime_InvalidDataEventHandler(object sender, _DfpDateTime_InvalidDataEvent e);
    public delegate void _DfpDateTime_KeyDownEventHandler(object sender, _DfpDateTime_KeyDownEvent e);
    public delegate void _DfpDateTime_KeyPressEventHandler(object sender, _DfpDateTime_KeyPressEvent e);
    public delegate void _DfpDateTime_KeyUpEventHandler(object sender, _DfpDateTime_KeyUpEvent e);
    public delegate void _DfpDateTime_MouseDownEventHandler(object sender, _DfpDateTime_MouseDownEvent e);
    public delegate void _DfpDateTime_MouseMoveEventHandler(object sender, _DfpDateTime_MouseMoveEvent e);
    public delegate void _DfpDateTime_MouseUpEventHandler(object sender, _DfpDateTime_MouseUpEvent e);
    public delegate void _DfpDateTime_OLECompleteDragEventHandler(object sender, _DfpDateTime_OLECompleteDragEvent e);
    public delegate void _DfpDateTime_OLEDragDropEventHandler(object sender, _DfpDateTime_OLEDragDropEvent e);
    public delegate void _DfpDateTime_OLEDragOverEventHandler(object sender, _DfpDateTime_OLEDragOverEvent e);
    public delegate void _DfpDateTime_OLEGiveFeedbackEventHandler(object sender, _DfpDateTime_OLEGiveFeedbackEvent e);
    public delegate void _DfpDateTime_OLESetDataEventHandler(object sender, _DfpDateTime_OLESetDataEvent e);
    public delegate void _DfpDateTime_OLEStartDragEventHandler(object sender, _DfpDateTime_OLEStartDragEvent e);
    public delegate void _DfpDateTime_PopUpEventHandler(object sender, _DfpDateTime_PopUpEvent e);
    public delegate void _DfpDateTime_UserErrorEventHandler(object sender, _DfpDateTime_UserErrorEvent e);

    /// <summary>
    /// DoubleSingle handler signatures, matching the Currency set event for event.
    /// </summary>
    public delegate void _DfpDoubleSingle_AdvanceEventHandler(object sender, _DfpDoubleSingle_AdvanceEvent e);
    public delegate void _DfpDoubleSingle_ButtonHitEventHandler(object sender, _DfpDoubleSingle_ButtonHitEvent e);
    public delegate void _DfpDoubleSingle_ChangeModeEventHandler(object sender, _DfpDoubleSingle_ChangeModeEvent e);
    public delegate void _DfpDoubleSingle_ClickEventHandler(object sender, _DfpDoubleSingle_ClickEvent e);
    public delegate void _DfpDoubleSingle_DblClickEventHandler(object sender, _DfpDoubleSingle_DblClickEvent e);
    public delegate void _DfpDoubleSingle_InvalidDataEventHandler(object sender, _DfpDoubleSingle_InvalidDataEvent e);
    public delegate void _DfpDoubleSingle_KeyDownEventHandler(object sender, _DfpDoubleSingle_KeyDownEvent e);
    public delegate void _DfpDoubleSingle_KeyPressEventHandler(object sender, _DfpDoubleSingle_KeyPressEvent e);
    public delegate void _DfpDoubleSingle_KeyUpEventHandler(object sender, _DfpDoubleSingle_KeyUpEvent e);
    public delegate void _DfpDoubleSingle_MouseDownEventHandler(object sender, _DfpDoubleSingle_MouseDownEvent e);
    public delegate void _DfpDoubleSingle_MouseMoveEventHandler(object sender, _DfpDoubleSingle_MouseMoveEvent e);
    public delegate void _DfpDoubleSingle_MouseUpEventHandler(object sender, _DfpDoubleSingle_MouseUpEvent e);
    public delegate void _DfpDoubleSingle_OLECompleteDragEventHandler(object sender, _DfpDoubleSingle_OLECompleteDragEvent e);
    public delegate void _DfpDoubleSingle_OLEDragDropEventHandler(object sender, _DfpDoubleSingle_OLEDragDropEvent e);
    public delegate void _DfpDoubleSingle_OLEDragOverEventHandler(object sender, _DfpDoubleSingle_OLEDragOverEvent e);
    public delegate void _DfpDoubleSingle_OLEGiveFeedbackEventHandler(object sender, _DfpDoubleSingle_OLEGiveFeedbackEvent e);
    public delegate void _DfpDoubleSingle_OLESetDataEventHandler(object sender, _DfpDoubleSingle_OLESetDataEvent e);
    public delegate void _DfpDoubleSingle_OLEStartDragEventHandler(object sender, _DfpDoubleSingle_OLEStartDragEvent e);
    public delegate void _DfpDoubleSingle_UserErrorEventHandler(object sender, _DfpDoubleSingle_UserErrorEvent e);

    /// <summary>
    /// LongInteger handler signatures, with the same nineteen event names as the Currency family.
    /// Mask and Text below follow the same list.
    /// </summary>
    public delegate void _DfpLongInteger_AdvanceEventHandler(object sender, _DfpLongInteger_AdvanceEvent e);
    public delegate void _DfpLongInteger_ButtonHitEventHandler(object sender, _DfpLongInteger_ButtonHitEvent e);
    public delegate void _DfpLongInteger_ChangeModeEventHandler(object sender, _DfpLongInteger_ChangeModeEvent e);
    public delegate void _DfpLongInteger_ClickEventHandler(object sender, _DfpLongInteger_ClickEvent e);
    public delegate void _DfpLongInteger_DblClickEventHandler(object sender, _DfpLongInteger_DblClickEvent e);
    public delegate void _DfpLongInteger_InvalidDataEventHandler(object sender, _DfpLongInteger_InvalidDataEvent e);
    public delegate void _DfpLongInteger_KeyDownEventHandler(object sender, _DfpLongInteger_KeyDownEvent e);
    public delegate void _DfpLongInteger_KeyPressEventHandler(object sender, _DfpLongInteger_KeyPressEvent e);
    public delegate void _DfpLongInteger_KeyUpEventHandler(object sender, _DfpLongInteger_KeyUpEvent e);
    public delegate void _DfpLongInteger_MouseDownEventHandler(object sender, _DfpLongInteger_MouseDownEvent e);
    public delegate void _DfpLongInteger_MouseMoveEventHandler(object sender, _DfpLongInteger_MouseMoveEvent e);
    public delegate void _DfpLongInteger_MouseUpEventHandler(object sender, _DfpLongInteger_MouseUpEvent e);
    public delegate void _DfpLongInteger_OLECompleteDragEventHandler(object sender, _DfpLongInteger_OLECompleteDragEvent e);
    public delegate void _DfpLongInteger_OLEDragDropEventHandler(object sender, _DfpLongInteger_OLEDragDropEvent e);
    public delegate void _DfpLongInteger_OLEDragOverEventHandler(object sender, _DfpLongInteger_OLEDragOverEvent e);
    public delegate void _DfpLongInteger_OLEGiveFeedbackEventHandler(object sender, _DfpLongInteger_OLEGiveFeedbackEvent e);
    public delegate void _DfpLongInteger_OLESetDataEventHandler(object sender, _DfpLongInteger_OLESetDataEvent e);
    public delegate void _DfpLongInteger_OLEStartDragEventHandler(object sender, _DfpLongInteger_OLEStartDragEvent e);
    public delegate void _DfpLongInteger_UserErrorEventHandler(object sender, _DfpLongInteger_UserErrorEvent e);

    public delegate void _DfpMask_AdvanceEventHandler(object sender, _DfpMask_AdvanceEvent e);
    public delegate void _DfpMask_ButtonHitEventHandler(object sender, _DfpMask_ButtonHitEvent e);
    public delegate void _DfpMask_ChangeModeEventHandler(object sender, _DfpMask_ChangeModeEvent e);
    public delegate void _DfpMask_ClickEventHandler(object sender, _DfpMask_ClickEvent e);
    public delegate void _DfpMask_DblClickEventHandler(object sender, _DfpMask_DblClickEvent e);
    public delegate void _DfpMask_InvalidDataEventHandler(object sender, _DfpMask_InvalidDataEvent e);
    public delegate void _DfpMask_KeyDownEventHandler(object sender, _DfpMask_KeyDownEvent e);
    public delegate void _DfpMask_KeyPressEventHandler(object sender, _DfpMask_KeyPressEvent e);
    public delegate void _DfpMask_KeyUpEventHandler(object sender, _DfpMask_KeyUpEvent e);
    public delegate void _DfpMask_MouseDownEventHandler(object sender, _DfpMask_MouseDownEvent e);
    public delegate void _DfpMask_MouseMoveEventHandler(object sender, _DfpMask_MouseMoveEvent e);
    public delegate void _DfpMask_MouseUpEventHandler(object sender, _DfpMask_MouseUpEvent e);
    public delegate void _DfpMask_OLECompleteDragEventHandler(object sender, _DfpMask_OLECompleteDragEvent e);
    public delegate void _DfpMask_OLEDragDropEventHandler(object sender, _DfpMask_OLEDragDropEvent e);
    public delegate void _DfpMask_OLEDragOverEventHandler(object sender, _DfpMask_OLEDragOverEvent e);
    public delegate void _DfpMask_OLEGiveFeedbackEventHandler(object sender, _DfpMask_OLEGiveFeedbackEvent e);
    public delegate void _DfpMask_OLESetDataEventHandler(object sender, _DfpMask_OLESetDataEvent e);
    public delegate void _DfpMask_OLEStartDragEventHandler(object sender, _DfpMask_OLEStartDragEvent e);
    public delegate void _DfpMask_UserErrorEventHandler(object sender, _DfpMask_UserErrorEvent e);

    public delegate void _DfpText_AdvanceEventHandler(object sender, _DfpText_AdvanceEvent e);
    public delegate void _DfpText_ButtonHitEventHandler(object sender, _DfpText_ButtonHitEvent e);
    public delegate void _DfpText_ChangeModeEventHandler(object sender, _DfpText_ChangeModeEvent e);
    public delegate void _DfpText_ClickEventHandler(object sender, _DfpText_ClickEvent e);
    public delegate void _DfpText_DblClickEventHandler(object sender, _DfpText_DblClickEvent e);
    public delegate void _DfpText_InvalidDataEventHandler(object sender, _DfpText_InvalidDataEvent e);
    public delegate void _DfpText_KeyDownEventHandler(object sender, _DfpText_KeyDownEvent e);
    public delegate void _DfpText_KeyPressEventHandler(object sender, _DfpText_KeyPressEvent e);
    public delegate void _DfpText_KeyUpEventHandler(object sender, _DfpText_KeyUpEvent e);
    public delegate void _DfpText_MouseDownEventHandler(object sender, _DfpText_MouseDownEvent e);
    public delegate void _DfpText_MouseMoveEventHandler(object sender, _DfpText_MouseMoveEvent e);
    public delegate void _DfpText_MouseUpEventHandler(object sender, _DfpText_MouseUpEvent e);
    public delegate void _DfpText_OLECompleteDragEventHandler(object sender, _DfpText_OLECompleteDragEvent e);
    public delegate void _DfpText_OLEDragDropEventHandler(object sender, _DfpText_OLEDragDropEvent e);
    public delegate void _DfpText_OLEDragOverEventHandler(object sender, _DfpText_OLEDragOverEvent e);
    public delegate void _DfpText_OLEGiveFeedbackEventHandler(object sender, _DfpText_OLEGiveFeedbackEvent e);
    public delegate void _DfpText_OLESetDataEventHandler(object sender, _DfpText_OLESetDataEvent e);
    public delegate void _DfpText_OLEStartDragEventHandler(object sender, _DfpText_OLEStartDragEvent e);
    public delegate void _DfpText_UserErrorEventHandler(object sender, _DfpText_UserErrorEvent e);
}
