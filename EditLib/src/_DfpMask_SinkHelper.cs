using System.Runtime.InteropServices;

namespace EditLib
{
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DfpMask_SinkHelper : _DfpMask
	{
		#region _DfpMask_SinkHelper Member variables

		public int	m_dwCookie;

		/// <summary>
		/// Notification method when the user starts drag-and-drop on the control.
		/// </summary>
		public _DfpMask_OLEStartDragEventHandler m_OLEStartDragDelegate;

		/// <summary>
		/// Notification method called when the target of drag-and-drop requests data from the source.
		/// </summary>
		public _DfpMask_OLESetDataEventHandler m_OLESetDataDelegate;

		/// <summary>
		/// Notification method called when the source component gives feedback to the target.
		/// </summary>
		public _DfpMask_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

		/// <summary>
		/// Notification method called when data is dragged over the control.
		/// </summary>
		public _DfpMask_OLEDragOverEventHandler m_OLEDragOverDelegate;

		/// <summary>
		/// Notification method called when data is dropped in the control.
		/// </summary>
		public _DfpMask_OLEDragDropEventHandler m_OLEDragDropDelegate;

		/// <summary>
		/// Notification method called when the drag-and-drop operation completes.
		/// </summary>
		public _DfpMask_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

		/// <summary>
		/// Notification method called when a mouse button is released.
		/// </summary>
		public _DfpMask_MouseUpEventHandler m_MouseUpDelegate;

		/// <summary>
		/// Notification method called when a mouse pointer is moved over the control.
		/// </summary>
		public _DfpMask_MouseMoveEventHandler m_MouseMoveDelegate;

		/// <summary>
		/// Notification method called when a mouse button is pressed.
		/// </summary>
		public _DfpMask_MouseDownEventHandler m_MouseDownDelegate;

		/// <summary>
		/// Notification method called when a key is released while the control has focus.
		/// </summary>
		public _DfpMask_KeyUpEventHandler m_KeyUpDelegate;

		/// <summary>
		/// Notification method called when a character key is pressed while the control has focus.
		/// </summary>
		public _DfpMask_KeyPressEventHandler m_KeyPressDelegate;

		/// <summary>
		/// Notification method called when a key is pressed while the control has focus.
		/// </summary>
		public _DfpMask_KeyDownEventHandler m_KeyDownDelegate;

		/// <summary>
		/// Notification method called when an invalid entry is made.
		/// </summary>
		public _DfpMask_UserErrorEventHandler m_UserErrorDelegate;

		/// <summary>
		/// Notification method called when invalid data is entered in a control.
		/// </summary>
		public _DfpMask_InvalidDataEventHandler m_InvalidDataDelegate;

		/// <summary>
		/// Notification method called when the user double-clicks the control.
		/// </summary>
		public _DfpMask_DblClickEventHandler m_DblClickDelegate;

		/// <summary>
		/// Notification method called when the user clicks the control.
		/// </summary>
		public _DfpMask_ClickEventHandler m_ClickDelegate;

		/// <summary>
		/// Notification method called when a control's edit mode changes.
		/// </summary>
		public _DfpMask_ChangeModeEventHandler m_ChangeModeDelegate;

		/// <summary>
		/// Notification method called when a control's button has been clicked.
		/// </summary>
		public _DfpMask_ButtonHitEventHandler m_ButtonHitDelegate;

		/// <summary>
		/// Notification method called when the selection is advanced.
		/// </summary>
		public _DfpMask_AdvanceEventHandler m_AdvanceDelegate;

		/// <summary>
		/// Notification method called when the content of the control changes.
		/// </summary>
		public _DfpMask_ChangeEventHandler m_ChangeDelegate;
		#endregion

		#region _DfpMask_SinkHelper Member Methods

		internal _DfpMask_SinkHelper()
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
			m_UserErrorDelegate = null;
			m_InvalidDataDelegate = null;
			m_DblClickDelegate = null;
			m_ClickDelegate = null;
			m_ChangeModeDelegate = null;
			m_ButtonHitDelegate = null;
			m_AdvanceDelegate = null;
			m_ChangeDelegate = null;
		}

