/*
 * Forwards each callback of the _DfpText interface to a matching public delegate field, and does
 * nothing for a callback whose delegate is null. Each method checks its own field and, when it is
 * set, invokes it with the same arguments in the same order. Ref arguments are passed on by
 * reference, so a handler's writes reach the caller. The internal constructor starts all twenty
 * delegates at null and m_dwCookie at zero, so every callback is a no-op until some code in the
 * assembly assigns a field.
 */
namespace EditLib {
    
    /// <summary>
    /// ClassInterfaceType.None stops interop from generating a class interface, so a caller that
    /// reaches this object through COM sees only the interfaces it implements, such as _DfpText.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DfpText_SinkHelper : _DfpText {
        
        /// <summary>
        /// Each delegate field serves exactly one callback below. A plain assignment replaces any
        /// earlier handler, += combines handlers, and setting the field back to null silences that
        /// callback again.
        /// </summary>
        public _DfpText_OLEStartDragEventHandler m_OLEStartDragDelegate;
        
        public _DfpText_OLESetDataEventHandler m_OLESetDataDelegate;
        
        public _DfpText_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        
        public _DfpText_OLEDragOverEventHandler m_OLEDragOverDelegate;
        
        public _DfpText_OLEDragDropEventHandler m_OLEDragDropDelegate;
        
        public _DfpText_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        
        public _DfpText_MouseUpEventHandler m_MouseUpDelegate;
        
        public _DfpText_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public _DfpText_MouseDownEventHandler m_MouseDownDelegate;
        
        public _DfpText_KeyUpEventHandler m_KeyUpDelegate;
        
        public _DfpText_KeyPressEventHandler m_KeyPressDelegate;
        
        public _DfpText_KeyDownEventHandler m_KeyDownDelegate;
        
        public _DfpText_UserErrorEventHandler m_UserErrorDelegate;
        
        public _DfpText_InvalidDataEventHandler m_InvalidDataDelegate;
        
        public _DfpText_DblClickEventHandler m_DblClickDelegate;
        
        public _DfpText_ClickEventHandler m_ClickDelegate;
        
        public _DfpText_ChangeModeEventHandler m_ChangeModeDelegate;
        
        public _DfpText_ButtonHitEventHandler m_ButtonHitDelegate;
        
        public _DfpText_AdvanceEventHandler m_AdvanceDelegate;
        
        public _DfpText_ChangeEventHandler m_ChangeDelegate;
        
        /// <summary>
        /// A public int that the constructor sets to zero; no member of this class reads or changes
        /// it afterward.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// With no handler, a and b come back to the caller unchanged; with one, whatever the
        /// handler writes into them is what the caller sees after the call.
        /// </summary>
        public void OLEStartDrag(ref fpDataObject a, ref int b) {
            if ((this.m_OLEStartDragDelegate != null)) {
                this.m_OLEStartDragDelegate(ref a, ref b);
            }
        }
        
        public void OLESetData(ref fpDataObject a, ref short b) {
            if ((this.m_OLESetDataDelegate != null)) {
                this.m_OLESetDataDelegate(ref a, ref b);
            }
        }
        
        public void OLEGiveFeedback(ref int a, ref bool b) {
            if ((this.m_OLEGiveFeedbackDelegate != null)) {
                this.m_OLEGiveFeedbackDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// All seven arguments go through by ref in declared order, so a handler may overwrite any
        /// of them, for example g, and the new value returns to the caller.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g) {
            if ((this.m_OLEDragOverDelegate != null)) {
                this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
            }
        }
        
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f) {
            if ((this.m_OLEDragDropDelegate != null)) {
                this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
            }
        }
        
        /// <summary>
        /// The single ref int lets a handler report a value back; if the field is null the caller's
        /// value is left as it was.
        /// </summary>
        public void OLECompleteDrag(ref int a) {
            if ((this.m_OLECompleteDragDelegate != null)) {
                this.m_OLECompleteDragDelegate(ref a);
            }
        }
        
        /// <summary>
        /// Mouse arguments are passed by value, so this call only notifies: nothing a handler does
        /// to a, b, c or d reaches the caller.
        /// </summary>
        public void MouseUp(short a, short b, int c, int d) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }
        
        public void MouseMove(short a, short b, int c, int d) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }
        
        public void MouseDown(short a, short b, int c, int d) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// Only a is by ref here; a handler can replace it, while b is a copy whose changes stay
        /// inside the handler.
        /// </summary>
        public void KeyUp(ref short a, short b) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(ref a, b);
            }
        }
        
        public void KeyPress(ref short a) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(ref a);
            }
        }
        
        /// <summary>
        /// Unlike KeyUp, both arguments are by ref, so a handler may rewrite either one before
        /// control returns.
        /// </summary>
        public void KeyDown(ref short a, ref short b) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// The first argument is a copy and only b is by reference, so b is the only value a
        /// handler can hand back.
        /// </summary>
        public void UserError(short a, ref short b) {
            if ((this.m_UserErrorDelegate != null)) {
                this.m_UserErrorDelegate(a, ref b);
            }
        }
        
        public void InvalidData(ref int a) {
            if ((this.m_InvalidDataDelegate != null)) {
                this.m_InvalidDataDelegate(ref a);
            }
        }
        
        public void DblClick(ref short a) {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate(ref a);
            }
        }
        
        public void Click(ref short a) {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate(ref a);
            }
        }
        
        public void ChangeMode(ref short a) {
            if ((this.m_ChangeModeDelegate != null)) {
                this.m_ChangeModeDelegate(ref a);
            }
        }
        
        public void ButtonHit(ref short a, ref short b) {
            if ((this.m_ButtonHitDelegate != null)) {
                this.m_ButtonHitDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// Same shape as UserError: a is read-only to the handler and b may be rewritten for the
        /// caller.
        /// </summary>
        public void Advance(short a, ref short b) {
            if ((this.m_AdvanceDelegate != null)) {
                this.m_AdvanceDelegate(a, ref b);
            }
        }
        
        /// <summary>
        /// The only callback with no arguments, so a handler learns only that it fired.
        /// </summary>
        public void Change() {
            if ((this.m_ChangeDelegate != null)) {
                this.m_ChangeDelegate();
            }
        }
        
        /// <summary>
        /// The explicit null and zero assignments match the defaults the runtime already gives
        /// fields. A fresh instance therefore forwards nothing until at least one delegate field is
        /// set.
        /// </summary>
        internal _DfpText_SinkHelper() {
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
