/*
 * Implements the _DfpDateTime interface as a dispatcher that hands each incoming event call to a
 * matching public delegate field. Every interface method checks its own field and, when a handler
 * is set, invokes it with the same arguments in the same order. When the field is null the call
 * does nothing and returns. ref parameters are passed through by reference, so a handler can
 * change those values and the caller sees the change. The only other state is an integer cookie,
 * which starts at zero and is not read here.
 */
namespace EditLib
{
  using System.Windows.Forms;
  using System.Runtime.InteropServices;
  using System.Runtime.InteropServices.ComTypes;
  using System.Security.Permissions;
  using System.Runtime.CompilerServices;

  /// <summary>
  /// With ClassInterfaceType.None no class interface is generated for COM, so COM clients can reach
  /// this object only through the interfaces it implements, such as _DfpDateTime.
  /// </summary>
  [ClassInterfaceAttribute(ClassInterfaceType.None)]
  public sealed class _DfpDateTime_SinkHelper : _DfpDateTime
  {
    /// <summary>
    /// Internal, so only code in this assembly can create the helper. Every handler starts out
    /// null, so each event method is a no-op until code assigns a delegate to its field.
    /// </summary>
    internal _DfpDateTime_SinkHelper()
    {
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
      m_PopUpCloseDelegate = null;
      m_PopUpDelegate = null;
      m_UserErrorDelegate = null;
      m_InvalidDataDelegate = null;
      m_DblClickDelegate = null;
      m_ClickDelegate = null;
      m_ChangeModeDelegate = null;
      m_ButtonHitDelegate = null;
      m_AdvanceDelegate = null;
      m_ChangeDelegate = null;
    }

    /// <summary>
    /// Public and settable by any caller. Assigning a delegate replaces the current handler, and
    /// setting it back to null stops forwarding for this event.
    /// </summary>
    public _DfpDateTime_OLEStartDragEventHandler m_OLEStartDragDelegate;

    /// <summary>
    /// The null check stops a NullReferenceException when no handler is attached. In that case both
    /// ref arguments come back unchanged.
    /// </summary>
    public void OLEStartDrag(ref fpDataObject a, ref int b)
    {
      if (m_OLEStartDragDelegate != null) m_OLEStartDragDelegate(ref a, ref b);
      return;
    }

    public _DfpDateTime_OLESetDataEventHandler m_OLESetDataDelegate;

    public void OLESetData(ref fpDataObject a, ref short b)
    {
      if (m_OLESetDataDelegate != null) m_OLESetDataDelegate(ref a, ref b);
      return;
    }

    public _DfpDateTime_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

    public void OLEGiveFeedback(ref int a, ref bool b)
    {
      if (m_OLEGiveFeedbackDelegate != null) m_OLEGiveFeedbackDelegate(ref a, ref b);
      return;
    }

    public _DfpDateTime_OLEDragOverEventHandler m_OLEDragOverDelegate;

    /// <summary>
    /// All seven arguments, including the two floats, are passed on by reference in their original
    /// order. A handler that writes to any of them changes the value the caller sees.
    /// </summary>
    public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
    {
      if (m_OLEDragOverDelegate != null) m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
      return;
    }

    public _DfpDateTime_OLEDragDropEventHandler m_OLEDragDropDelegate;

    public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
    {
      if (m_OLEDragDropDelegate != null) m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
      return;
    }

    public _DfpDateTime_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

    public void OLECompleteDrag(ref int a)
    {
      if (m_OLECompleteDragDelegate != null) m_OLECompleteDragDelegate(ref a);
      return;
    }

    public _DfpDateTime_MouseUpEventHandler m_MouseUpDelegate;

    /// <summary>
    /// Unlike the OLE events, the mouse events take all four arguments by value. Changes a handler
    /// makes to them are not seen by the caller.
    /// </summary>
    public void MouseUp(short a, short b, int c, int d)
    {
      if (m_MouseUpDelegate != null) m_MouseUpDelegate(a, b, c, d);
      return;
    }

    public _DfpDateTime_MouseMoveEventHandler m_MouseMoveDelegate;

    public void MouseMove(short a, short b, int c, int d)
    {
      if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(a, b, c, d);
      return;
    }

