/*
 * Receives event calls through the _DfpDoubleSingle interface and hands each one to a matching
 * public delegate field, so managed code reacts to those events by setting the fields. Each
 * interface method checks its own delegate and, when it is set, invokes it with the same arguments
 * in the same order. When the delegate is null the call returns at once, and any ref arguments
 * keep the values the caller passed. The constructor clears every delegate and the cookie, so a
 * new instance forwards nothing until a field is assigned.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None means COM clients get no automatically generated class interface, so
    /// the object is reachable only through the interfaces it implements, here _DfpDoubleSingle.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DfpDoubleSingle_SinkHelper : EditLib._DfpDoubleSingle
    {
        /// <summary>
        /// Each delegate field backs exactly one interface method. Because the fields are public,
        /// outside code attaches a handler by assigning it directly, and assigning null makes that
        /// event a no-op again.
        /// </summary>
        public _DfpDoubleSingle_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public _DfpDoubleSingle_OLESetDataEventHandler m_OLESetDataDelegate;
        public _DfpDoubleSingle_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public _DfpDoubleSingle_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DfpDoubleSingle_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public _DfpDoubleSingle_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public _DfpDoubleSingle_MouseUpEventHandler m_MouseUpDelegate;
        public _DfpDoubleSingle_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DfpDoubleSingle_MouseDownEventHandler m_MouseDownDelegate;
        public _DfpDoubleSingle_KeyUpEventHandler m_KeyUpDelegate;
        public _DfpDoubleSingle_KeyPressEventHandler m_KeyPressDelegate;
        public _DfpDoubleSingle_KeyDownEventHandler m_KeyDownDelegate;
        public _DfpDoubleSingle_UserErrorEventHandler m_UserErrorDelegate;
        public _DfpDoubleSingle_InvalidDataEventHandler m_InvalidDataDelegate;
        public _DfpDoubleSingle_DblClickEventHandler m_DblClickDelegate;
        public _DfpDoubleSingle_ClickEventHandler m_ClickDelegate;
        public _DfpDoubleSingle_ChangeModeEventHandler m_ChangeModeDelegate;
        public _DfpDoubleSingle_ButtonHitEventHandler m_ButtonHitDelegate;
        public _DfpDoubleSingle_AdvanceEventHandler m_AdvanceDelegate;
        public _DfpDoubleSingle_ChangeEventHandler m_ChangeDelegate;
        /// <summary>
        /// Integer kept alongside the delegates; the constructor sets it to zero and no method in
        /// this class reads it.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// The handler receives a and b by reference, so values it writes go back to the caller of
        /// OLEStartDrag; with no handler both keep the caller's values.
        /// </summary>
        public void OLEStartDrag(ref EditLib.fpDataObject a, ref int b)
        {
            // Checking for null first avoids a NullReferenceException when nothing is attached.
            if ((this.m_OLEStartDragDelegate != null))
            {
                this.m_OLEStartDragDelegate(ref a, ref b);
                return;
            }
        }
        
        public void OLESetData(ref EditLib.fpDataObject a, ref short b)
        {
            if ((this.m_OLESetDataDelegate != null))
            {
                this.m_OLESetDataDelegate(ref a, ref b);
                return;
            }
        }
        
        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if ((this.m_OLEGiveFeedbackDelegate != null))
            {
                this.m_OLEGiveFeedbackDelegate(ref a, ref b);
                return;
            }
        }
        
        /// <summary>
        /// OLEDragOver passes all seven arguments by reference, in the order they arrive. If the
        /// delegate holds several handlers, each later one sees the values the earlier ones left,
        /// and the caller receives the values from the last one.
        /// </summary>
        public void OLEDragOver(ref EditLib.fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if ((this.m_OLEDragOverDelegate != null))
            {
                this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
                return;
            }
        }
        
        public void OLEDragDrop(ref EditLib.fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if ((this.m_OLEDragDropDelegate != null))
            {
                this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
                return;
            }
        }
        
        public void OLECompleteDrag(ref int a)
        {
            if ((this.m_OLECompleteDragDelegate != null))
            {
                this.m_OLECompleteDragDelegate(ref a);
                return;
            }
        }
        
        /// <summary>
        /// Mouse arguments are passed by value, so a handler cannot change what the caller sees.
        /// </summary>
        public void MouseUp(short a, short b, int c, int d)
        {
            if ((this.m_MouseUpDelegate != null))
            {
                this.m_MouseUpDelegate(a, b, c, d);
                return;
            }
        }
        
        public void MouseMove(short a, short b, int c, int d)
        {
            if ((this.m_MouseMoveDelegate != null))
            {
                this.m_MouseMoveDelegate(a, b, c, d);
                return;
            }
        }
        
        public void MouseDown(short a, short b, int c, int d)
        {
            if ((this.m_MouseDownDelegate != null))
            {
                this.m_MouseDownDelegate(a, b, c, d);
                return;
            }
        }
        
        /// <summary>
        /// KeyUp mixes passing modes: a is by reference and can be changed by the handler, while b
        /// is a copy.
        /// </summary>
        public void KeyUp(ref short a, short b)
        {
            if ((this.m_KeyUpDelegate != null))
            {
                this.m_KeyUpDelegate(ref a, b);
                return;
            }
        }
        
        /// <summary>
        /// KeyPress passes its single value by reference, so a handler may replace it before
        /// control returns to the caller.
        /// </summary>
        public void KeyPress(ref short a)
        {
            if ((this.m_KeyPressDelegate != null))
            {
                this.m_KeyPressDelegate(ref a);
                return;
            }
        }
        
        public void KeyDown(ref short a, ref short b)
        {
            if ((this.m_KeyDownDelegate != null))
            {
                this.m_KeyDownDelegate(ref a, ref b);
                return;
            }
        }
        
        /// <summary>
        /// Only b is by reference; a handler can update b but not a.
        /// </summary>
        public void UserError(short a, ref short b)
        {
            if ((this.m_UserErrorDelegate != null))
            {
                this.m_UserErrorDelegate(a, ref b);
                return;
            }
        }
        
        public void InvalidData(ref int a)
        {
            if ((this.m_InvalidDataDelegate != null))
            {
                this.m_InvalidDataDelegate(ref a);
                return;
            }
        }
        
        public void DblClick(ref short a)
        {
            if ((this.m_DblClickDelegate != null))
            {
                this.m_DblClickDelegate(ref a);
                return;
            }
        }
        
        public void Click(ref short a)
        {
            if ((this.m_ClickDelegate != null))
            {
                this.m_ClickDelegate(ref a);
                return;
            }
        }
        
        public void ChangeMode(ref short a)
        {
            if ((this.m_ChangeModeDelegate != null))
            {
                this.m_ChangeModeDelegate(ref a);
                return;
            }
        }
        
        public void ButtonHit(ref short a, ref short b)
        {
            if ((this.m_ButtonHitDelegate != null))
            {
                this.m_ButtonHitDelegate(ref a, ref b);
                return;
            }
        }
        
        /// <summary>
        /// Follows the same pattern as UserError: a is read-only to the handler, while b can be
        /// written back.
        /// </summary>
        public void Advance(short a, ref short b)
        {
            if ((this.m_AdvanceDelegate != null))
            {
                this.m_AdvanceDelegate(a, ref b);
                return;
            }
        }
        
        /// <summary>
        /// Change takes no arguments, so the delegate is simply invoked when it is set.
        /// </summary>
        public void Change()
        {
            if ((this.m_ChangeDelegate != null))
            {
                this.m_ChangeDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Being internal, the constructor lets only code in this assembly create the sink. The
        /// fields are set to null and zero explicitly, although those are already their default
        /// values.
        /// </summary>
        internal _DfpDoubleSingle_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OLEStartDragDelegate = null;
            this.m_OLESetDataDelegate = null;
            this.m_OLEGiveFeedbackDelegate = null;
            this.m_OLEDragOverDelegate = null;
            this.m_OLEDragDropDelegate = null;
            this.m_OLECompleteDragDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_UserErrorDelegate = null;
            this.m_InvalidDataDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_ChangeModeDelegate = null;
            this.m_ButtonHitDelegate = null;
            this.m_AdvanceDelegate = null;
            this.m_ChangeDelegate = null;
        }
    }
}
