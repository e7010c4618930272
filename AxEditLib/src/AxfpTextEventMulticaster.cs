/*
 * Turns each callback received through EditLib._DfpText into a call on the owning AxfpText. Every
 * handler method copies its arguments into a new event-argument object and passes that object to
 * the parent's matching RaiseOn method. For by-ref parameters, it then copies the object's fields
 * back, so values changed during the raise reach the caller. The small classes here and in the
 * sibling files are those argument holders; their public fields can be read and overwritten in
 * place. MouseUp, MouseMove, MouseDown and Change have no by-ref parameters, so nothing flows back
 * from them.
 */
using System;

namespace AxEditLib
{
    /// <summary>
    /// Argument holder for OLEDragOver; unlike the drag-drop holder it also carries state. Every
    /// field is public and writable so the multicaster can read each one back after the raise.
    /// </summary>
    public class _DfpText_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        /// <summary>
        /// Copies each argument exactly as given, with no validation or conversion.
        /// </summary>
        public _DfpText_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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
    /// Same fields as the drag-over holder minus state; used by OLEDragDrop, which also writes
    /// every field back.
    /// </summary>
    public class _DfpText_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpText_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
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
    /// The mouse holders use int coordinates, whereas the drag holders use float x and y. The three
    /// mouse classes share one shape but remain separate types.
    /// </summary>
    public class _DfpText_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpText_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpText_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpText_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpText_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpText_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Bridge object that receives the control's callbacks; its only state is the parent it
    /// forwards to.
    /// </summary>
    public class AxfpTextEventMulticaster : EditLib._DfpText
    {
        /// <summary>
        /// parent must be non-null before any callback arrives, because every method dereferences
        /// it without a check.
        /// </summary>
        public AxfpTextEventMulticaster(AxfpText parent)
        {
            this.parent = parent;
        }

        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            // Pattern shared by all by-ref methods: snapshot the arguments, raise, then copy the
            // fields back.
            _DfpText_OLEStartDragEvent e = new _DfpText_OLEStartDragEvent(data,allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            // Write-back happens after RaiseOnOLEStartDrag returns, so a handler that replaces
            // e.data or changes e.allowedEffects changes what the caller sees. If handlers leave e
            // untouched, the original values come back unchanged.
            data = e.data;
            allowedEffects = e.allowedEffects;
        }

        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpText_OLESetDataEvent e = new _DfpText_OLESetDataEvent(data,dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }

        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpText_OLEGiveFeedbackEvent e = new _DfpText_OLEGiveFeedbackEvent(effect,defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }

        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            // Argument order must match the holder's constructor (data, effect, button, shift, x,
            // y, state). Swapping same-typed shorts such as button and shift would compile but
            // silently mix them up.
            _DfpText_OLEDragOverEvent e = new _DfpText_OLEDragOverEvent(data,effect,button,shift,x,y,state);
            parent.RaiseOnOLEDragOver(parent, e);
            // All seven by-ref parameters are written back, so a handler may alter position and
            // button state as well as effect.
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
            state = e.state;
        }

        public virtual void OLEDragDrop(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DfpText_OLEDragDropEvent e = new _DfpText_OLEDragDropEvent(data,effect,button,shift,x,y);
            parent.RaiseOnOLEDragDrop(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpText_OLECompleteDragEvent e = new _DfpText_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            // No by-ref parameters here, so any edits a handler makes to e are discarded once the
            // raise returns.
            _DfpText_MouseUpEvent e = new _DfpText_MouseUpEvent(button,shift,x,y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpText_MouseMoveEvent e = new _DfpText_MouseMoveEvent(button,shift,x,y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpText_MouseDownEvent e = new _DfpText_MouseDownEvent(button,shift,x,y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void KeyUp(ref short keyCode, short shift)
        {
            // shift is passed by value, so only keyCode is copied back even though the holder
            // exposes a writable shift field; KeyDown, by contrast, returns both.
            _DfpText_KeyUpEvent e = new _DfpText_KeyUpEvent(keyCode,shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpText_KeyPressEvent e = new _DfpText_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpText_KeyDownEvent e = new _DfpText_KeyDownEvent(keyCode,shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            // errorCode is by value and only informs handlers; autoBeep is the one value returned
            // to the caller.
            _DfpText_UserErrorEvent e = new _DfpText_UserErrorEvent(errorCode,autoBeep);
            parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }

        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpText_InvalidDataEvent e = new _DfpText_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            nextWnd = e.nextWnd;
        }

        public virtual void DblClick(ref short button)
        {
            _DfpText_DblClickEvent e = new _DfpText_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        public virtual void Click(ref short button)
        {
            _DfpText_ClickEvent e = new _DfpText_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }

        public virtual void ChangeMode(ref short editMode)
        {
            _DfpText_ChangeModeEvent e = new _DfpText_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }

        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpText_ButtonHitEvent e = new _DfpText_ButtonHitEvent(button,newIndex);
            parent.RaiseOnButtonHit(parent, e);
            button = e.button;
            newIndex = e.newIndex;
        }

        public virtual void Advance(short direction, ref short autoAdvance)
        {
            // direction is input only; autoAdvance is the value copied back.
            _DfpText_AdvanceEvent e = new _DfpText_AdvanceEvent(direction,autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }

        public virtual void Change()
        {
            // Change carries no data, so a plain System.EventArgs is raised and nothing flows
            // back.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent, e);
        }
        /// <summary>
        /// The owning control, set once in the constructor; every callback is routed through it.
        /// </summary>
        private AxfpText parent;
    }
}
