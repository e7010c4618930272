/*
 * Receives the currency control's events through the _DfpCurrency interface and hands each one to
 * a matching public delegate field, so managed code can handle them. Each interface method checks
 * its own field and, when a delegate is set, calls it with the same arguments in the same order.
 * When the field is null, the event is dropped and nothing else happens. The fields are the only
 * state, they are public, and they start out null with the cookie at 0, so handlers and the cookie
 * are filled in from outside after construction. ClassInterfaceType.None stops COM from generating
 * a class interface, so callers reach the object only through the interfaces it implements.
 */
namespace EditLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Provides access to the OLE events for this coclass.
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DfpCurrency_SinkHelper : _DfpCurrency {
        
        /// <summary>
        ///Supports the OLEStartDrag event handler.
        ///</summary>
        public _DfpCurrency_OLEStartDragEventHandler m_OLEStartDragDelegate;
        
        /// <summary>
        ///Supports the OLESetData event handler.
        ///</summary>
        public _DfpCurrency_OLESetDataEventHandler m_OLESetDataDelegate;
        
        /// <summary>
        ///Supports the OLEGiveFeedback event handler.
        ///</summary>
        public _DfpCurrency_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        
        /// <summary>
        ///Supports the OLEDragOver event handler.
        ///</summary>
        public _DfpCurrency_OLEDragOverEventHandler m_OLEDragOverDelegate;
        
        /// <summary>
        ///Supports the OLEDragDrop event handler.
        ///</summary>
        public _DfpCurrency_OLEDragDropEventHandler m_OLEDragDropDelegate;
        
        /// <summary>
        ///Supports the OLECompleteDrag event handler.
        ///</summary>
        public _DfpCurrency_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        
        /// <summary>
        ///Supports the MouseUp event handler.
        ///</summary>
        public _DfpCurrency_MouseUpEventHandler m_MouseUpDelegate;
        
        /// <summary>
        ///Supports the MouseMove event handler.
        ///</summary>
        public _DfpCurrency_MouseMoveEventHandler m_MouseMoveDelegate;
        
        /// <summary>
        ///Supports the MouseDown event handler.
        ///</summary>
        public _DfpCurrency_MouseDownEventHandler m_MouseDownDelegate;
        
        /// <summary>
        ///Supports the KeyUp event handler.
        ///</summary>
        public _DfpCurrency_KeyUpEventHandler m_KeyUpDelegate;
        
        /// <summary>
        ///Supports the KeyPress event handler.
        ///</summary>
        public _DfpCurrency_KeyPressEventHandler m_KeyPressDelegate;
        
        /// <summary>
        ///Supports the KeyDown event handler.
        ///</summary>
        public _DfpCurrency_KeyDownEventHandler m_KeyDownDelegate;
        
        /// <summary>
        ///Supports the UserError event handler.
        ///</summary>
        public _DfpCurrency_UserErrorEventHandler m_UserErrorDelegate;
        
        /// <summary>
        ///Supports the InvalidData event handler.
        ///</summary>
        public _DfpCurrency_InvalidDataEventHandler m_InvalidDataDelegate;
        
        /// <summary>
        ///Supports the DblClick event handler.
        ///</summary>
        public _DfpCurrency_DblClickEventHandler m_DblClickDelegate;
        
        /// <summary>
        ///Supports the Click event handler.
        ///</summary>
        public _DfpCurrency_ClickEventHandler m_ClickDelegate;
        
        /// <summary>
        ///Supports the ChangeMode event handler.
        ///</summary>
        public _DfpCurrency_ChangeModeEventHandler m_ChangeModeDelegate;
        
        /// <summary>
        ///Supports the ButtonHit event handler.
        ///</summary>
        public _DfpCurrency_ButtonHitEventHandler m_ButtonHitDelegate;
        
        /// <summary>
        ///Supports the Advance event handler.
        ///</summary>
        public _DfpCurrency_AdvanceEventHandler m_AdvanceDelegate;
        
        /// <summary>
        ///Supports the Change event handler.
        ///</summary>
        public _DfpCurrency_ChangeEventHandler m_ChangeDelegate;
        
        /// <summary>
        ///Tracks the connection cookie value.
        ///</summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Both arguments are passed by reference, so whatever the attached delegate writes into
        /// them is what the event's source sees afterward. With no delegate attached, they come
        /// back unchanged. If several handlers are combined in the field, they run in turn, and
        /// each sees the values left by the one before.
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
        /// The seven arguments are handed on by reference in the order received. Several of them
        /// share a type (two shorts in a row, then two floats), so swapping any pair here would
        /// still compile but would give handlers the wrong values.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g) {
            if ((this.m_OLEDragOverDelegate != null)) {
                this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
            }
        }
        
        /// <summary>
        /// This forwards the same way as the drag-over case, but with six arguments, so a handler
        /// for this event has no trailing short.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f) {
            if ((this.m_OLEDragDropDelegate != null)) {
                this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
            }
        }
        
        /// <summary>
        /// The single int is by reference, so a handler may overwrite it and the new value goes
        /// back to the source.
        /// </summary>
        public void OLECompleteDrag(ref int a) {
            if ((this.m_OLECompleteDragDelegate != null)) {
                this.m_OLECompleteDragDelegate(ref a);
            }
        }
        
        /// <summary>
        /// These four values arrive by value, so a handler can read them, but any change it makes
        /// stays inside the handler and never reaches the event's source.
        /// </summary>
        public void MouseUp(short a, short b, int c, int d) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// This has the same four by-value arguments as MouseUp and gives handlers read-only
        /// copies.
        /// </summary>
        public void MouseMove(short a, short b, int c, int d) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// This is the third mouse event with the identical by-value signature, forwarded
        /// unchanged.
        /// </summary>
        public void MouseDown(short a, short b, int c, int d) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// Only the first argument is by reference, so a handler can change it, while the second is
        /// a copy whose changes are lost.
        /// </summary>
        public void KeyUp(ref short a, short b) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(ref a, b);
            }
        }
        
        /// <summary>
        /// The one short is passed by reference, so a handler can replace it before control returns
        /// to the source.
        /// </summary>
        public void KeyPress(ref short a) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(ref a);
            }
        }
        
        /// <summary>
        /// Both shorts are by reference here, unlike KeyUp, where only the first is.
        /// </summary>
        public void KeyDown(ref short a, ref short b) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// The first argument is a copy and only the second is by reference, the reverse of KeyUp.
        /// The delegate type must match this exact order of by-value and by-reference parameters.
        /// </summary>
        public void UserError(short a, ref short b) {
            if ((this.m_UserErrorDelegate != null)) {
                this.m_UserErrorDelegate(a, ref b);
            }
        }
        
        /// <summary>
        /// A handler can write a new int through this reference, and the source sees it after the
        /// call.
        /// </summary>
        public void InvalidData(ref int a) {
            if ((this.m_InvalidDataDelegate != null)) {
                this.m_InvalidDataDelegate(ref a);
            }
        }
        
        /// <summary>
        /// Like Click and ChangeMode below, this forwards one short by reference.
        /// </summary>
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
        
        /// <summary>
        /// Both shorts are by reference, so a handler may change either before control returns.
        /// </summary>
        public void ButtonHit(ref short a, ref short b) {
            if ((this.m_ButtonHitDelegate != null)) {
                this.m_ButtonHitDelegate(ref a, ref b);
            }
        }
        
        /// <summary>
        /// This has the same shape as UserError: a by-value first argument and a by-reference
        /// second.
        /// </summary>
        public void Advance(short a, ref short b) {
            if ((this.m_AdvanceDelegate != null)) {
                this.m_AdvanceDelegate(a, ref b);
            }
        }
        
        /// <summary>
        /// Change carries no arguments and returns nothing, so a handler learns only that the event
        /// fired.
        /// </summary>
        public void Change() {
            if ((this.m_ChangeDelegate != null)) {
                this.m_ChangeDelegate();
            }
        }
        
        /// <summary>
        /// Being internal, this constructor can be called only from code in the same assembly. It
        /// sets every delegate to null and the cookie to 0, which are also the runtime defaults, so
        /// a new sink forwards nothing until delegates are assigned.
        /// </summary>
        internal _DfpCurrency_SinkHelper() {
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
