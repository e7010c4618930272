/*
 * Relays callbacks from the long-integer edit control's sink interface, EditLib._DfpLongInteger,
 * to the owning AxfpLongInteger wrapper. Each sink method wraps its arguments in a fresh event
 * object, hands it to the parent's RaiseOn method with the parent as sender, then assigns the ref
 * parameters from the object's fields. Handlers alter results by writing to those fields. By-value
 * arguments are one-way. This sink has no pop-up callbacks, and Change is the only one that passes
 * a plain EventArgs.
 */
namespace AxEditLib
{
	using System;

    /// <summary>
    /// OLEStartDrag reads back both fields after raising, so a handler may substitute the data
    /// object or narrow allowedEffects.
    /// </summary>
    public class _DfpLongInteger_OLEStartDragEvent {
        public EditLib.fpDataObject data;
        public int allowedEffects;
        
        public _DfpLongInteger_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects) {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
    
    /// <summary>
    /// Both fields flow back through OLESetData's ref parameters.
    /// </summary>
    public class _DfpLongInteger_OLESetDataEvent {
        public EditLib.fpDataObject data;
        public short dataFormat;
        
        public _DfpLongInteger_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat) {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
    
    /// <summary>
    /// effect and defaultCursors are both copied back by OLEGiveFeedback.
    /// </summary>
    public class _DfpLongInteger_OLEGiveFeedbackEvent {
        public int effect;
        public bool defaultCursors;
        
        public _DfpLongInteger_OLEGiveFeedbackEvent(int effect, bool defaultCursors) {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
    
    public class _DfpLongInteger_OLECompleteDragEvent {
        public int effect;
        
        public _DfpLongInteger_OLECompleteDragEvent(int effect) {
            this.effect = effect;
        }
    }
    
    /// <summary>
    /// Only keyCode is read back. KeyUp receives shift by value, so this field is input only.
    /// </summary>
    public class _DfpLongInteger_KeyUpEvent {
        public short keyCode;
        public short shift;
        
        public _DfpLongInteger_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// If KeyPress receives 48 and a handler sets keyAscii to 49, the caller's ref variable becomes
    /// 49.
    /// </summary>
    public class _DfpLongInteger_KeyPressEvent {
        public short keyAscii;
        
        public _DfpLongInteger_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
    
    /// <summary>
    /// Both fields return to the caller, since KeyDown takes both by ref.
    /// </summary>
    public class _DfpLongInteger_KeyDownEvent {
        public short keyCode;
        public short shift;
        
        public _DfpLongInteger_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// errorCode is input only. autoBeep is returned to the caller.
    /// </summary>
    public class _DfpLongInteger_UserErrorEvent {
        public short errorCode;
        public short autoBeep;
        
        public _DfpLongInteger_UserErrorEvent(short errorCode, short autoBeep) {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }
    
    /// <summary>
    /// nextWnd round-trips through InvalidData unchanged unless a handler assigns it.
    /// </summary>
    public class _DfpLongInteger_InvalidDataEvent {
        public int nextWnd;
        
        public _DfpLongInteger_InvalidDataEvent(int nextWnd) {
            this.nextWnd = nextWnd;
        }
    }
    
    public class _DfpLongInteger_DblClickEvent {
        public short button;
        
        public _DfpLongInteger_DblClickEvent(short button) {
            this.button = button;
        }
    }
    
    public class _DfpLongInteger_ClickEvent {
        public short button;
        
        public _DfpLongInteger_ClickEvent(short button) {
            this.button = button;
        }
    }
    
    public class _DfpLongInteger_ChangeModeEvent {
        public short editMode;
        
        public _DfpLongInteger_ChangeModeEvent(short editMode) {
            this.editMode = editMode;
        }
    }
    
    /// <summary>
    /// Both values go back to ButtonHit's ref arguments.
    /// </summary>
    public class _DfpLongInteger_ButtonHitEvent {
        public short button;
        public short newIndex;
        
        public _DfpLongInteger_ButtonHitEvent(short button, short newIndex) {
            this.button = button;
            this.newIndex = newIndex;
        }
    }
    
    /// <summary>
    /// Only autoAdvance is written back. direction arrives by value.
    /// </summary>
    public class _DfpLongInteger_AdvanceEvent {
        public short direction;
        public short autoAdvance;
        
        public _DfpLongInteger_AdvanceEvent(short direction, short autoAdvance) {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }

    /// <summary>
    /// OLEDragOver restores all seven fields to its ref parameters, coordinates included, so
    /// handler edits to any of them reach the caller.
    /// </summary>
    public class _DfpLongInteger_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public _DfpLongInteger_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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
    /// OLEDragDrop copies all six fields back after raising.
    /// </summary>
    public class _DfpLongInteger_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpLongInteger_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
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
    /// The mouse events here and below are never read back. Their sink methods take plain values,
    /// so handler writes are lost.
    /// </summary>
    public class _DfpLongInteger_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpLongInteger_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpLongInteger_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpLongInteger_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpLongInteger_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpLongInteger_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

	public class AxfpLongIntegerEventMulticaster : EditLib._DfpLongInteger
	{
		
		/// <summary>
		/// The argument is stored without a null check. Every sink method dereferences it, so a
		/// null parent fails on the first callback.
		/// </summary>
		public AxfpLongIntegerEventMulticaster(AxfpLongInteger parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// The same object is both the raise target and the sender passed to handlers.
		/// </summary>
		private AxfpLongInteger parent;
		
		/// <summary>
		/// Raising must come before the copy-back lines, or the caller would receive its own inputs
		/// unchanged.
		/// </summary>
		public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
		{
			_DfpLongInteger_OLEStartDragEvent e = new _DfpLongInteger_OLEStartDragEvent(data, allowedEffects);
			parent.RaiseOnOLEStartDrag(parent, e);
			data = e.data;
			allowedEffects = e.allowedEffects;
		}
		
		public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
		{
			_DfpLongInteger_OLESetDataEvent e = new _DfpLongInteger_OLESetDataEvent(data, dataFormat);
			parent.RaiseOnOLESetData(parent, e);
			data = e.data;
			dataFormat = e.dataFormat;
		}
		
		public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
		{
			_DfpLongInteger_OLEGiveFeedbackEvent e = new _DfpLongInteger_OLEGiveFeedbackEvent(effect, defaultCursors);
			parent.RaiseOnOLEGiveFeedback(parent, e);
			effect = e.effect;
			defaultCursors = e.defaultCursors;
		}
		
		/// <summary>
		/// Every ref argument is reassigned from the event object after raising, whether or not a
		/// handler touched it.
		/// </summary>
		public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
		{
			_DfpLongInteger_OLEDragOverEvent e = new _DfpLongInteger_OLEDragOverEvent(data, effect, button, shift, x, y, state);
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
			_DfpLongInteger_OLEDragDropEvent e = new _DfpLongInteger_OLEDragDropEvent(data, effect, button, shift, x, y);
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
			_DfpLongInteger_OLECompleteDragEvent e = new _DfpLongInteger_OLECompleteDragEvent(effect);
			parent.RaiseOnOLECompleteDrag(parent, e);
			effect = e.effect;
		}
		
		/// <summary>
		/// Raise only, with nothing returned, matching the by-value signature.
		/// </summary>
		public virtual void MouseUp(short button, short shift, int x, int y)
		{
			_DfpLongInteger_MouseUpEvent e = new _DfpLongInteger_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}
		
		public virtual void MouseMove(short button, short shift, int x, int y)
		{
			_DfpLongInteger_MouseMoveEvent e = new _DfpLongInteger_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}
		
		public virtual void MouseDown(short button, short shift, int x, int y)
		{
			_DfpLongInteger_MouseDownEvent e = new _DfpLongInteger_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}
		
		/// <summary>
		/// shift goes to handlers for reading. Only keyCode is assigned after raising.
		/// </summary>
		public virtual void KeyUp(ref short keyCode, short shift)
		{
			_DfpLongInteger_KeyUpEvent e = new _DfpLongInteger_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
			keyCode = e.keyCode;
		}
		
		public virtual void KeyPress(ref short keyAscii)
		{
			_DfpLongInteger_KeyPressEvent e = new _DfpLongInteger_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
			keyAscii = e.keyAscii;
		}
		
		public virtual void KeyDown(ref short keyCode, ref short shift)
		{
			_DfpLongInteger_KeyDownEvent e = new _DfpLongInteger_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
			keyCode = e.keyCode;
			shift = e.shift;
		}
		
		/// <summary>
		/// errorCode cannot be changed by handlers. Only autoBeep is copied back.
		/// </summary>
		public virtual void UserError(short errorCode, ref short autoBeep)
		{
			_DfpLongInteger_UserErrorEvent e = new _DfpLongInteger_UserErrorEvent(errorCode, autoBeep);
			parent.RaiseOnUserError(parent, e);
			autoBeep = e.autoBeep;
		}
		
		public virtual void InvalidData(ref int nextWnd)
		{
			_DfpLongInteger_InvalidDataEvent e = new _DfpLongInteger_InvalidDataEvent(nextWnd);
			parent.RaiseOnInvalidData(parent, e);
			nextWnd = e.nextWnd;
		}
		
		public virtual void DblClick(ref short button)
		{
			_DfpLongInteger_DblClickEvent e = new _DfpLongInteger_DblClickEvent(button);
			parent.RaiseOnDblClick(parent, e);
			button = e.button;
		}
		
		public virtual void Click(ref short button)
		{
			_DfpLongInteger_ClickEvent e = new _DfpLongInteger_ClickEvent(button);
			parent.RaiseOnClickEvent(parent, e);
			button = e.button;
		}
		
		public virtual void ChangeMode(ref short editMode)
		{
			_DfpLongInteger_ChangeModeEvent e = new _DfpLongInteger_ChangeModeEvent(editMode);
			parent.RaiseOnChangeMode(parent, e);
			editMode = e.editMode;
		}
		
		public virtual void ButtonHit(ref short button, ref short newIndex)
		{
			_DfpLongInteger_ButtonHitEvent e = new _DfpLongInteger_ButtonHitEvent(button, newIndex);
			parent.RaiseOnButtonHit(parent, e);
			button = e.button;
			newIndex = e.newIndex;
		}
		
		/// <summary>
		/// direction is forwarded read-only. autoAdvance is the single value returned.
		/// </summary>
		public virtual void Advance(short direction, ref short autoAdvance)
		{
			_DfpLongInteger_AdvanceEvent e = new _DfpLongInteger_AdvanceEvent(direction, autoAdvance);
			parent.RaiseOnAdvance(parent, e);
			autoAdvance = e.autoAdvance;
		}
		
		/// <summary>
		/// This carries no payload. A new EventArgs is allocated per call and nothing flows back.
		/// </summary>
		public virtual void Change()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnChange(parent, e);
		}
	}
}
