/*
 * Bridges callbacks from the date-time edit control's event-sink interface, EditLib._DfpDateTime,
 * to the owning AxfpDateTime wrapper. Each sink method copies its arguments into a new event
 * object and passes it to a matching RaiseOn method on the parent, with the parent as sender.
 * Afterwards it copies back into the caller's variables every field that arrived by ref. A handler
 * can therefore change a value by assigning to the event's public field. Fields that arrived by
 * value are only there to be read. PopUpClose and Change carry no data and pass a plain
 * System.EventArgs.
 */
#pragma warning disable 1591

namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// OLEStartDrag fills this with its two ref arguments and reads both fields back after raising,
    /// so a handler that assigns data or allowedEffects changes what the sink's caller receives.
    /// </summary>
    public class _DfpDateTime_OLEStartDragEvent
    {
        
        /// <summary>
        /// The caller gets back whichever reference sits here after the handlers run, whether that
        /// is the original object, possibly altered, or a different instance a handler assigned.
        /// </summary>
        public EditLib.fpDataObject data;
        
        public int allowedEffects;
        
        public _DfpDateTime_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// Both fields round-trip through OLESetData, so a handler may supply or replace the data
    /// object and adjust dataFormat in one pass.
    /// </summary>
    public class _DfpDateTime_OLESetDataEvent
    {
        
        public EditLib.fpDataObject data;
        
        public short dataFormat;
        
        public _DfpDateTime_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// OLEGiveFeedback writes effect and defaultCursors back to its ref parameters once the
    /// handlers return.
    /// </summary>
    public class _DfpDateTime_OLEGiveFeedbackEvent
    {
        
        public int effect;
        
        public bool defaultCursors;
        
        public _DfpDateTime_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// OLECompleteDrag reads back effect, the only field here, after raising.
    /// </summary>
    public class _DfpDateTime_OLECompleteDragEvent
    {
        
        public int effect;
        
        public _DfpDateTime_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// Only keyCode returns to the caller, because KeyUp takes shift by value. A handler's write to
    /// shift is dropped when the method returns.
    /// </summary>
    public class _DfpDateTime_KeyUpEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DfpDateTime_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// KeyPress round-trips keyAscii. For example, if it arrives as 65 and a handler sets
    /// e.keyAscii = 66, the caller's variable holds 66 after KeyPress returns.
    /// </summary>
    public class _DfpDateTime_KeyPressEvent
    {
        
        public short keyAscii;
        
        public _DfpDateTime_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// Unlike KeyUp, the matching KeyDown sink takes both values by ref and copies both fields
    /// back.
    /// </summary>
    public class _DfpDateTime_KeyDownEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DfpDateTime_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// cancel is a short, not a bool, and PopUp copies it back without conversion. Whatever number
    /// the last handler leaves is what the caller sees.
    /// </summary>
    public class _DfpDateTime_PopUpEvent
    {
        
        public short cancel;
        
        public _DfpDateTime_PopUpEvent(short cancel)
        {
            this.cancel = cancel;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// UserError passes errorCode by value and reads back only autoBeep, so handlers can change the
    /// second field but not the first.
    /// </summary>
    public class _DfpDateTime_UserErrorEvent
    {
        
        public short errorCode;
        
        public short autoBeep;
        
        public _DfpDateTime_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// InvalidData copies nextWnd back into its ref argument after the handlers run.
    /// </summary>
    public class _DfpDateTime_InvalidDataEvent
    {
        
        public int nextWnd;
        
        public _DfpDateTime_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// DblClick and Click each take button by ref and write this field back after raising.
    /// </summary>
    public class _DfpDateTime_DblClickEvent
    {
        
        public short button;
        
        public _DfpDateTime_DblClickEvent(short button)
        {
            this.button = button;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    public class _DfpDateTime_ClickEvent
    {
        
        public short button;
        
        public _DfpDateTime_ClickEvent(short button)
        {
            this.button = button;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// ChangeMode round-trips editMode through this field.
    /// </summary>
    public class _DfpDateTime_ChangeModeEvent
    {
        
        public short editMode;
        
        public _DfpDateTime_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// ButtonHit returns both button and newIndex to the caller.
    /// </summary>
    public class _DfpDateTime_ButtonHitEvent
    {
        
        public short button;
        
        public short newIndex;
        
        public _DfpDateTime_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// Advance passes direction by value and reads back only autoAdvance.
    /// </summary>
    public class _DfpDateTime_AdvanceEvent
    {
        
        public short direction;
        
        public short autoAdvance;
        
        public _DfpDateTime_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }
}
namespace AxEditLib
{
    using System;
    
    
    /// <summary>
    /// All seven fields are copied back by OLEDragOver, including button, shift and the
    /// coordinates. The coordinates are float here, while the mouse events use int.
    /// </summary>
    public class _DfpDateTime_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public _DfpDateTime_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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
    /// Same shape as the drag-over event without state. OLEDragDrop copies all six fields back.
    /// </summary>
    public class _DfpDateTime_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpDateTime_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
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
    /// The mouse sink methods take their arguments by value and read nothing back from this object
    /// or its MouseMove and MouseDown counterparts. Assignments made by a handler have no effect
    /// outside it.
    /// </summary>
    public class _DfpDateTime_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDateTime_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpDateTime_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDateTime_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpDateTime_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpDateTime_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// A new event object is created for every callback and nothing is kept between calls. A
    /// handler that holds on to e sees no later updates.
    /// </summary>
    public class AxfpDateTimeEventMulticaster : EditLib._DfpDateTime
    {
        
        /// <summary>
        /// This serves as both the target of every RaiseOn call and the sender passed to it. It is
        /// not checked for null, so it must be set before the first callback arrives.
        /// </summary>
        private AxfpDateTime parent;
        
        public AxfpDateTimeEventMulticaster(AxfpDateTime parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// The order matters: build the event, raise it, then copy back. Copying before raising
        /// would return the unmodified inputs.
        /// </summary>
        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpDateTime_OLEStartDragEvent e = new _DfpDateTime_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }
        
        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpDateTime_OLESetDataEvent e = new _DfpDateTime_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }
        
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpDateTime_OLEGiveFeedbackEvent e = new _DfpDateTime_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }
        
        /// <summary>
        /// Every ref argument is overwritten from e, even ones a handler usually leaves alone. Any
        /// handler change to button, shift, x or y reaches the caller.
        /// </summary>
        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpDateTime_OLEDragOverEvent e = new _DfpDateTime_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            this.parent.RaiseOnOLEDragOver(parent, e);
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
            _DfpDateTime_OLEDragDropEvent e = new _DfpDateTime_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpDateTime_OLECompleteDragEvent e = new _DfpDateTime_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }
        
        /// <summary>
        /// This is one-way, with no copy-back step, matching the by-value parameters.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpDateTime_MouseUpEvent e = new _DfpDateTime_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpDateTime_MouseMoveEvent e = new _DfpDateTime_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpDateTime_MouseDownEvent e = new _DfpDateTime_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// shift is forwarded to handlers but not returned. Only keyCode is assigned after raising.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpDateTime_KeyUpEvent e = new _DfpDateTime_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpDateTime_KeyPressEvent e = new _DfpDateTime_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpDateTime_KeyDownEvent e = new _DfpDateTime_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// This carries no data, and a fresh EventArgs instance is allocated on each call.
        /// </summary>
        public virtual void PopUpClose()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnPopUpClose(parent, e);
        }
        
        public virtual void PopUp(ref short cancel)
        {
            _DfpDateTime_PopUpEvent e = new _DfpDateTime_PopUpEvent(cancel);
            this.parent.RaiseOnPopUp(parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// errorCode reaches handlers for inspection only. autoBeep is the one value written back.
        /// </summary>
        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpDateTime_UserErrorEvent e = new _DfpDateTime_UserErrorEvent(errorCode, autoBeep);
            this.parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }
        
        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpDateTime_InvalidDataEvent e = new _DfpDateTime_InvalidDataEvent(nextWnd);
            this.parent.RaiseOnInvalidData(parent, e);
            nextWnd = e.nextWnd;
        }
        
        public virtual void DblClick(ref short button)
        {
            _DfpDateTime_DblClickEvent e = new _DfpDateTime_DblClickEvent(button);
            this.parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }
        
        public virtual void Click(ref short button)
        {
            _DfpDateTime_ClickEvent e = new _DfpDateTime_ClickEvent(button);
            this.parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }
        
        public virtual void ChangeMode(ref short editMode)
        {
            _DfpDateTime_ChangeModeEvent e = new _DfpDateTime_ChangeModeEvent(editMode);
            this.parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }
        
        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpDateTime_ButtonHitEvent e = new _DfpDateTime_ButtonHitEvent(button, newIndex);
            this.parent.RaiseOnButtonHit(parent, e);
            button = e.button;
            newIndex = e.newIndex;
        }
        
        /// <summary>
        /// direction is forwarded but cannot be altered. autoAdvance is written back after raising.
        /// </summary>
        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpDateTime_AdvanceEvent e = new _DfpDateTime_AdvanceEvent(direction, autoAdvance);
            this.parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }
        
        /// <summary>
        /// Like PopUpClose, this raises with an empty EventArgs and returns nothing to the caller.
        /// </summary>
        public virtual void Change()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnChange(parent, e);
        }
    }
}
#pragma warning restore 1591
