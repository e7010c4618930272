/*
 * Relays each callback from the control's EditLib._DfpDoubleSingle event set to the
 * AxfpDoubleSingle wrapper passed to the constructor. Each method copies its arguments into a
 * fresh event object and calls the matching Raise method on that parent, passing the parent as
 * sender. After the Raise call returns, the method copies the event object's fields back into its
 * ref parameters, so values a handler writes are returned to the caller. Parameters passed by
 * value, including all four mouse arguments, only go out to handlers and never come back.
 */
namespace AxEditLib
{
    using System;

    /// <summary>
    /// Holds the arguments of one OLEDragOver call; OLEDragOver reads all seven fields back after
    /// raising, so a handler may replace the data object or change the effect, coordinates or
    /// state.
    /// </summary>
    public class _DfpDoubleSingle_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        /// <summary>
        /// Coordinates here are float, while the mouse event classes below use int.
        /// </summary>
        public float x;
        public float y;
        public short state;

        public _DfpDoubleSingle_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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
    /// Same shape as the drag-over object but without state; OLEDragDrop copies all six fields back
    /// after raising.
    /// </summary>
    public class _DfpDoubleSingle_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpDoubleSingle_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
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
    /// Handlers can read these fields, but MouseUp does not copy them back, so writes to them have
    /// no effect on the caller.
    /// </summary>
    public class _DfpDoubleSingle_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDoubleSingle_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Read-only in effect for the same reason as the mouse-up object: MouseMove never copies its
    /// fields back.
    /// </summary>
    public class _DfpDoubleSingle_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDoubleSingle_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// MouseDown passes these values by value and discards the object after raising, so field
    /// changes go nowhere.
    /// </summary>
    public class _DfpDoubleSingle_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDoubleSingle_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class AxfpDoubleSingleEventMulticaster : EditLib._DfpDoubleSingle
    {
        /// <summary>
        /// Target and sender of every Raise call, set once by the constructor; if it is null, every
        /// callback throws a NullReferenceException when it calls Raise.
        /// </summary>
        private AxfpDoubleSingle parent;

        public AxfpDoubleSingleEventMulticaster(AxfpDoubleSingle parent)
        {
            this.parent = parent;
        }

        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            // The event object is the only channel between handlers and this call: handlers mutate
            // its fields, and the lines after the Raise call read them back.
            _DfpDoubleSingle_OLEStartDragEvent e = new _DfpDoubleSingle_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            // The copy-back must follow the Raise call; if it came first, changes made by handlers
            // would be lost.
            data = e.data;
            allowedEffects = e.allowedEffects;
        }

        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpDoubleSingle_OLESetDataEvent e = new _DfpDoubleSingle_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }

        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpDoubleSingle_OLEGiveFeedbackEvent e = new _DfpDoubleSingle_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }

        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            // All seven parameters are ref, so every field is written back below, even ones no
            // handler touched, which then keep their incoming values.
            _DfpDoubleSingle_OLEDragOverEvent e = new _DfpDoubleSingle_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            parent.RaiseOnOLEDragOver(parent, e);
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
            _DfpDoubleSingle_OLEDragDropEvent e = new _DfpDoubleSingle_OLEDragDropEvent(data, effect, button, shift, x, y);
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
            _DfpDoubleSingle_OLECompleteDragEvent e = new _DfpDoubleSingle_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }

        /// <summary>
        /// No ref parameters, so the event object is only published and nothing flows back to the
        /// caller.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpDoubleSingle_MouseUpEvent e = new _DfpDoubleSingle_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpDoubleSingle_MouseMoveEvent e = new _DfpDoubleSingle_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpDoubleSingle_MouseDownEvent e = new _DfpDoubleSingle_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        /// <summary>
        /// Only keyCode is ref; shift goes to handlers by value, so a handler's change to e.shift
        /// is dropped.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpDoubleSingle_KeyUpEvent e = new _DfpDoubleSingle_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpDoubleSingle_KeyPressEvent e = new _DfpDoubleSingle_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        /// <summary>
        /// Unlike KeyUp, both keyCode and shift are ref here, so handlers can alter either one.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpDoubleSingle_KeyDownEvent e = new _DfpDoubleSingle_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        /// <summary>
        /// errorCode is input only; a handler can change just autoBeep.
        /// </summary>
        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpDoubleSingle_UserErrorEvent e = new _DfpDoubleSingle_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }

        /// <summary>
        /// nextWnd is the only value and it is ref, so a handler can replace it before the caller
        /// continues.
        /// </summary>
        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpDoubleSingle_InvalidDataEvent e = new _DfpDoubleSingle_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            nextWnd = e.nextWnd;
        }

        public virtual void DblClick(ref short button)
        {
            _DfpDoubleSingle_DblClickEvent e = new _DfpDoubleSingle_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        public virtual void Click(ref short button)
        {
            _DfpDoubleSingle_ClickEvent e = new _DfpDoubleSingle_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }

        public virtual void ChangeMode(ref short editMode)
        {
            _DfpDoubleSingle_ChangeModeEvent e = new _DfpDoubleSingle_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }

        /// <summary>
        /// Both button and newIndex come back to the caller after handlers run.
        /// </summary>
        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpDoubleSingle_ButtonHitEvent e = new _DfpDoubleSingle_ButtonHitEvent(button, newIndex);
            parent.RaiseOnButtonHit(parent, e);
            button = e.button;
            newIndex = e.newIndex;
        }

        /// <summary>
        /// direction is input only; only autoAdvance is copied back.
        /// </summary>
        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpDoubleSingle_AdvanceEvent e = new _DfpDoubleSingle_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }

        /// <summary>
        /// Change carries no arguments, so a plain EventArgs is raised and nothing is copied back.
        /// </summary>
        public virtual void Change()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnChange(parent, e);
        }
    }
}
