/*
 * Turns the COM control's connection-point notifications into .NET events, one add/remove accessor
 * pair per event. The object is built on the control's connection-point container, but it does not
 * connect until the first handler is added. At that point Init looks up the connection point and
 * creates the helper list. Each added handler gets its own sink helper, advised separately, and
 * its cookie is kept so the handler can later be unadvised. Removing the handler that empties the
 * list releases the connection point and clears both fields, so a later add starts over through
 * Init. All accessors lock on this instance because they share those two fields.
 */
using System;
using System.Runtime.InteropServices;

namespace EditLib {
internal sealed partial class _DfpDoubleSingle_EventProvider : _DfpDoubleSingle_Event, IDisposable
{
	/// <summary>
	/// Set once, in the constructor. Init queries it every time the connection point has to be
	/// found again, including after the last handler was removed and the link was released.
	/// </summary>
	private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;	
	
	/// <summary>
	/// Holds one sink helper per added handler, in the order they were added. It is null until the
	/// first add and again after the last remove. Its Count at removal time decides whether the
	/// connection point is released.
	/// </summary>
	private System.Collections.ArrayList m_aEventSinkHelpers;

	/// <summary>
	/// A null value means not connected. Every add accessor tests this field to decide whether Init
	/// must run first. Every remove that empties the helper list sets it back to null.
	/// </summary>
	private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

	#region Constructor and initializer

	/// <summary>
	/// The argument is cast straight to the container interface, so an object that does not
	/// implement it fails here with InvalidCastException. No connection point is looked up at this
	/// stage.
	/// </summary>
	public _DfpDoubleSingle_EventProvider(object pContainer)
	{
		m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) pContainer;
	}

	/// <summary>
	/// Called only from add accessors, while the instance lock is held. It finds the connection
	/// point for one fixed outgoing interface and starts an empty helper list. A second call after
	/// a full release therefore rebuilds both fields from the container kept since construction.
	/// </summary>
	private void Init()
	{
		System.Runtime.InteropServices.UCOMIConnectionPoint m_pCPOutUnknownGen = null;

		// The sixteen bytes form the interface identifier passed to FindConnectionPoint.
		// System.Guid(byte[]) requires exactly sixteen bytes.
		System.Guid DfpDoubleSingleGenID=new System.Guid(new byte[] {
			(byte)0x3C,
			(byte)0xD1,
			(byte)0x55,
			(byte)0xDD,
			(byte)0xF7,
			(byte)0xEB,
			(byte)0xD0,
			(byte)0x11,
			(byte)0x88,
			(byte)0x10,
			(byte)0x0,
			(byte)0x0,
			(byte)0xC0,
			(byte)0xE5,
			(byte)0x94,
			(byte)0x8C });

		// The identifier is passed by ref because that is how the interop signature declares it.
		// The found point comes back through the out parameter.
		m_ConnectionPointContainer.FindConnectionPoint(ref DfpDoubleSingleGenID, out m_pCPOutUnknownGen);

		m_ConnectionPoint = (System.Runtime.InteropServices.UCOMIConnectionPoint) m_pCPOutUnknownGen;

		// A new list is created on every Init, so helpers from a connection that was already
		// released never carry over into the new one.
		m_aEventSinkHelpers = new System.Collections.ArrayList();
	}

#endregion

#region _DfpDoubleSingle_Event Members

