namespace AxEditLib
{
    using System;
    using System.Windows.Forms;
    using Microsoft.Win32;
    using EditLib;
    
    public class _DfpMask_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public _DfpMask_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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

    public class _DfpMask_OLEDragDropEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpMask_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpMask_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpMask_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpMask_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpMask_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DfpMask_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpMask_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class AxfpMaskEventMulticaster : EditLib._DfpMask
    {
        AxfpMask parent;
        
        public AxfpMaskEventMulticaster(AxfpMask parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Occurs when you start an OLE drag operation by dragging data from a control.
        /// </summary>
        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpMask_OLEStartDragEvent e = new _DfpMask_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }
        
        /// <summary>
        /// Occurs when a drop target requests data from the source in an OLE drag-and-drop operation.
        /// </summary>
        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpMask_OLESetDataEvent e = new _DfpMask_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }
        
        /// <summary>
        /// Occurs at the drag source during an OLE drag/drop operation.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpMask_OLEGiveFeedbackEvent e = new _DfpMask_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }
        
        /// <summary>
        /// Occurs at the target control when the mouse is moved over a control during an OLE drag/drop operation where the control is either the source of the drag operation or, if manual drag mode is specified OLEDrag, the potential target of the drag operation.
        /// </summary>
        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpMask_OLEDragOverEvent e = new _DfpMask_OLEDragOverEvent(data, effect, button, shift, x, y, state);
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
        /// Occurs when the mouse is released over a match target at the completion of an OLE drag-and-drop operation, where source and/or target were specified either automatically, or in the OLEDrag method manually. The OLEDragDrop event is triggered on a target object by a drag operation on the control
        /// </summary>
        public virtual void OLEDragDrop(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DfpMask_OLEDragDropEvent e = new _DfpMask_OLEDragDropEvent(data, effect, button, shift, x, y);
            parent.RaiseOnOLEDragDrop(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        /// <summary>
        /// Occurs at the source object of a drag operation when the target is determined and has released the mouse over the target control. The OLECompleteDrag event is triggered on a source object after the drop target receives an OLEDragDrop event.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpMask_OLECompleteDragEvent e = new _DfpMask_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }
        
        /// <summary>
        /// Occurs when the user releases a mouse button while an object has the focus.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpMask_MouseUpEvent e = new _DfpMask_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// Occurs when the user moves the mouse.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpMask_MouseMoveEvent e = new _DfpMask_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        /// <summary>
        /// Occurs when the user presses the mouse button while an object has the focus.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpMask_MouseDownEvent e = new _DfpMask_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// Occurs when the user releases a key while the control has the focus.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpMask_KeyUpEvent e = new _DfpMask_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// Occurs when the user presses and releases an ANSI key.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpMask_KeyPressEvent e = new _DfpMask_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Occurs when the user presses a key while the control has the focus.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            _DfpMask_KeyDownEvent e = new _DfpMask_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// Occurs when the user enters an invalid value into a control.
        /// </summary>
        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpMask_UserErrorEvent e = new _DfpMask_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            autoBeep = e.autoBeep;
        }
        
        /// <summary>
        /// Occurs when the user attempts to move the focus to another control and the hold focus property is set to True.
        /// </summary>
        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpMask_InvalidDataEvent e = new _DfpMask_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            nextWnd = e.nextWnd;
        }
        
        /// <summary>
        /// Occurs when the user presses and releases and mouse button and then clicks it again.
        /// </summary>
        public virtual void DblClick(ref short button)
        {
            _DfpMask_DblClickEvent e = new _DfpMask_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }
        
        /// <summary>
        /// Occurs when the control is clicked.
        /// </summary>
        public virtual void Click(ref short button)
        {
            _DfpMask_ClickEvent e = new _DfpMask_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }
        
        /// <summary>
        /// Occurs when the control mode changes.
        /// </summary>
        public virtual void ChangeMode(ref short editMode)
        {
            _DfpMask_ChangeModeEvent e = new _DfpMask_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }
        
        /// <summary>
        /// Occurs when the user clicks on one of the advance buttons.
        /// </summary>
        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpMask_ButtonHitEvent e = new _DfpMask_ButtonHitEvent(button, newIndex);
            parent.RaiseOnButtonHit(parent, e);
            button = e.button;
            newIndex = e.newIndex;
        }
        
        /// <summary>
        /// Occurs when the control automatically advances based on user input in the ValueMin and ValuemMx properties.
        /// </summary>
        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpMask_AdvanceEvent e = new _DfpMask_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            autoAdvance = e.autoAdvance;
        }
        
        /// <summary>
        /// Occurs when  the Text property of the control changes.
        /// </summary>
        public virtual void Change()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent, e);
        }
    }
}
