/*
 * Bridges managed delegates to the currency control's COM event source through the
 * connection-point protocol. The constructor only keeps the control's connection-point container.
 * The first add_ call looks up the event connection point and creates the sink list. Each add_
 * call then advises a fresh sink helper that holds one delegate and the cookie it was given. Each
 * remove_ call searches that single shared list for the first helper whose delegate for the same
 * event equals the handler, unadvises it, and, if it was the only helper left, releases the
 * connection point and drops the list so that the next add_ starts over. Every add_ and remove_
 * runs under a lock on the provider instance.
 */
namespace EditLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	
	/// <summary>
	///		ConnectionPoint Helper for Event _DfpCurrency_Event defined in Coclass DfpCurrency
	/// </summary>
	internal sealed partial class _DfpCurrency_EventProvider: _DfpCurrency_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and never cleared here; Init asks it for the connection
		/// point each time the connection has been torn down.
		/// </summary>
		UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One sink helper per successful add_ call, whatever the event, so its Count is the total
		/// number of live subscriptions across all events. It is null before the first add_ and
		/// again after the last remove_.
		/// </summary>
		ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no connection is open. Every add_ tests this field to decide whether Init
		/// must run first, and the last remove_ resets it to null.
		/// </summary>
		UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Opens the connection lazily. It runs only from an add_ method while the provider lock is
		/// held and m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			// Interface id of the event interface the sink helpers implement, written out as its
			// sixteen raw bytes; the container matches connection points by this id.
			Guid tmpIID = new Guid(new Byte[] {64,209,85,221,247,235,208,17,136,16,0,0,192,229,148,140});
			// Asks the control for its connection point for that event interface. If the control
			// has none, this call fails and the add_ that triggered it fails without advising
			// anything.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = (UCOMIConnectionPoint) tmpConnectionPoint;
			

			// A fresh list on every Init, so helpers from an earlier, already released connection
			// are never mixed with the new one.
			m_aEventSinkHelpers = new ArrayList();

		}
		
		/// <summary>
		/// Subscribes one OLEStartDrag handler by advising its own sink helper. Adding the same
		/// handler twice advises two helpers with two cookies, and the control then calls it twice
		/// per event.
		/// </summary>
		public void add_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler)
		{
			
			// Serializes every add_ and remove_ on this provider, so the null test, Init and the
			// list changes cannot interleave between threads.
			System.Threading.Monitor.Enter(this);
			try
			{
				// True on the very first subscription and again after the last handler of any
				// event was removed.
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				// Each subscription gets its own helper, so a cookie always maps to exactly one
				// delegate and can be unadvised on its own.
				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				// The control keeps this helper as an event sink from here on and returns a cookie
				// that identifies the connection. If Advise throws, the helper is never added to
				// the list, and m_ConnectionPoint stays open for later calls.
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				// Unadvise in the matching remove_ needs this cookie. Without it the sink could
				// not be detached.
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLEStartDragDelegate = handler;
				// Only a successfully advised helper reaches the list, so list entries and live
				// connections stay one to one.
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				// Runs on every path, including a failing Init or Advise, so the lock is never
				// left held.
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Unsubscribes one OLEStartDrag handler. The match uses delegate equality, meaning the
		/// same target and method, not the same instance, and only the first matching helper is
		/// removed per call. A handler that was never added leaves everything untouched.
		/// </summary>
		public void remove_OLEStartDrag(_DfpCurrency_OLEStartDragEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				// Count is read before anything is removed, so a value of 1 means the helper about
				// to be removed is the only subscription left for any event.
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				// Scanning by index is safe even though RemoveAt shifts later entries, because the
				// loop breaks right after the first removal.
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					// Only this event's delegate field is tested. A helper made by another event's
					// add_ leaves that field null and is skipped. For example, with a Click helper
					// at index 0 and this event's helper at index 1, index 0 is passed over and
					// index 1 matches.
					if (tmpSinkHelper.m_OLEStartDragDelegate != null && tmpSinkHelper.m_OLEStartDragDelegate.Equals(handler))
					{
						// The helper leaves the list before Unadvise. If Unadvise throws, the
						// helper is already gone from the list and no later remove_ can find it.
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						// Detaches exactly the sink this helper was advised with, using the cookie
						// saved by add_.
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						// Example: with three helpers, tmpCount is 3 and removing one leaves two,
						// so the connection stays open. With one helper, tmpCount is 1 and this
						// branch runs.
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							// Nulling the field makes the next add_ call Init again and reconnect,
							// instead of using a released object.
							m_ConnectionPoint = null;
							// The list is rebuilt by that same Init.
							m_aEventSinkHelpers = null;
							
						}
						// Stops after one match, which is what keeps the index loop valid and
						// removes one subscription per call.
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes an OLESetData handler through its own advised helper, which is stored in the
		/// same shared list as every other event's helpers.
		/// </summary>
		public void add_OLESetData(_DfpCurrency_OLESetDataEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLESetDataDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removes the first helper whose OLESetData delegate equals the handler and unadvises its
		/// cookie. It closes the connection only when that helper was the last one in the shared
		/// list.
		/// </summary>
		public void remove_OLESetData(_DfpCurrency_OLESetDataEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_OLESetDataDelegate != null && tmpSinkHelper.m_OLESetDataDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an OLEGiveFeedback handler. If this is the first handler since the connection
		/// was released, Init reconnects before Advise.
		/// </summary>
		public void add_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLEGiveFeedbackDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one OLEGiveFeedback subscription. Example: handlers A and B were added for this
		/// event, so tmpCount is 2. Removing B skips index 0, because A does not equal B, matches
		/// index 1, unadvises it and leaves the connection open for A.
		/// </summary>
		public void remove_OLEGiveFeedback(_DfpCurrency_OLEGiveFeedbackEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_OLEGiveFeedbackDelegate != null && tmpSinkHelper.m_OLEGiveFeedbackDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an OLEDragOver handler with a new helper and a new cookie each time, even
		/// when the same handler is already attached.
		/// </summary>
		public void add_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLEDragOverDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first OLEDragOver helper that equals the handler. If the same handler was
		/// added twice, one call removes only the earlier entry, and the control keeps raising the
		/// event to the later one until this is called again.
		/// </summary>
		public void remove_OLEDragOver(_DfpCurrency_OLEDragOverEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_OLEDragOverDelegate != null && tmpSinkHelper.m_OLEDragOverDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an OLEDragDrop handler. The helper's cookie is stored before it joins the
		/// list, so every listed helper can be unadvised.
		/// </summary>
		public void add_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLEDragDropDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one OLEDragDrop subscription. When it is the only helper left, the connection
		/// point is released and both fields go back to null.
		/// </summary>
		public void remove_OLEDragDrop(_DfpCurrency_OLEDragDropEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_OLEDragDropDelegate != null && tmpSinkHelper.m_OLEDragDropDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an OLECompleteDrag handler under the provider lock, opening the connection
		/// first if no other subscription holds it.
		/// </summary>
		public void add_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_OLECompleteDragDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one OLECompleteDrag subscription. The teardown test counts every event's
		/// helpers, so a remaining handler for any other event keeps the connection open.
		/// </summary>
		public void remove_OLECompleteDrag(_DfpCurrency_OLECompleteDragEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_OLECompleteDragDelegate != null && tmpSinkHelper.m_OLECompleteDragDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a MouseUp handler. After it returns, the control sends events to the advised
		/// helper, which holds this delegate.
		/// </summary>
		public void add_MouseUp(_DfpCurrency_MouseUpEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first MouseUp helper whose delegate equals the handler. Helpers for other
		/// events are skipped, because their MouseUp field is null.
		/// </summary>
		public void remove_MouseUp(_DfpCurrency_MouseUpEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_MouseUpDelegate != null && tmpSinkHelper.m_MouseUpDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a MouseMove handler with its own helper and cookie in the shared list.
		/// </summary>
		public void add_MouseMove(_DfpCurrency_MouseMoveEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one MouseMove subscription. Example: if MouseMove and KeyUp each have one
		/// helper, tmpCount is 2, so removing MouseMove keeps the connection for KeyUp.
		/// </summary>
		public void remove_MouseMove(_DfpCurrency_MouseMoveEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_MouseMoveDelegate != null && tmpSinkHelper.m_MouseMoveDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a MouseDown handler, reconnecting through Init when the previous connection
		/// was released.
		/// </summary>
		public void add_MouseDown(_DfpCurrency_MouseDownEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first MouseDown helper equal to the handler and unadvises it by its own
		/// cookie, leaving other helpers advised.
		/// </summary>
		public void remove_MouseDown(_DfpCurrency_MouseDownEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_MouseDownDelegate != null && tmpSinkHelper.m_MouseDownDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a KeyUp handler. A failure in Init or Advise propagates to the caller, and
		/// the lock is released by the finally block.
		/// </summary>
		public void add_KeyUp(_DfpCurrency_KeyUpEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_KeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one KeyUp subscription. It does nothing when no helper's KeyUp delegate equals
		/// the handler.
		/// </summary>
		public void remove_KeyUp(_DfpCurrency_KeyUpEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_KeyUpDelegate != null && tmpSinkHelper.m_KeyUpDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a KeyPress handler by advising a new helper and recording its cookie and
		/// delegate.
		/// </summary>
		public void add_KeyPress(_DfpCurrency_KeyPressEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_KeyPressDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first matching KeyPress helper. If it was the only helper in the list, the
		/// COM connection point is released as well.
		/// </summary>
		public void remove_KeyPress(_DfpCurrency_KeyPressEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_KeyPressDelegate != null && tmpSinkHelper.m_KeyPressDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a KeyDown handler under the same lock that remove_ uses, so a concurrent
		/// last-handler teardown cannot run halfway through this add.
		/// </summary>
		public void add_KeyDown(_DfpCurrency_KeyDownEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_KeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one KeyDown subscription. The list shrinks by exactly one entry when a match is
		/// found.
		/// </summary>
		public void remove_KeyDown(_DfpCurrency_KeyDownEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_KeyDownDelegate != null && tmpSinkHelper.m_KeyDownDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a UserError handler, stored in the m_UserErrorDelegate field of a helper that
		/// serves only this subscription.
		/// </summary>
		public void add_UserError(_DfpCurrency_UserErrorEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_UserErrorDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first UserError helper whose delegate equals the handler. Its cookie tells
		/// the control which sink to drop.
		/// </summary>
		public void remove_UserError(_DfpCurrency_UserErrorEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_UserErrorDelegate != null && tmpSinkHelper.m_UserErrorDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an InvalidData handler. Each call adds one list entry and one live
		/// connection.
		/// </summary>
		public void add_InvalidData(_DfpCurrency_InvalidDataEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_InvalidDataDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one InvalidData subscription. Matching stops at the first equal delegate, so
		/// duplicates take one call each.
		/// </summary>
		public void remove_InvalidData(_DfpCurrency_InvalidDataEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_InvalidDataDelegate != null && tmpSinkHelper.m_InvalidDataDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a DblClick handler, opening the connection first when none is open.
		/// </summary>
		public void add_DblClick(_DfpCurrency_DblClickEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_DblClickDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first DblClick helper equal to the handler. When this empties the shared
		/// list, the connection point is released.
		/// </summary>
		public void remove_DblClick(_DfpCurrency_DblClickEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_DblClickDelegate != null && tmpSinkHelper.m_DblClickDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a Click handler with its own helper. Registering the handler twice makes the
		/// control raise Click to it twice.
		/// </summary>
		public void add_Click(_DfpCurrency_ClickEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one Click subscription. Example: Click added twice gives two helpers. The first
		/// call removes index 0 and tmpCount is 2, so nothing is released. The second call finds
		/// the remaining one with tmpCount 1 and tears the connection down.
		/// </summary>
		public void remove_Click(_DfpCurrency_ClickEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_ClickDelegate != null && tmpSinkHelper.m_ClickDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a ChangeMode handler through a freshly advised helper kept in the shared
		/// list.
		/// </summary>
		public void add_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ChangeModeDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first ChangeMode helper whose delegate equals the handler and unadvises its
		/// cookie.
		/// </summary>
		public void remove_ChangeMode(_DfpCurrency_ChangeModeEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_ChangeModeDelegate != null && tmpSinkHelper.m_ChangeModeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a ButtonHit handler. The cookie returned by Advise is kept on the helper for
		/// the later remove_.
		/// </summary>
		public void add_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ButtonHitDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one ButtonHit subscription and releases the connection point only when no
		/// helper for any event remains.
		/// </summary>
		public void remove_ButtonHit(_DfpCurrency_ButtonHitEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_ButtonHitDelegate != null && tmpSinkHelper.m_ButtonHitDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes an Advance handler, reconnecting through Init if the last subscription was
		/// removed earlier.
		/// </summary>
		public void add_Advance(_DfpCurrency_AdvanceEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_AdvanceDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches the first Advance helper equal to the handler. Helpers added for other events
		/// are never touched here.
		/// </summary>
		public void remove_Advance(_DfpCurrency_AdvanceEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_AdvanceDelegate != null && tmpSinkHelper.m_AdvanceDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		/// <summary>
		/// Subscribes a Change handler. Like every add_, it leaves the helper in the list only
		/// after Advise succeeds.
		/// </summary>
		public void add_Change(_DfpCurrency_ChangeEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				

				_DfpCurrency_SinkHelper tmpSinkHelper = new _DfpCurrency_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ChangeDelegate = handler;
				m_aEventSinkHelpers.Add(tmpSinkHelper);
				

				return;
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Detaches one Change subscription. If the removed helper was the last one,
		/// Marshal.ReleaseComObject drops the connection point and the next add_ starts again from
		/// Init.
		/// </summary>
		public void remove_Change(_DfpCurrency_ChangeEventHandler handler)
		{
			
			System.Threading.Monitor.Enter(this);
			try
			{
				int tmpCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int sinkHelperIndex = 0 ; sinkHelperIndex < tmpCount ; sinkHelperIndex++)
				{
					_DfpCurrency_SinkHelper tmpSinkHelper = ((_DfpCurrency_SinkHelper) m_aEventSinkHelpers[sinkHelperIndex]);
					if (tmpSinkHelper.m_ChangeDelegate != null && tmpSinkHelper.m_ChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(sinkHelperIndex);
						m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						if (tmpCount == 1)
						{
							// This is the last sink. Time to do some house-keeping
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							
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
		
		/// <param name="container">Connection Point Container object containing IConnectionPoint Object</param>
		public _DfpCurrency_EventProvider(object container)
		{
			// The cast throws InvalidCastException at construction if the object is not a
			// connection-point container. No COM call is made until the first add_.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
		}
		
		public void Dispose()
		{
			// Runs the finalization logic directly on dispose, without waiting for the garbage
			// collector.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			// Keeps the garbage collector from running the finalizer again for this object after
			// Dispose has already done that work.
			GC.SuppressFinalize(this);
		}
	}
}