    public _DfpDateTime_MouseDownEventHandler m_MouseDownDelegate;

    public void MouseDown(short a, short b, int c, int d)
    {
      if (m_MouseDownDelegate != null) m_MouseDownDelegate(a, b, c, d);
      return;
    }

    public _DfpDateTime_KeyUpEventHandler m_KeyUpDelegate;

    /// <summary>
    /// The parameter passing is mixed: only the first argument is by reference, so a handler can
    /// replace it. The second is a copy.
    /// </summary>
    public void KeyUp(ref short a, short b)
    {
      if (m_KeyUpDelegate != null) m_KeyUpDelegate(ref a, b);
      return;
    }

    public _DfpDateTime_KeyPressEventHandler m_KeyPressDelegate;

    public void KeyPress(ref short a)
    {
      if (m_KeyPressDelegate != null) m_KeyPressDelegate(ref a);
      return;
    }

    public _DfpDateTime_KeyDownEventHandler m_KeyDownDelegate;

    public void KeyDown(ref short a, ref short b)
    {
      if (m_KeyDownDelegate != null) m_KeyDownDelegate(ref a, ref b);
      return;
    }

    public _DfpDateTime_PopUpCloseEventHandler m_PopUpCloseDelegate;

    /// <summary>
    /// Has no arguments. It only signals that the event happened, by calling the handler if one is
    /// set.
    /// </summary>
    public void PopUpClose()
    {
      if (m_PopUpCloseDelegate != null) m_PopUpCloseDelegate();
      return;
    }

    public _DfpDateTime_PopUpEventHandler m_PopUpDelegate;

    public void PopUp(ref short a)
    {
      if (m_PopUpDelegate != null) m_PopUpDelegate(ref a);
      return;
    }

    public _DfpDateTime_UserErrorEventHandler m_UserErrorDelegate;

    /// <summary>
    /// The first value is read-only for the handler, while the second is passed by reference and
    /// can be written back.
    /// </summary>
    public void UserError(short a, ref short b)
    {
      if (m_UserErrorDelegate != null) m_UserErrorDelegate(a, ref b);
      return;
    }

    public _DfpDateTime_InvalidDataEventHandler m_InvalidDataDelegate;

    public void InvalidData(ref int a)
    {
      if (m_InvalidDataDelegate != null) m_InvalidDataDelegate(ref a);
      return;
    }

    public _DfpDateTime_DblClickEventHandler m_DblClickDelegate;

    public void DblClick(ref short a)
    {
      if (m_DblClickDelegate != null) m_DblClickDelegate(ref a);
      return;
    }

    public _DfpDateTime_ClickEventHandler m_ClickDelegate;

    public void Click(ref short a)
    {
      if (m_ClickDelegate != null) m_ClickDelegate(ref a);
      return;
    }

    public _DfpDateTime_ChangeModeEventHandler m_ChangeModeDelegate;

    public void ChangeMode(ref short a)
    {
      if (m_ChangeModeDelegate != null) m_ChangeModeDelegate(ref a);
      return;
    }

    public _DfpDateTime_ButtonHitEventHandler m_ButtonHitDelegate;

    public void ButtonHit(ref short a, ref short b)
    {
      if (m_ButtonHitDelegate != null) m_ButtonHitDelegate(ref a, ref b);
      return;
    }

    public _DfpDateTime_AdvanceEventHandler m_AdvanceDelegate;

    /// <summary>
    /// Follows the same split as UserError: the first argument is passed by value and the second by
    /// reference.
    /// </summary>
    public void Advance(short a, ref short b)
    {
      if (m_AdvanceDelegate != null) m_AdvanceDelegate(a, ref b);
      return;
    }

    public _DfpDateTime_ChangeEventHandler m_ChangeDelegate;

    /// <summary>
    /// Takes no arguments, so a handler learns only that the event happened.
    /// </summary>
    public void Change()
    {
      if (m_ChangeDelegate != null) m_ChangeDelegate();
      return;
    }

    /// <summary>
    /// Set to zero by the constructor and not otherwise read or written here.
    /// </summary>
    public int m_dwCookie;
  }
}
