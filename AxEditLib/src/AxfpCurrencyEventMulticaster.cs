/*
 * Forwards EditLib._DfpCurrency callbacks to an AxfpCurrency parent the same way the Boolean
 * multicaster does. Each callback fills a fresh mutable event object, hands it to a parent Raise
 * method with parent as sender, and copies the by-ref values back. Besides the shared mouse, key,
 * drag, click and error events, it handles ButtonHit, ChangeMode and InvalidData, and each of
 * these three returns every one of its fields to the caller.
 */
namespace AxEditLib
{
    using System;

    /// <summary>
    /// Advance arguments. Only autoAdvance is read back; direction is input only.
    /// </summary>
    public class _DfpCurrency_AdvanceEvent
    {
        public short direction;
        public short autoAdvance;

        public _DfpCurrency_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }

    /// <summary>
    /// Arguments for a button hit. Both button and newIndex come back to the caller of ButtonHit.
    /// </summary>
    public class _DfpCurrency_ButtonHitEvent
    {
        public short button;
        public short newIndex;

        public _DfpCurrency_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }

    /// <summary>
    /// Holds the edit mode reported by ChangeMode, which copies a handler's replacement back to the
    /// caller.
    /// </summary>
    public class _DfpCurrency_ChangeModeEvent
    {
        public short editMode;

        public _DfpCurrency_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }

    public class _DfpCurrency_ClickEvent
    {
        public short button;

        public _DfpCurrency_ClickEvent(short button)
        {
            this.button = button;
        }
    }

    public class _DfpCurrency_DblClickEvent
    {
        public short button;

        public _DfpCurrency_DblClickEvent(short button)
        {
            this.button = button;
        }
    }

    /// <summary>
    /// Holds the nextWnd value of an invalid-data notification. InvalidData returns it, so a
    /// handler can supply a different int.
    /// </summary>
    public class _DfpCurrency_InvalidDataEvent
    {
        public int nextWnd;

        public _DfpCurrency_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }

    public class _DfpCurrency_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        public _DfpCurrency_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public class _DfpCurrency_KeyPressEvent
    {
        public short keyAscii;

        public _DfpCurrency_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// KeyUp returns only keyCode, so shift here is a one-way copy.
    /// </summary>
    public class _DfpCurrency_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DfpCurrency_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public class _DfpCurrency_OLECompleteDragEvent
    {
        public int effect;

        public _DfpCurrency_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }

    public class _DfpCurrency_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;

        public _DfpCurrency_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    public class _DfpCurrency_OLESetDataEvent
    {
        public EditLib.fpDataObject data;
        public short dataFormat;

        public _DfpCurrency_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    public class _DfpCurrency_OLEStartDragEvent
    {
        public EditLib.fpDataObject data;
        public int allowedEffects;

        public _DfpCurrency_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    /// <summary>
    /// UserError does not return errorCode; it does return autoBeep.
    /// </summary>
    public class _DfpCurrency_UserErrorEvent
    {
        public short errorCode;
        public short autoBeep;

        public _DfpCurrency_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }

    /// <summary>
    /// Drag-over arguments with float coordinates. OLEDragOver writes all seven fields back.
    /// </summary>
    public class _DfpCurrency_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public _DfpCurrency_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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

    public class _DfpCurrency_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpCurrency_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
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
    /// Mouse arguments use int coordinates and are never copied back.
    /// </summary>
    public class _DfpCurrency_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpCurrency_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpCurrency_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpCurrency_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpCurrency_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpCurrency_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Currency adapter with the same structure as the Boolean one. parent is its only stored
    /// state, and each callback gets a new event object.
    /// </summary>
    public class AxfpCurrencyEventMulticaster : EditLib._DfpCurrency
    {
        /// <summary>
        /// Receiver and sender for every Raise call. It must be non-null before the source fires
        /// any callback, since none of the methods check it.
        /// </summary>
        private AxfpCurrency parent;

        public AxfpCurrencyEventMulticaster(AxfpCurrency parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The copy-back comes after RaiseOnOLEStartDrag, so handler edits to data or
        /// allowedEffects reach the caller.
        /// </summary>
        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpCurrency_OLEStartDragEvent e = new _DfpCurrency_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }

        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpCurrency_OLESetDataEvent e = new _DfpCurrency_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }

        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpCurrency_OLEGiveFeedbackEvent e = new _DfpCurrency_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }

        /// <summary>
        /// Seven-field round trip. A new event field needs a constructor argument and a copy-back
        /// line here to reach the caller.
        /// </summary>
        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpCurrency_OLEDragOverEvent e = new _DfpCurrency_OLEDragOverEvent(data, effect, button, shift, x, y, state);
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
            _DfpCurrency_OLEDragDropEvent e = new _DfpCurrency_OLEDragDropEvent(data, effect, button, shift, x, y);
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
            _DfpCurrency_OLECompleteDragEvent e = new _DfpCurrency_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }

        /// <summary>
        /// One-way: the event object is dropped after RaiseOnMouseUpEvent.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpCurrency_MouseUpEvent e = new _DfpCurrency_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpCurrency_MouseMoveEvent e = new _DfpCurrency_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpCurrency_MouseDownEvent e = new _DfpCurrency_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        /// <summary>
        /// shift is by value, so only keyCode comes back.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpCurrency_KeyUpEvent e = new _DfpCurrency_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpCurrency_KeyPressEvent e = new _DfpCurrency_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpCurrency_KeyDownEvent e = new _DfpCurrency_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpCurrency_UserErrorEvent e = new _DfpCurrency_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }

        /// <summary>
        /// Round-trips nextWnd. A caller value of 5 becomes 7 if a handler sets e.nextWnd to 7, and
        /// stays 5 otherwise.
        /// </summary>
        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpCurrency_InvalidDataEvent e = new _DfpCurrency_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            nextWnd = e.nextWnd;
        }

        public virtual void DblClick(ref short button)
        {
            _DfpCurrency_DblClickEvent e = new _DfpCurrency_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        /// <summary>
        /// Raised through RaiseOnClickEvent, with the Event suffix, while DblClick uses
        /// RaiseOnDblClick.
        /// </summary>
        public virtual void Click(ref short button)
        {
            _DfpCurrency_ClickEvent e = new _DfpCurrency_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }

        /// <summary>
        /// Writes the handler's editMode back through the ref parameter after RaiseOnChangeMode.
        /// </summary>
        public virtual void ChangeMode(ref short editMode)
        {
            _DfpCurrency_ChangeModeEvent e = new _DfpCurrency_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }

        /// <summary>
        /// button and newIndex are both ref, and both are rewritten from the event object after
        /// RaiseOnButtonHit, whether or not a handler changed them.
        /// </summary>
        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpCurrency_ButtonHitEvent e = new _DfpCurrency_ButtonHitEvent(button, newIndex);
            parent.RaiseOnButtonHit(parent, e);
            button = e.button;
            newIndex = e.newIndex;
        }

        /// <summary>
        /// direction goes in only; autoAdvance comes back.
        /// </summary>
        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpCurrency_AdvanceEvent e = new _DfpCurrency_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }

        /// <summary>
        /// No arguments: a fresh EventArgs is raised and nothing flows back to the caller.
        /// </summary>
        public virtual void Change()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnChange(parent, e);
        }
    }
}
