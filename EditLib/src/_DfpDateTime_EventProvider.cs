/*
 * Turns notifications that a COM control raises through a connection point into .NET events,
 * giving every subscription its own sink helper. The constructor only stores the control as a
 * connection-point container. Init finds the connection point lazily, on the first add of any
 * event, and creates the list of helpers. Each add advises a new helper and records its cookie and
 * delegate on it. Each remove finds the first helper holding an equal delegate and unadvises it by
 * cookie; if that was the last helper, it releases the connection point and drops the list so the
 * next add starts over. All accessors lock on the provider instance, so the list and the
 * connection point change for one caller at a time.
 */
#pragma warning disable 1591

namespace EditLib {


using System.Runtime.InteropServices;

/// <summary>
/// Class _DfpDateTime_EventProvider.
/// </summary>
internal sealed partial class _DfpDateTime_EventProvider : _DfpDateTime_Event, System.IDisposable
{
	/// <summary>
	/// Set once by the constructor from the control object and read only by Init to look up the
	/// connection point; nothing in this class releases it.
	/// </summary>
	private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
	/// <summary>
	/// Holds one sink helper per live subscription, in subscription order, across all event kinds.
	/// It is null until the first add and null again after the last remove, so it is created and
	/// cleared together with m_ConnectionPoint.
	/// </summary>
	private System.Collections.ArrayList m_aEventSinkHelpers;
	/// <summary>
	/// Null means no subscription is live. Every add tests it to decide whether Init must run, and
	/// the last remove releases it and sets it back to null.
	/// </summary>
	private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;


	/// <summary>
	/// Called only from add accessors, while the instance lock is held and only when
	/// m_ConnectionPoint is null. The lookup therefore happens once per run of subscriptions, not
	/// once per add.
	/// </summary>
	private void Init()
	{
		System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
		// These 16 bytes form the ID of the outgoing interface to connect to. Sink helpers are
		// later passed to Advise on the point found with this ID, so the ID has to match the
		// interface those helpers answer to.
		System.Guid tmpGuid = new System.Guid(new byte[] {
			(byte)0x39, (byte)0xd1, (byte)0x55, (byte)0xdd, (byte)0xf7, (byte)0xeb, (byte)0xd0, (byte)0x11,
			(byte)136, (byte)16, (byte)0x00, (byte)0x00, (byte)0xc0, (byte)0xe5, (byte)0x94, (byte)0x8c });
		// If this call throws, m_ConnectionPoint has not yet been assigned and no list has been
		// made. The add fails, and the next add runs Init again from the start.
		this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out pCP);
		this.m_ConnectionPoint = (System.Runtime.InteropServices.UCOMIConnectionPoint)pCP;
		// A fresh list is made every time Init runs, because the last remove sets the old list to
		// null.
		m_aEventSinkHelpers = new System.Collections.ArrayList();
	}