	/// <summary>
	/// Every event below repeats this accessor pattern. Only the helper field that stores the
	/// delegate and the handler type differ from one event to the next.
	/// </summary>
	public event _DfpDoubleSingle_OLEStartDragEventHandler OLEStartDrag
	{
		add
		{
			// The lock is taken before the try so that the finally block exits only a monitor that
			// was actually entered. Every add and remove on this instance runs one at a time under
			// this lock.
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null connection point means either no handler has ever been added or the last
				// one was removed. Either way the link has to be found again before Advise.
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				// Each handler gets its own helper rather than sharing one sink. So three handlers
				// on this event lead to three separate Advise calls and three cookies.
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				// Advise runs before the helper is stored. If it throws, nothing is added to the
				// list, and the finally block still releases the lock.
				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				// The cookie is the only key Unadvise accepts later. Without it this helper's
				// connection could not be ended.
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_OLEStartDragDelegate = (_DfpDoubleSingle_OLEStartDragEventHandler) value;
				// The list keeps the helper reachable, and the remove accessors search it to find
				// the cookie.
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			// Uses the same lock as add, so a removal cannot interleave with an Init or an Advise
			// on another thread.
			System.Threading.Monitor.Enter(this);
			try
			{
				// Count is read before anything is removed. The last-handler test below depends on
				// this value from before the removal.
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				// With an empty list the loop is skipped and the call does nothing.
				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// A helper matches only if its slot for this event is non-null and equal
						// to the handler being removed. Helpers created for other events fail the
						// null test and are passed over.
						if(pSinkHelper.m_OLEStartDragDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLEStartDragDelegate).Equals( (System.Delegate) value))
						{
							
							// The helper is taken out of the list first, and its cookie is then
							// read from the local reference to unadvise it.
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Example: the list holds a Click helper and this helper, so
							// nEventSinkCount is 2 and the connection stays. If this helper was
							// alone, the count is 1, and the block releases the connection point.
							if(nEventSinkCount <= 1)
							{
								// Releases the runtime wrapper for the connection point. Nulling
								// both fields afterwards sends the next add back through Init.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							// Only the first matching helper is removed. A handler added twice
							// needs two removals, one for each of its cookies.
							break;
						}

						// The index only advances when there was no match, so no list entry is
						// skipped before the break.
						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_OLESetDataEventHandler OLESetData
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// This add assigns only the OLESetData slot of the new helper. The cookie was
				// already stored just above it.
				pSinkHelper.m_OLESetDataDelegate = (_DfpDoubleSingle_OLESetDataEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// The null test passes over helpers registered for mouse, key or drag
						// events, whose OLESetData slot is empty.
						if(pSinkHelper.m_OLESetDataDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLESetDataDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_OLEGiveFeedbackEventHandler OLEGiveFeedback
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// After a full release, the first handler added to any event, this one included,
				// runs Init again. The connection point is then found anew through the container.
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_OLEGiveFeedbackDelegate = (_DfpDoubleSingle_OLEGiveFeedbackEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_OLEGiveFeedbackDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLEGiveFeedbackDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							// The connection is ended through the connection point, using the
							// cookie that the helper's own Advise returned.
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_OLEDragOverEventHandler OLEDragOver
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				// Each OLEDragOver handler adds one more advised sink. The connection point then
				// keeps one sink per cookie while the handlers remain.
				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_OLEDragOverDelegate = (_DfpDoubleSingle_OLEDragOverEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// Delegate.Equals compares target and method, and for multicast delegates
						// it compares the invocation list. So a separately created delegate for
						// the same instance method still matches here.
						if(pSinkHelper.m_OLEDragOverDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLEDragOverDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_OLEDragDropEventHandler OLEDragDrop
	{
		add
		{
			// The same enter-then-try shape as the other accessors. Exit in the finally block runs
			// even if Init or Advise throws.
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_OLEDragDropDelegate = (_DfpDoubleSingle_OLEDragDropEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_OLEDragDropDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLEDragDropDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Example: three helpers in total and this OLEDragDrop one removed, so
							// the count is 3 and the link stays for the other two. The link is
							// released only when the count read above was 1.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_OLECompleteDragEventHandler OLECompleteDrag
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// This stores the handler for OLECompleteDrag. The helper already carries the
				// cookie it will need for Unadvise.
				pSinkHelper.m_OLECompleteDragDelegate = (_DfpDoubleSingle_OLECompleteDragEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_OLECompleteDragDelegate != null &&
							((System.Delegate) pSinkHelper.m_OLECompleteDragDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							// The helper has already left the list, but the local variable still
							// holds it. That is what lets its cookie be read here.
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_MouseUpEventHandler MouseUp
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The value already has the handler type of the event, so this cast only restates
				// the type for the field assignment.
				pSinkHelper.m_MouseUpDelegate = (_DfpDoubleSingle_MouseUpEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_MouseUpDelegate != null &&
							((System.Delegate) pSinkHelper.m_MouseUpDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// This test looks at the helper count for every event together, not
							// just MouseUp handlers. A remaining MouseMove handler keeps the link
							// alive.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_MouseMoveEventHandler MouseMove
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// Like every other add, this one does not look for an existing equal handler.
				// Adding the same MouseMove delegate twice creates two helpers.
				pSinkHelper.m_MouseMoveDelegate = (_DfpDoubleSingle_MouseMoveEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_MouseMoveDelegate != null &&
							((System.Delegate) pSinkHelper.m_MouseMoveDelegate).Equals( (System.Delegate) value))
						{
							
							// The do-while visits indexes 0 through nEventSinkCount - 1 and stops
							// at the first match. A handler that was never added leaves the list
							// unchanged.
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_MouseDownEventHandler MouseDown
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// Assigning the delegate after Advise leaves this slot briefly empty on an advised
				// helper. That happens while the instance lock is still held.
				pSinkHelper.m_MouseDownDelegate = (_DfpDoubleSingle_MouseDownEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_MouseDownDelegate != null &&
							((System.Delegate) pSinkHelper.m_MouseDownDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Example: two MouseDown helpers, A then B, and removing B. Index 0
							// fails the equality test, index 1 matches, B is removed and
							// unadvised, and the count of 2 keeps the connection.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_KeyUpEventHandler KeyUp
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The KeyUp handler goes into the helper's own slot, so the remove accessor below
				// can find it by equality.
				pSinkHelper.m_KeyUpDelegate = (_DfpDoubleSingle_KeyUpEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// KeyUp removal matches on the KeyUp slot only. Two helpers holding the
						// same delegate under different events never match each other.
						if(pSinkHelper.m_KeyUpDelegate != null &&
							((System.Delegate) pSinkHelper.m_KeyUpDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_KeyPressEventHandler KeyPress
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The KeyPress slot is filled once per helper. A second KeyPress handler gets a
				// separate helper instead of replacing this one.
				pSinkHelper.m_KeyPressDelegate = (_DfpDoubleSingle_KeyPressEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_KeyPressDelegate != null &&
							((System.Delegate) pSinkHelper.m_KeyPressDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// When the last KeyPress helper is also the last helper overall, the
							// release below also drops the list. The next add then creates a fresh
							// one in Init.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_KeyDownEventHandler KeyDown
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The KeyDown handler is stored after the cookie, the same order used by every add
				// in this class.
				pSinkHelper.m_KeyDownDelegate = (_DfpDoubleSingle_KeyDownEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// A helper whose KeyDown slot holds a different delegate is skipped, and
						// the scan moves to the next index.
						if(pSinkHelper.m_KeyDownDelegate != null &&
							((System.Delegate) pSinkHelper.m_KeyDownDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_UserErrorEventHandler UserError
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The UserError handler is kept in the helper so the notification reaching this
				// sink can be routed to it.
				pSinkHelper.m_UserErrorDelegate = (_DfpDoubleSingle_UserErrorEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_UserErrorDelegate != null &&
							((System.Delegate) pSinkHelper.m_UserErrorDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// The count taken before RemoveAt is compared with 1 here. Comparing
							// it with 0 would never be true at this point, because a match means
							// the list was not empty.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_InvalidDataEventHandler InvalidData
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The InvalidData handler is stored in its slot after Advise has returned a cookie
				// for this helper.
				pSinkHelper.m_InvalidDataDelegate = (_DfpDoubleSingle_InvalidDataEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// A null handler value never matches here, because a helper's slot must be
						// non-null to be compared at all.
						if(pSinkHelper.m_InvalidDataDelegate != null &&
							((System.Delegate) pSinkHelper.m_InvalidDataDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_DblClickEventHandler DblClick
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// Each DblClick subscription adds exactly one entry to the shared list, whatever
				// handlers are already present.
				pSinkHelper.m_DblClickDelegate = (_DfpDoubleSingle_DblClickEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_DblClickDelegate != null &&
							((System.Delegate) pSinkHelper.m_DblClickDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							// The DblClick connection is undone with the cookie this helper kept,
							// before any decision about releasing the point itself.
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_ClickEventHandler Click
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The Click handler slot is assigned, and the helper then joins the list under the
				// same lock.
				pSinkHelper.m_ClickDelegate = (_DfpDoubleSingle_ClickEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_ClickDelegate != null &&
							((System.Delegate) pSinkHelper.m_ClickDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Example: Click is the only handler, so the count is 1. After
							// Unadvise the connection point is released, and both fields return to
							// the state they had before the first add.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_ChangeModeEventHandler ChangeMode
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The ChangeMode handler goes into its own slot. Other events' slots on this
				// helper are not assigned by this accessor.
				pSinkHelper.m_ChangeModeDelegate = (_DfpDoubleSingle_ChangeModeEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						// A match requires a non-null ChangeMode slot, so helpers advised for any
						// other event are passed over during the scan.
						if(pSinkHelper.m_ChangeModeDelegate != null &&
							((System.Delegate) pSinkHelper.m_ChangeModeDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_ButtonHitEventHandler ButtonHit
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// Every ButtonHit handler gets its own cookie, so removing one handler unadvises
				// only that handler's sink.
				pSinkHelper.m_ButtonHitDelegate = (_DfpDoubleSingle_ButtonHitEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_ButtonHitDelegate != null &&
							((System.Delegate) pSinkHelper.m_ButtonHitDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Other handlers still in the list keep the connection point alive
							// after this ButtonHit removal.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_AdvanceEventHandler Advance
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The Advance handler is stored, and then the list takes the helper so that a
				// later remove can find its cookie.
				pSinkHelper.m_AdvanceDelegate = (_DfpDoubleSingle_AdvanceEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_AdvanceDelegate != null &&
							((System.Delegate) pSinkHelper.m_AdvanceDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							if(nEventSinkCount <= 1)
							{
								// The connection point is released only inside a matching branch.
								// A removal that finds no match leaves the connection untouched.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	public event _DfpDoubleSingle_ChangeEventHandler Change
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ConnectionPoint == null)
				{
					Init();
				}
				
				int nCookie;
				_DfpDoubleSingle_SinkHelper pSinkHelper = new _DfpDoubleSingle_SinkHelper();

				m_ConnectionPoint.Advise(pSinkHelper, out nCookie);

				pSinkHelper.m_dwCookie = nCookie;
				// The Change handler is assigned last, after the cookie, as in every add accessor
				// in this class.
				pSinkHelper.m_ChangeDelegate = (_DfpDoubleSingle_ChangeEventHandler) value;
				m_aEventSinkHelpers.Add(pSinkHelper);

				pSinkHelper = null;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		remove
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int i = 0;

				if( 0 < nEventSinkCount )
				{
					do
					{
						_DfpDoubleSingle_SinkHelper pSinkHelper = (_DfpDoubleSingle_SinkHelper) m_aEventSinkHelpers[i];
						
						if(pSinkHelper.m_ChangeDelegate != null &&
							((System.Delegate) pSinkHelper.m_ChangeDelegate).Equals( (System.Delegate) value))
						{
							
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);

							// Change is the last event in the class. It follows the same rule: the
							// connection is released only when the list held exactly one helper
							// before this removal.
							if(nEventSinkCount <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}

							break;
						}

						++i;
					}
					while(i < nEventSinkCount);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

#endregion

#region IDisposable Members

	/// <summary>
	/// Hands teardown to Finalize. GC.SuppressFinalize then stops the runtime from calling the
	/// finalizer again for this object.
	/// </summary>
	public void Dispose()
	{
		typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
		GC.SuppressFinalize(this);
	}

#endregion
}
}
