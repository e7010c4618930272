/*
 * Receives calls through the _DfpBoolean interface and forwards each to the matching delegate in a
 * public field. Every method checks its delegate first, so events with no handler run no code.
 * Arguments passed by ref also go to the delegate by ref, so values a handler writes reach whoever
 * called the interface method. The constructor starts every delegate at null.
 */
namespace EditLib
{
    using System.Drawing.Design;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;

            /// <summary>
            /// With ClassInterfaceType.None no class interface is generated for COM, so COM callers
            /// reach this object only through the interfaces it implements, here _DfpBoolean.
            /// </summary>
            [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DfpBoolean_SinkHelper : _DfpBoolean
    {
                                        
        /// <summary>
        /// Set to zero by the constructor; nothing in this class reads or changes it afterwards.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Every delegate field is public and may be replaced or cleared at any time; a null field
        /// makes its forwarding method do nothing.
        /// </summary>
        public _DfpBoolean_OLEStartDragEventHandler m_OLEStartDragDelegate;

        public _DfpBoolean_OLESetDataEventHandler m_OLESetDataDelegate;

        public _DfpBoolean_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

        public _DfpBoolean_OLEDragOverEventHandler m_OLEDragOverDelegate;

        public _DfpBoolean_OLEDragDropEventHandler m_OLEDragDropDelegate;

        public _DfpBoolean_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

        public _DfpBoolean_MouseUpEventHandler m_MouseUpDelegate;

        public _DfpBoolean_MouseMoveEventHandler m_MouseMoveDelegate;

        public _DfpBoolean_MouseDownEventHandler m_MouseDownDelegate;

        public _DfpBoolean_KeyUpEventHandler m_KeyUpDelegate;

        public _DfpBoolean_KeyPressEventHandler m_KeyPressDelegate;

        public _DfpBoolean_KeyDownEventHandler m_KeyDownDelegate;

        public _DfpBoolean_UserErrorEventHandler m_UserErrorDelegate;

        public _DfpBoolean_DblClickEventHandler m_DblClickDelegate;

        public _DfpBoolean_ClickEventHandler m_ClickDelegate;

        public _DfpBoolean_AdvanceEventHandler m_AdvanceDelegate;

        public _DfpBoolean_ChangeEventHandler m_ChangeDelegate;

        /// <summary>
        /// The null check keeps an unwired event from throwing NullReferenceException; with no
        /// handler, a and b come back unchanged.
        /// </summary>
        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {
            if (m_OLEStartDragDelegate != null)
            {
                m_OLEStartDragDelegate(ref a, ref b);
            }
        }

        public void OLESetData(ref fpDataObject a, ref short b)
        {
            if (m_OLESetDataDelegate != null)
            {
                m_OLESetDataDelegate(ref a, ref b);
            }
        }

        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if (m_OLEGiveFeedbackDelegate != null)
            {
                m_OLEGiveFeedbackDelegate(ref a, ref b);
            }
        }

        /// <summary>
        /// All seven arguments are forwarded by ref in order, so a handler may overwrite any of
        /// them. For example, if it sets b to 0, the caller reads 0 in its own variable afterwards.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if (m_OLEDragOverDelegate != null)
            {
                m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
            }
        }

        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if (m_OLEDragDropDelegate != null)
            {
                m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
            }
        }

        public void OLECompleteDrag(ref int a)
        {
            if (m_OLECompleteDragDelegate != null)
            {
                m_OLECompleteDragDelegate(ref a);
            }
        }

        /// <summary>
        /// The mouse methods take plain values, so changes a handler makes to a, b, c or d are not
        /// passed back.
        /// </summary>
        public void MouseUp(short a, short b, int c, int d)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(a, b, c, d);
            }
        }

        public void MouseMove(short a, short b, int c, int d)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(a, b, c, d);
            }
        }

        public void MouseDown(short a, short b, int c, int d)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// Only a is by ref here, so a handler can change a for the caller but not b.
        /// </summary>
        public void KeyUp(ref short a, short b)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(ref a, b);
            }
        }

        /// <summary>
        /// If the delegate is multicast, each handler receives the value of a left by the one
        /// before it, and the caller sees the last handler's value.
        /// </summary>
        public void KeyPress(ref short a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(ref a);
            }
        }

        public void KeyDown(ref short a, ref short b)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(ref a, ref b);
            }
        }

        /// <summary>
        /// Same shape as Advance: a goes in by value, and b can be written back.
        /// </summary>
        public void UserError(short a, ref short b)
        {
            if (m_UserErrorDelegate != null)
            {
                m_UserErrorDelegate(a, ref b);
            }
        }

        public void DblClick(ref short a)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(ref a);
            }
        }

        public void Click(ref short a)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(ref a);
            }
        }

        public void Advance(short a, ref short b)
        {
            if (m_AdvanceDelegate != null)
            {
                m_AdvanceDelegate(a, ref b);
            }
        }

        /// <summary>
        /// Takes no arguments and only signals the delegate, if one is set.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
            }
        }

        /// <summary>
        /// Internal, so only code inside this assembly can create a sink.
        /// </summary>
        internal _DfpBoolean_SinkHelper()
        {
            // These assignments match the defaults the runtime already gives the fields, so the
            // sink starts with no handlers wired.
            m_dwCookie = 0;
            m_OLEStartDragDelegate = null;
            m_OLESetDataDelegate = null;
            m_OLEGiveFeedbackDelegate = null; 
            m_OLEDragOverDelegate = null; 
            m_OLEDragDropDelegate = null; 
            m_OLECompleteDragDelegate = null; 
            m_MouseUpDelegate = null; 
            m_MouseMoveDelegate = null; 
            m_MouseDownDelegate = null; 
            m_KeyUpDelegate = null; 
            m_KeyPressDelegate = null; 
            m_KeyDownDelegate = null; 
            m_UserErrorDelegate = null; 
            m_DblClickDelegate = null; 
            m_ClickDelegate = null; 
            m_AdvanceDelegate = null; 
            m_ChangeDelegate = null; 
        }

    
    }

}
