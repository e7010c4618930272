/*
 * Bridges managed delegates to the COM events of a masked-input control. The constructor keeps the
 * control's connection point container, and the first add_ call runs Init to look up the event
 * connection point and create the helper list. Each add_ call advises the connection point with a
 * fresh _DfpMask_SinkHelper that carries one delegate and its cookie. Each remove_ call finds the
 * first helper holding an equal delegate, unadvises it by cookie and drops it. All event kinds
 * share one helper list, so the connection point is released only when the total across every
 * event reaches zero, and a later add_ looks it up again. Every add_ and remove_ runs under a lock
 * on this instance.
 */
#pragma warning disable 1591

namespace EditLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _DfpMask_EventProvider : _DfpMask_Event, IDisposable
    {
        /// <summary>
        /// Container taken from the control in the constructor and kept for the object's whole
        /// lifetime, so Init can look up the connection point again after a cleanup has released
        /// it.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Every sink helper currently advised, for all event kinds together, in the order they
        /// were added. Init creates it, and it is set to null together with m_ConnectionPoint when
        /// the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null before the first add_ call and again after the last helper is removed; every add_
        /// method tests it to decide whether Init must run first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the control's event interface and starts a new, empty
        /// helper list. It is called only from the add_ methods, under the lock, while
        /// m_ConnectionPoint is null.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pTempConnectionPoint = null;

            // Identifier of the outgoing event interface, given as its 16 raw bytes;
            // FindConnectionPoint is keyed by this value.
            Guid eventsGuid = new Guid(new byte[] {
                    0x52,
                    0xf0,
                    0x40,
                    0x9c,
                    0x27,
                    13,
                    210,
                    0x11,
                    0x88,
                    0x10,
                    0,
                    0,
                    0xc0,
                    0xe5,
                    0x94,
                    140
                });
            // The result comes back through the out parameter. If the container rejects the
            // identifier, the failing COM call raises an exception before either field is
            // assigned, so m_ConnectionPoint stays null and the calling add_ method adds nothing.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out pTempConnectionPoint);

            m_ConnectionPoint = (UCOMIConnectionPoint)pTempConnectionPoint;
            // This replaces the list. Init runs only while m_ConnectionPoint is null, and in every
            // such state the previous list was never created or was already set to null by a
            // cleanup, so no advised helper is lost here.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Stores the container only. No COM connection is made until the first subscription, so an
        /// instance that never gets a handler never holds a connection point.
        /// </summary>
        public _DfpMask_EventProvider(object ConnectionPointContainerObject)
        {
            // Casting a COM object to this interface queries it for the container interface, and
            // the cast throws InvalidCastException if the object does not support it.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainerObject;
        }

        /// <summary>
        /// Subscribes one OLEStartDrag delegate: it makes sure the connection point exists, advises
        /// a new sink helper and records it. Each call makes its own helper and cookie, so adding
        /// the same delegate twice gives two advised helpers, and it takes two removals to undo.
        /// </summary>
        public void add_OLEStartDrag(_DfpMask_OLEStartDragEventHandler EventSink)
        {
            // Locking this instance serializes every add_ and remove_ method, so Init, Advise and
            // the list updates never interleave. Exit sits in finally, which releases the lock
            // even when a COM call throws.
            Monitor.Enter(this);
            try
            {
                // Lazy setup. This is true on the very first subscription, and again after the
                // last sink of any event kind was removed.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                // One helper per subscription. Only the delegate field for this event is set and
                // the others stay null, which is what lets the remove_ methods of other events
                // skip this helper.
                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Advise hands the helper to the control as its event sink and returns the cookie
                // that Unadvise needs later. If Advise throws, the helper is never stored.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLEStartDragDelegate = EventSink;

                // The helper is added only after Advise succeeded, so the list holds only helpers
                // the control has accepted.
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper whose OLEStartDrag delegate equals EventSink, scanning in
        /// add order. A delegate with no match leaves the list and the connection point unchanged.
        /// </summary>
        public void remove_OLEStartDrag(_DfpMask_OLEStartDragEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                // The count is taken before any removal. The loop breaks right after RemoveAt, so
                // the shrinking list never causes an out-of-range index, and this value is still
                // the size before removal for the last-sink test.
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // The null check skips helpers created for other events. Delegate equality
                    // compares target and method, so a new delegate that wraps the same method on
                    // the same object still matches.
                    if (SinkHelper.m_OLEStartDragDelegate != null && SinkHelper.m_OLEStartDragDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise uses the cookie stored by the matching add_ call, which
                        // disconnects only this helper; the others keep their connections.
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Example: helpers for Click and KeyUp make the count 2. Removing
                            // Click sees 2, so nothing is released. Removing KeyUp then sees 1,
                            // releases the point and nulls both fields, and the next add_ of any
                            // event runs Init again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only one helper is removed per call; a delegate that was added twice
                        // needs two removals.
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same steps as add_OLEStartDrag but fills only m_OLESetDataDelegate. The
        /// helper shares the single connection point and list with every other event kind.
        /// </summary>
        public void add_OLESetData(_DfpMask_OLESetDataEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                // After a full cleanup this lookup creates a new connection point and a new list;
                // helpers removed earlier are not carried over.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The control chooses the cookie value. This code only stores it and hands it back
                // to Unadvise; it never interprets it.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLESetDataDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Linear scan: with n helpers from mixed events, a removal checks at most n entries and
        /// stops at the first match.
        /// </summary>
        public void remove_OLESetData(_DfpMask_OLESetDataEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers whose m_OLESetDataDelegate is null were added for some other event
                    // and are passed over.
                    if (SinkHelper.m_OLESetDataDelegate != null && SinkHelper.m_OLESetDataDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Disconnects only the helper whose cookie matches; the others keep
                        // receiving events.
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // ReleaseComObject drops the runtime wrapper's reference to the
                            // connection point right away, instead of leaving it held until
                            // garbage collection.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Both fields return to the state they had before the first add_ call,
                            // which is the state the null test in the add_ methods looks for.
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers an OLEGiveFeedback handler. A concurrent remove_ cannot release the connection
        /// point between the null test and Advise, because both methods hold the same lock.
        /// </summary>
        public void add_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // From this point the control can call the helper, and the cookie below identifies
                // this connection.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLEGiveFeedbackDelegate = EventSink;

                // The list grows by exactly one per successful call, whatever the event kind.
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// A delegate registered through a different event's add_ never matches here, even if it is
        /// the same delegate, because only m_OLEGiveFeedbackDelegate is compared.
        /// </summary>
        public void remove_OLEGiveFeedback(_DfpMask_OLEGiveFeedbackEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    if (SinkHelper.m_OLEGiveFeedbackDelegate != null && SinkHelper.m_OLEGiveFeedbackDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The entry has already been removed from the list before Unadvise runs on
                        // its cookie.
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Reached only when this was the sole helper of any kind; with one
                            // other helper still present, the count was 2 and the point stays
                            // advised.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an OLEDragOver delegate through its own helper, so it never shares a cookie
        /// with any other handler.
        /// </summary>
        public void add_OLEDragOver(_DfpMask_OLEDragOverEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Each Advise gives a distinct cookie, so two helpers holding the same delegate
                // can still be disconnected separately.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLEDragOverDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLEDragOver subscription. The count read here covers helpers of every event,
        /// not only OLEDragOver.
        /// </summary>
        public void remove_OLEDragOver(_DfpMask_OLEDragOverEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Example: OLEDragOver handlers A, B and A again are stored at indexes 0, 1
                    // and 2. Removing A matches index 0 first and leaves B and the second A.
                    if (SinkHelper.m_OLEDragOverDelegate != null && SinkHelper.m_OLEDragOverDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // With nEventSinkCount equal to 1, the list is now empty, so nothing
                            // is left to use the connection point.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an OLEDragDrop delegate; the first subscriber of any kind pays for the
        /// connection point lookup.
        /// </summary>
        public void add_OLEDragDrop(_DfpMask_OLEDragDropEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Runs under the lock, so no other add_ or remove_ call can observe the list while
                // this helper is advised but not yet stored.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLEDragDropDelegate = EventSink;

                // The helper's cookie and delegate were both set before it became visible in the
                // shared list.
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLEDragDrop subscription. Only the first equal delegate goes, in the order
        /// the helpers were added.
        /// </summary>
        public void remove_OLEDragDrop(_DfpMask_OLEDragDropEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Equals on a multicast delegate compares the whole invocation list, so a
                    // combined delegate matches only an identical combination.
                    if (SinkHelper.m_OLEDragDropDelegate != null && SinkHelper.m_OLEDragDropDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // The connection point is released here only after Unadvise has run
                            // for the last cookie.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops right after the match; this is also what keeps the loop from
                        // reading past the list that just shrank.
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an OLECompleteDrag delegate, creating the connection point if none exists.
        /// </summary>
        public void add_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The out cookie starts at 0 only to satisfy definite assignment; Advise
                // overwrites it.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_OLECompleteDragDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first matching OLECompleteDrag helper and releases the connection point when
        /// it was the last helper of any event.
        /// </summary>
        public void remove_OLECompleteDrag(_DfpMask_OLECompleteDragEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // The two conditions are checked in order, so Equals is called only on a
                    // non-null stored delegate.
                    if (SinkHelper.m_OLECompleteDragDelegate != null && SinkHelper.m_OLECompleteDragDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // After this line the COM reference is gone; m_ConnectionPoint is
                            // nulled next, so no later call uses the released wrapper.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseUp delegate, adding one helper and one cookie to the shared list.
        /// </summary>
        public void add_MouseUp(_DfpMask_MouseUpEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    // Init sets both m_ConnectionPoint and m_aEventSinkHelpers, and the next lines
                    // rely on both being present.
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_MouseUpDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseUp subscription. Passing a delegate that was never added matches
        /// nothing, and the call changes nothing.
        /// </summary>
        public void remove_MouseUp(_DfpMask_MouseUpEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Compares only the MouseUp slot; a helper added for KeyUp with the same
                    // delegate instance is left alone.
                    if (SinkHelper.m_MouseUpDelegate != null && SinkHelper.m_MouseUpDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Example: one MouseUp helper is the only entry, so the count is 1.
                            // After removal the point is released, and a following add_MouseUp
                            // starts from Init again.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseMove delegate; every subscription, even a repeated one, costs one
        /// Advise round trip to the control.
        /// </summary>
        public void add_MouseMove(_DfpMask_MouseMoveEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The helper is passed as the sink object; the control keeps its own reference to
                // it until Unadvise.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_MouseMoveDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseMove subscription, leaving helpers for other events and other MouseMove
        /// delegates untouched.
        /// </summary>
        public void remove_MouseMove(_DfpMask_MouseMoveEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    if (SinkHelper.m_MouseMoveDelegate != null && SinkHelper.m_MouseMoveDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Runs after RemoveAt but still inside the lock, so no add_ call can reuse
                        // the connection point mid-removal.
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Release happens only when the removed helper was the single entry,
                            // which is the case nEventSinkCount of 1 covers.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseDown delegate by pairing it with a newly advised helper.
        /// </summary>
        public void add_MouseDown(_DfpMask_MouseDownEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                // Only this slot is filled, so the helper answers only MouseDown removals.
                SinkHelper.m_MouseDownDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest MouseDown helper whose delegate equals EventSink.
        /// </summary>
        public void remove_MouseDown(_DfpMask_MouseDownEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // A stored delegate of null is skipped here rather than compared, since only
                    // helpers built by add_MouseDown have this slot set.
                    if (SinkHelper.m_MouseDownDelegate != null && SinkHelper.m_MouseDownDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Example: helpers for MouseDown, Click and Change give a count of 3.
                            // Removing MouseDown skips this block, and the point stays until Click
                            // and Change are gone too.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyUp delegate; setup, advising and recording happen under one lock
        /// acquisition.
        /// </summary>
        public void add_KeyUp(_DfpMask_KeyUpEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // If this throws, the finally block still releases the lock; Init's work is kept,
                // and the list stays without the new helper.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_KeyUpDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyUp subscription, matched by delegate equality rather than by reference.
        /// </summary>
        public void remove_KeyUp(_DfpMask_KeyUpEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Matching relies on the delegate stored at add time; a handler that was never
                    // added through add_KeyUp is never found here.
                    if (SinkHelper.m_KeyUpDelegate != null && SinkHelper.m_KeyUpDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Releasing only at zero means one remaining handler of any event
                            // keeps the whole connection alive.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyPress delegate with its own sink helper and cookie.
        /// </summary>
        public void add_KeyPress(_DfpMask_KeyPressEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Each Advise makes a separate COM connection, so n KeyPress handlers mean n
                // connections to the same point.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_KeyPressDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyPress subscription, the first equal delegate in add order.
        /// </summary>
        public void remove_KeyPress(_DfpMask_KeyPressEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    if (SinkHelper.m_KeyPressDelegate != null && SinkHelper.m_KeyPressDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The cookie was saved by add_KeyPress; it is the only link between this
                        // helper and its connection.
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Both fields are cleared right after the release, so the object looks
                            // never subscribed and the next add_ can call Init.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyDown delegate, running Init first when no connection point is held.
        /// </summary>
        public void add_KeyDown(_DfpMask_KeyDownEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_KeyDownDelegate = EventSink;

                // The list index of a helper shifts as earlier entries are removed; helpers are
                // found by scanning, never by a stored index.
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyDown subscription from the shared list.
        /// </summary>
        public void remove_KeyDown(_DfpMask_KeyDownEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // The first equal KeyDown delegate wins; later duplicates stay advised.
                    if (SinkHelper.m_KeyDownDelegate != null && SinkHelper.m_KeyDownDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // The last-sink test uses the count from before removal, so 1 here
                            // means the list has just become empty.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a UserError delegate through a dedicated helper.
        /// </summary>
        public void add_UserError(_DfpMask_UserErrorEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The helper is connected before its delegate slot is filled; both happen under
                // the lock before the helper joins the list.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_UserErrorDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one UserError subscription and tears down the connection when nothing else is
        /// subscribed.
        /// </summary>
        public void remove_UserError(_DfpMask_UserErrorEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Only UserError helpers can match; all other entries fail the null check.
                    if (SinkHelper.m_UserErrorDelegate != null && SinkHelper.m_UserErrorDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Example: a lone UserError helper gives a count of 1, so after
                            // Unadvise the point is released and both fields become null.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an InvalidData delegate; its helper joins the one list used by every event.
        /// </summary>
        public void add_InvalidData(_DfpMask_InvalidDataEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Advise is made on the shared point, so InvalidData handlers use the same
                // connection point as the other event kinds.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_InvalidDataDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one InvalidData subscription, the first equal delegate in add order.
        /// </summary>
        public void remove_InvalidData(_DfpMask_InvalidDataEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Equality rather than identity: two separately created delegates for the same
                    // method and target count as equal.
                    if (SinkHelper.m_InvalidDataDelegate != null && SinkHelper.m_InvalidDataDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Reached only when nothing else of any kind is still subscribed.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a DblClick delegate with a fresh helper and cookie.
        /// </summary>
        public void add_DblClick(_DfpMask_DblClickEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The cookie produced here is the only way to disconnect this helper later.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_DblClickDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one DblClick subscription; it does nothing when no helper holds an equal
        /// DblClick delegate.
        /// </summary>
        public void remove_DblClick(_DfpMask_DblClickEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers from other events are skipped because their DblClick slot was never
                    // set.
                    if (SinkHelper.m_DblClickDelegate != null && SinkHelper.m_DblClickDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Released only when this removal emptied the list; otherwise the
                            // point stays for the remaining helpers.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a Click delegate, connecting a new helper to the shared point.
        /// </summary>
        public void add_Click(_DfpMask_ClickEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Each Click handler gets its own connection, so removing one never disturbs
                // another.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_ClickDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first Click helper whose delegate equals EventSink.
        /// </summary>
        public void remove_Click(_DfpMask_ClickEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Example: Click handlers X and Y. Removing Y skips index 0, where X does not
                    // equal Y, and matches index 1.
                    if (SinkHelper.m_ClickDelegate != null && SinkHelper.m_ClickDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Released when the list becomes empty; the next add_ for any event
                            // looks the point up again through the container.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a ChangeMode delegate, creating the connection point first when none is held.
        /// </summary>
        public void add_ChangeMode(_DfpMask_ChangeModeEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Advise and the list update happen together under the lock, so the list and the
                // advised connections stay in step.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_ChangeModeDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ChangeMode subscription and releases the point if it was the final helper.
        /// </summary>
        public void remove_ChangeMode(_DfpMask_ChangeModeEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Only the ChangeMode slot is compared.
                    if (SinkHelper.m_ChangeModeDelegate != null && SinkHelper.m_ChangeModeDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Releasing here and nulling just after means no later call can reach
                            // the released connection point through this field.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a ButtonHit delegate; like every add_, it allows duplicates.
        /// </summary>
        public void add_ButtonHit(_DfpMask_ButtonHitEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // Connects the helper and receives the cookie that identifies this subscription.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_ButtonHitDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ButtonHit subscription, the first equal delegate in add order.
        /// </summary>
        public void remove_ButtonHit(_DfpMask_ButtonHitEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers added for any other event carry a null ButtonHit slot and are
                    // skipped.
                    if (SinkHelper.m_ButtonHitDelegate != null && SinkHelper.m_ButtonHitDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Example: the only entries are two ButtonHit helpers, so the count is
                            // 2. The first removal keeps the point, and the second sees 1 and
                            // releases it.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an Advance delegate through its own advised helper.
        /// </summary>
        public void add_Advance(_DfpMask_AdvanceEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // On success the control holds the helper as a sink until the matching Unadvise.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_AdvanceDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Advance subscription, matched by delegate equality.
        /// </summary>
        public void remove_Advance(_DfpMask_AdvanceEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // The first equal Advance delegate in add order is the one removed.
                    if (SinkHelper.m_AdvanceDelegate != null && SinkHelper.m_AdvanceDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // Reached only when this removal left the shared list empty.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a Change delegate, creating the connection point on demand like every add_
        /// method.
        /// </summary>
        public void add_Change(_DfpMask_ChangeEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DfpMask_SinkHelper SinkHelper = new _DfpMask_SinkHelper();

                int dwcookie = 0;
                // The helper is connected before it is stored, so a failing Advise leaves the list
                // unchanged.
                m_ConnectionPoint.Advise(SinkHelper, out dwcookie);

                SinkHelper.m_dwCookie = dwcookie;
                SinkHelper.m_ChangeDelegate = EventSink;

                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Change subscription and releases the connection point when no helper of any
        /// event remains.
        /// </summary>
        public void remove_Change(_DfpMask_ChangeEventHandler EventSink)
        {
            Monitor.Enter(this);
            try
            {
                int nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < nEventSinkCount; i++)
                {
                    _DfpMask_SinkHelper SinkHelper = (_DfpMask_SinkHelper)m_aEventSinkHelpers[i];
                    // Only the Change slot is compared; equal delegates stored under other events
                    // are not touched.
                    if (SinkHelper.m_ChangeDelegate != null && SinkHelper.m_ChangeDelegate.Equals(EventSink))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                        // last event sink removed? -> cleanup
                        if (nEventSinkCount <= 1)
                        {
                            // The last cleanup path: release the point, then null both fields so
                            // the next add_ starts over through Init.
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Runs the instance's finalization logic now instead of waiting for the garbage collector.
        /// </summary>
        public void Dispose()
        {
            // Finalize is protected, so it is reached through reflection with NonPublic binding.
            // Invoking the virtual Object.Finalize on this object dispatches to the most derived
            // override for its type.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Suppressing the finalizer afterwards keeps the collector from running the same
            // finalization a second time.
            GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