		public void OLEStartDrag(ref fpDataObject Data,ref int AllowedEffects)
		{
			if(m_OLEStartDragDelegate != null)
				m_OLEStartDragDelegate(ref Data,ref AllowedEffects);
		}

		public void OLESetData(ref fpDataObject Data,ref short DataFormat)
		{
			if(m_OLESetDataDelegate != null)
				m_OLESetDataDelegate(ref Data,ref DataFormat);
		}

		public void OLEGiveFeedback(ref int Effect,ref bool DefaultCursors)
		{
			if(m_OLEGiveFeedbackDelegate != null)
				m_OLEGiveFeedbackDelegate(ref Effect,ref DefaultCursors);
		}

		public void OLEDragOver(ref fpDataObject Data,ref int Effect,ref short Button,
								ref short Shift,ref float X,ref float Y,ref short State)
		{
			if(m_OLEDragOverDelegate != null)
				m_OLEDragOverDelegate(ref Data,ref Effect,ref Button,
										ref Shift,ref X,ref Y,ref State);
		}

		public void OLEDragDrop(ref fpDataObject Data,ref int Effect,ref short Button,
								ref short Shift,ref float X,ref float Y)
		{
			if(m_OLEDragDropDelegate != null)
				m_OLEDragDropDelegate(ref Data,ref Effect,ref Button,
										ref Shift,ref X,ref Y);
		}

		public void OLECompleteDrag(ref int Effect)
		{
			if(m_OLECompleteDragDelegate != null)
				m_OLECompleteDragDelegate(ref Effect);
		}

		public void MouseUp(short Button,short Shift,int X,int Y)
		{
			if(m_MouseUpDelegate != null)
				m_MouseUpDelegate(Button,Shift,X,Y);
		}

		public void MouseMove(short Button,short Shift,int X,int Y)
		{
			if(m_MouseMoveDelegate != null)
				m_MouseMoveDelegate(Button,Shift,X,Y);
		}

		public void MouseDown(short Button,short Shift,int X,int Y)
		{
			if(m_MouseDownDelegate != null)
				m_MouseDownDelegate(Button,Shift,X,Y);
		}

		public void KeyUp(ref short KeyCode,short Shift)
		{
			if(m_KeyUpDelegate != null)
				m_KeyUpDelegate(ref KeyCode,Shift);
		}

		public void KeyPress(ref short KeyAscii)
		{
			if(m_KeyPressDelegate != null)
				m_KeyPressDelegate(ref KeyAscii);
		}

		public void KeyDown(ref short KeyCode,ref short Shift)
		{
			if(m_KeyDownDelegate != null)
				m_KeyDownDelegate(ref KeyCode,ref Shift);
		}

		public void UserError(short Code,ref short Response)
		{
			if(m_UserErrorDelegate != null)
				m_UserErrorDelegate(Code,ref Response);
		}

		public void InvalidData(ref int Response)
		{
			if(m_InvalidDataDelegate != null)
				m_InvalidDataDelegate(ref Response);
		}

		public void DblClick(ref short Cancel)
		{
			if(m_DblClickDelegate != null)
				m_DblClickDelegate(ref Cancel);
		}

		public void Click(ref short Cancel)
		{
			if(m_ClickDelegate != null)
				m_ClickDelegate(ref Cancel);
		}

		public void ChangeMode(ref short NewMode)
		{
			if(m_ChangeModeDelegate != null)
				m_ChangeModeDelegate(ref NewMode);
		}

		public void ButtonHit(ref short Reserved,ref short ID)
		{
			if(m_ButtonHitDelegate != null)
				m_ButtonHitDelegate(ref Reserved,ref ID);
		}

		public void Advance(short Next,ref short Cancel)
		{
			if(m_AdvanceDelegate != null)
				m_AdvanceDelegate(Next,ref Cancel);
		}

		public void Change()
		{
			if(m_ChangeDelegate != null)
				m_ChangeDelegate();
		}

		#endregion
	}
}