	/// <summary>
	/// Each add creates a separate helper with its own cookie. Adding the same handler twice
	/// therefore advises the control twice and needs two removes to undo.
	/// </summary>
	public event _DfpDateTime_OLEStartDragEventHandler OLEStartDrag
	{
		add
		{
			// Every add and remove of every event locks on this same instance, because they all
			// share the one list and connection point. The finally block releases the lock even
			// when Init or Advise throws.
			System.Threading.Monitor.Enter(this);
			try
			{
				// The first subscription to any event connects here, and so does the first one
				// after the last subscription was removed; later adds reuse the existing
				// connection point.
				if (this.m_ConnectionPoint == null)  Init();
				// Only m_OLEStartDragDelegate is set on this helper, so it carries this one
				// handler and no other event's handler.
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				// Advise registers the helper with the control and returns the cookie that
				// Unadvise needs later. If Advise throws, the helper is never stored, so the list
				// holds only helpers that were actually advised.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				// The cookie is kept on the helper so that remove can disconnect exactly this
				// subscription and no other.
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLEStartDragDelegate = value;
				// The helper is added to the list last, so the list count always equals the number
				// of advised helpers that remove later relies on.
				m_aEventSinkHelpers.Add(sinkHelper);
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
				// The count is taken before anything is removed, and it decides the teardown. For
				// example, with a Click helper at index 0 and this helper at index 1, numListeners
				// is 2. Index 0 is skipped because its m_OLEStartDragDelegate is null, index 1
				// matches and is unadvised, and the connection stays open for the Click handler.
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				// If no helper matches, the loop simply ends, and neither the list nor the
				// connection changes.
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					// Helpers made for other events have null in this field and are skipped.
					// Delegate Equals compares target and method, so a handler newly built from
					// the same method and object still matches.
					if (sinkHelper.m_OLEStartDragDelegate != null && sinkHelper.m_OLEStartDragDelegate.Equals(value))
					{
						// The loop breaks right after this removal, so the indexes that shift down
						// are never read in this pass.
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						// numListeners still holds the count from before RemoveAt. A value of 1
						// means the list is now empty: the helper just removed was the only
						// subscription of any kind.
						if (numListeners == 1)
						{
							// Releasing the connection point and nulling both fields returns the
							// provider to its starting state. The next add then runs Init and
							// makes a new list.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						// Only the first matching helper is removed, so one remove undoes exactly
						// one add, even when the same handler was added several times.
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Follows the same pattern, with the handler kept in m_OLESetDataDelegate. A remove matches
	/// only helpers whose m_OLESetDataDelegate equals the given handler.
	/// </summary>
	public event _DfpDateTime_OLESetDataEventHandler OLESetData
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				// Each helper is advised separately, so the control holds one advise per helper,
				// and the count of advises grows with every subscription of any kind.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLESetDataDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_OLESetDataDelegate != null && sinkHelper.m_OLESetDataDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_OLEGiveFeedbackDelegate. Removing a handler that was never added walks the
	/// whole list, finds no equal delegate, and leaves both the list and the connection unchanged.
	/// </summary>
	public event _DfpDateTime_OLEGiveFeedbackEventHandler OLEGiveFeedback
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLEGiveFeedbackDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_OLEGiveFeedbackDelegate != null && sinkHelper.m_OLEGiveFeedbackDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_OLEDragOverDelegate. When other events already have subscribers,
	/// m_ConnectionPoint is set, so this add skips Init and only appends another advised helper.
	/// </summary>
	public event _DfpDateTime_OLEDragOverEventHandler OLEDragOver
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLEDragOverDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_OLEDragOverDelegate != null && sinkHelper.m_OLEDragOverDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_OLEDragDropDelegate. If this is the only subscription left when it is
	/// removed, the connection point is released, even though other events may have had subscribers
	/// earlier.
	/// </summary>
	public event _DfpDateTime_OLEDragDropEventHandler OLEDragDrop
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLEDragDropDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_OLEDragDropDelegate != null && sinkHelper.m_OLEDragDropDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_OLECompleteDragDelegate. Its remove unadvises with the cookie stored on
	/// the matching helper, never with a cookie taken from another helper.
	/// </summary>
	public event _DfpDateTime_OLECompleteDragEventHandler OLECompleteDrag
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLECompleteDragDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_OLECompleteDragDelegate != null && sinkHelper.m_OLECompleteDragDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_MouseUpDelegate. Subscriptions to different events are independent
	/// helpers, so removing MouseUp leaves MouseDown and MouseMove helpers advised.
	/// </summary>
	public event _DfpDateTime_MouseUpEventHandler MouseUp
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_MouseUpDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_MouseUpDelegate != null && sinkHelper.m_MouseUpDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_MouseMoveDelegate. Like every event here, it takes one helper and one
	/// advise per add.
	/// </summary>
	public event _DfpDateTime_MouseMoveEventHandler MouseMove
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_MouseMoveDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_MouseMoveDelegate != null && sinkHelper.m_MouseMoveDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_MouseDownDelegate. The lock is held across Advise, so another thread
	/// adding or removing any event waits until this helper is stored.
	/// </summary>
	public event _DfpDateTime_MouseDownEventHandler MouseDown
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_MouseDownDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_MouseDownDelegate != null && sinkHelper.m_MouseDownDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_KeyUpDelegate. A remove compares only this field, so a helper made by
	/// KeyDown or KeyPress is never taken for a KeyUp match.
	/// </summary>
	public event _DfpDateTime_KeyUpEventHandler KeyUp
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_KeyUpDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_KeyUpDelegate != null && sinkHelper.m_KeyUpDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_KeyPressDelegate. The cookie is copied onto the helper before the helper
	/// is listed, so every listed helper already carries the cookie its remove will need.
	/// </summary>
	public event _DfpDateTime_KeyPressEventHandler KeyPress
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_KeyPressDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_KeyPressDelegate != null && sinkHelper.m_KeyPressDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_KeyDownDelegate. Removing it as the last subscription nulls the list as
	/// well as the connection point.
	/// </summary>
	public event _DfpDateTime_KeyDownEventHandler KeyDown
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_KeyDownDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_KeyDownDelegate != null && sinkHelper.m_KeyDownDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_PopUpCloseDelegate. It is a separate subscription from PopUp, so each
	/// needs its own add and remove.
	/// </summary>
	public event _DfpDateTime_PopUpCloseEventHandler PopUpClose
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_PopUpCloseDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_PopUpCloseDelegate != null && sinkHelper.m_PopUpCloseDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_PopUpDelegate. Its add runs Init only when no subscription of any event is
	/// live.
	/// </summary>
	public event _DfpDateTime_PopUpEventHandler PopUp
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_PopUpDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_PopUpDelegate != null && sinkHelper.m_PopUpDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_UserErrorDelegate. A remove scans helpers in subscription order, so with
	/// duplicates the earliest matching add is the one undone.
	/// </summary>
	public event _DfpDateTime_UserErrorEventHandler UserError
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_UserErrorDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_UserErrorDelegate != null && sinkHelper.m_UserErrorDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_InvalidDataDelegate. It follows the same lock, advise and list steps as
	/// the other events, and its remove uses the same last-one teardown.
	/// </summary>
	public event _DfpDateTime_InvalidDataEventHandler InvalidData
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_InvalidDataDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_InvalidDataDelegate != null && sinkHelper.m_InvalidDataDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_DblClickDelegate. It is independent of Click: subscribing to both makes
	/// two helpers and two advises.
	/// </summary>
	public event _DfpDateTime_DblClickEventHandler DblClick
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DblClickDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_DblClickDelegate != null && sinkHelper.m_DblClickDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_ClickDelegate. A remove that matches while other helpers remain only
	/// unadvises this cookie and keeps the connection point.
	/// </summary>
	public event _DfpDateTime_ClickEventHandler Click
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ClickDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_ClickDelegate != null && sinkHelper.m_ClickDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_ChangeModeDelegate. Its teardown check uses the count taken before
	/// removal, like every remove here.
	/// </summary>
	public event _DfpDateTime_ChangeModeEventHandler ChangeMode
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ChangeModeDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_ChangeModeDelegate != null && sinkHelper.m_ChangeModeDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_ButtonHitDelegate. Each add stores exactly one delegate per helper, so a
	/// helper's event kind is the one field that is set on it.
	/// </summary>
	public event _DfpDateTime_ButtonHitEventHandler ButtonHit
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ButtonHitDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_ButtonHitDelegate != null && sinkHelper.m_ButtonHitDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_AdvanceDelegate. When this add is the first subscription, the connection
	/// point is looked up before Advise is called.
	/// </summary>
	public event _DfpDateTime_AdvanceEventHandler Advance
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_AdvanceDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_AdvanceDelegate != null && sinkHelper.m_AdvanceDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	/// <summary>
	/// Handler kept in m_ChangeDelegate. It is separate from ChangeMode, and each keeps its own
	/// helpers in the shared list.
	/// </summary>
	public event _DfpDateTime_ChangeEventHandler Change
	{
		add
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)  Init();
				_DfpDateTime_SinkHelper sinkHelper = new _DfpDateTime_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ChangeDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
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
				int numListeners = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
				for (int i = 0; i < numListeners; i++)
				{
					_DfpDateTime_SinkHelper sinkHelper = (_DfpDateTime_SinkHelper) m_aEventSinkHelpers[i];
					if (sinkHelper.m_ChangeDelegate != null && sinkHelper.m_ChangeDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (numListeners == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}



	/// <summary>
	/// Only stores the control; no connection point is looked up until the first add. The cast
	/// throws InvalidCastException if the object does not support the container interface.
	/// </summary>
	public _DfpDateTime_EventProvider(object container)
	{
		m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
	}

	/// <summary>
	/// Runs Finalize directly, then tells the runtime not to run the finalizer for this object, so
	/// that cleanup is not run a second time when the object is collected.
	/// </summary>
	public void Dispose()
	{
		typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
		System.GC.SuppressFinalize(this);
	}
}

}
