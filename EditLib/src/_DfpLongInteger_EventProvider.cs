/*
 * Exposes the events of a COM numeric input control to .NET code by attaching managed delegates
 * through the control's connection point. Each add accessor takes the instance lock and, on first
 * use, finds the connection point through Init. It then wraps the one delegate in a new sink
 * helper, calls Advise, and stores the helper and its cookie in a single list that all nineteen
 * events share. Each remove accessor finds the first helper in that list that holds an equal
 * delegate for the same event and calls Unadvise with its cookie. If that helper was the last one
 * in the list, the remove also releases the connection point, so the next add starts again from
 * Init.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Threading;
namespace EditLib
{
    /// <summary>
    /// Keeps one COM connection per subscribed handler rather than one per event. All state below
    /// is guarded by locking on the instance itself, so every accessor is serialised against every
    /// other accessor of the same provider.
    /// </summary>
    internal sealed class _DfpLongInteger_EventProvider : _DfpLongInteger_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and kept for the provider's lifetime. Only Init queries it,
        /// which lets the connection point be looked up again after a full release.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds the helpers for every event in subscription order. Init creates it, and the
        /// removal that empties it sets it to null together with m_ConnectionPoint, so after any
        /// accessor returns normally the two fields are either both set or both null.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null before the first add and again after the last remove. Add accessors test this
        /// field, not the list, to decide whether Init has to run.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the event connection point and creates an empty helper list. Callers run it
        /// only under the lock and only while m_ConnectionPoint is null, so a live point is never
        /// replaced and existing helpers are never dropped.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            // Identifier of the outgoing event interface, built from its sixteen raw bytes. It
            // selects which connection point the container returns, so changing any byte requests
            // a different point.
            Guid riid = new Guid(new byte[]
				{
					62, 
					209, 
					85, 
					221, 
					247, 
					235, 
					208, 
					17, 
					136, 
					16, 
					0, 
					0, 
					192, 
					229, 
					148, 
					140
				});
            // If the container has no point for this identifier, the failure surfaces as an
            // exception. In that case m_ConnectionPoint stays null, no list is created, and the
            // caller's finally block still releases the lock.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out connectionPoint);
            // Storing the point here means later add calls see a non-null field and skip Init.
            this.m_ConnectionPoint = (UCOMIConnectionPoint)connectionPoint;
            // A fresh list is created each time Init runs, which only happens while no connection
            // is open, so no helper from an earlier connection is carried into the new one.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each handler added to OLEStartDrag gets its own sink helper and its own Advise cookie.
        /// Adding the same delegate twice therefore opens two COM connections and takes two removes
        /// to undo.
        /// </summary>
        public event _DfpLongInteger_OLEStartDragEventHandler OLEStartDrag
        {
            add
            {
                // The lock covers the Init check, Advise and the list append as one step, so two
                // threads adding at the same time cannot both run Init or interleave their list
                // updates.
                Monitor.Enter(this);
                try
                {
                    // The first subscription to any event, or the first after everything was
                    // removed, creates the connection point and the helper list.
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    // Creating a new helper per handler pairs each cookie with exactly one
                    // delegate, which lets remove unadvise just that handler.
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // Advise hands the helper to the COM object and returns the cookie for this
                    // connection. If Advise throws, nothing below runs: the helper never enters
                    // the list, and the finally block still releases the lock.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    // The cookie is kept on the helper because Unadvise in the remove accessor
                    // needs exactly this value.
                    sinkHelper.m_dwCookie = dwCookie;
                    // Only the OLEStartDrag field is set on this helper. Remove accessors for
                    // other events pass it over because their own delegate field on it stays null.
                    sinkHelper.m_OLEStartDragDelegate = value;
                    // The helper is appended last, so the list only ever holds helpers whose
                    // Advise succeeded.
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                // This is the same instance lock the add accessors take, so a remove never sees a
                // half-added helper.
                Monitor.Enter(this);
                try
                {
                    // count is the size of the shared list across all events, not just
                    // OLEStartDrag handlers. It is read once and not refreshed after RemoveAt,
                    // which works because the loop stops right after any removal.
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // Linear search for the first match; with an empty list the body never runs
                    // and the remove does nothing. Example: with list [A, B, C] and value equal to
                    // C's delegate, indexes 0 and 1 fail, index 2 matches, and only C is
                    // unadvised.
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Delegate Equals compares target and method, so a newly built delegate
                        // for the same method on the same object matches the one added earlier. A
                        // null value never matches, so removing null changes nothing.
                        if (sinkHelper.m_OLEStartDragDelegate != null && sinkHelper.m_OLEStartDragDelegate.Equals(value))
                        {
                            // The helper is taken out of the list before Unadvise runs, so even if
                            // Unadvise throws, the list no longer holds it.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Ends only this handler's connection, identified by the cookie saved
                            // when it was added.
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count is the size before RemoveAt, so count <= 1 means the list is
                            // now empty. Example: with one helper left, count is 1, and after
                            // removing it nothing is subscribed to any event.
                            if (count <= 1)
                            {
                                // With no subscribers left, the runtime wrapper for the connection
                                // point is released and both fields are reset, so the next add to
                                // any event runs Init again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            // No match at this position, so the search moves on. When index
                            // reaches count, every helper has been checked without finding the
                            // value, and the call ends with nothing changed.
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// OLESetData handlers use the same per-handler connection scheme. A handler added here can
        /// only be taken out by this event's remove, because the match checks m_OLESetDataDelegate
        /// alone.
        /// </summary>
        public event _DfpLongInteger_OLESetDataEventHandler OLESetData
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        // Init runs while the lock is held, so no other accessor ever sees its
                        // lookup or its list creation half done.
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_OLESetDataDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // A helper made for another event has a null m_OLESetDataDelegate and is
                        // skipped, even when its delegate is the very same object as value.
                        if (sinkHelper.m_OLESetDataDelegate != null && sinkHelper.m_OLESetDataDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // This release only happens when this removal emptied the list. If
                                // other events still have handlers, the point stays open for them.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// For OLEGiveFeedback, every add costs one Advise call on the COM object and every
        /// matching remove costs one Unadvise call.
        /// </summary>
        public event _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedback
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    // Advise is where the COM object assigns the cookie. The zero set before the
                    // call is overwritten through the out argument, and only then is the result
                    // written onto the helper.
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_OLEGiveFeedbackDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // The search runs in subscription order, so when one delegate was added
                        // twice, the earlier helper is removed first.
                        if (sinkHelper.m_OLEGiveFeedbackDelegate != null && sinkHelper.m_OLEGiveFeedbackDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Example: with one handler each on two different events, count is
                                // 2 when one of them is removed. This branch is skipped, and the
                                // other event keeps its connection.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// OLEDragOver handlers, each kept in its own advised helper inside the shared list.
        /// </summary>
        public event _DfpLongInteger_OLEDragOverEventHandler OLEDragOver
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // Advise runs while the lock is held. Monitor locks are reentrant, so if
                    // Advise calls back into this provider's accessors on the same thread, that
                    // call takes the lock again, while other threads wait.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_OLEDragOverDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Only the delegate stored for OLEDragOver is compared; the helper's other
                        // delegate fields play no part.
                        if (sinkHelper.m_OLEDragOverDelegate != null && sinkHelper.m_OLEDragOverDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            // index counts the positions checked so far. It never passes count,
                            // because the loop exits as soon as the two are equal.
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// OLEDragDrop subscription using the same add and remove pair. Because all events share
        /// one list and one point, a change to this pattern has to be made in every event block to
        /// keep them consistent.
        /// </summary>
        public event _DfpLongInteger_OLEDragDropEventHandler OLEDragDrop
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    // The cookie and delegate are set after Advise returns. The list then keeps
                    // the helper reachable, so the remove accessor can find the cookie later.
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_OLEDragDropDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OLEDragDropDelegate != null && sinkHelper.m_OLEDragDropDelegate.Equals(value))
                        {
                            // After RemoveAt, the later helpers shift down one place, but the loop
                            // exits straight away, so the old index and count are never used
                            // again.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                // Clearing the list together with the point restores the state the
                                // provider had before its first add.
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// OLECompleteDrag handlers. There is no per-event counter, so the only way to tell whether
        /// any OLECompleteDrag handler remains is to scan the list.
        /// </summary>
        public event _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDrag
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // A cookie identifies one connection on this point, so it is the only value
                    // remove needs to end that connection.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_OLECompleteDragDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Example: adding obj.Handle and later removing a new delegate built from
                        // obj.Handle matches here. A delegate built from the same method on
                        // another instance does not match, because its target differs.
                        if (sinkHelper.m_OLECompleteDragDelegate != null && sinkHelper.m_OLECompleteDragDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // ReleaseComObject lowers the reference count of the runtime
                                // wrapper for the point. The field is cleared right after, so the
                                // released wrapper is not used again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// MouseUp handlers get one helper per added delegate and are matched on removal by
        /// m_MouseUpDelegate.
        /// </summary>
        public event _DfpLongInteger_MouseUpEventHandler MouseUp
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    // This check runs on every add, so a provider whose last handler was removed
                    // reconnects on its own at the next add.
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_MouseUpDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // The null test before Equals keeps the comparison away from helpers that
                        // carry a different event's delegate.
                        if (sinkHelper.m_MouseUpDelegate != null && sinkHelper.m_MouseUpDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                // In the not-found case the loop ends with every helper still
                                // advised and the list unchanged.
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// MouseMove subscription, using the lock-protected add and remove pair shared by every
        /// event here.
        /// </summary>
        public event _DfpLongInteger_MouseMoveEventHandler MouseMove
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // Each Advise opens an independent connection, so three MouseMove handlers
                    // mean three separate helpers registered with the COM object.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_MouseMoveDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    // count includes helpers from every event. For example, two MouseMove handlers
                    // and one Click handler give a count of 3.
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_MouseMoveDelegate != null && sinkHelper.m_MouseMoveDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Reached only by the removal that empties the list, whichever
                                // event that removal belongs to.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// MouseDown handlers are added and removed one delegate at a time, each with its own
        /// connection cookie.
        /// </summary>
        public event _DfpLongInteger_MouseDownEventHandler MouseDown
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_MouseDownDelegate = value;
                    // The helper is added only after its cookie and delegate are set, so every
                    // helper in the list is fully filled in.
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_MouseDownDelegate != null && sinkHelper.m_MouseDownDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: with list [MouseDown X], count is 1 and value is X, so X is
                            // removed, unadvised, and the point is released. With list [MouseDown
                            // X, Click Y], count is 2 and the point stays open.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// KeyUp subscription. Both accessors block on the instance lock, so adding on one thread
        /// and removing on another happen one after the other.
        /// </summary>
        public event _DfpLongInteger_KeyUpEventHandler KeyUp
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_KeyUpDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Each call handles only the first equal KeyUp delegate, so duplicates
                        // need one remove apiece.
                        if (sinkHelper.m_KeyUpDelegate != null && sinkHelper.m_KeyUpDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The release happens inside the lock, so no concurrent add can
                                // call Advise on the point while it is being released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// KeyPress handlers follow the same rule of one connection per delegate.
        /// </summary>
        public event _DfpLongInteger_KeyPressEventHandler KeyPress
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // If Advise fails, the point and list stay as Init left them, so a later add
                    // can simply try again.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_KeyPressDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_KeyPressDelegate != null && sinkHelper.m_KeyPressDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                // After this the provider is back in its starting state, apart
                                // from the container, which is kept for the next Init.
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// KeyDown handlers. The list keeps subscription order, which is also the order in which
        /// removes search.
        /// </summary>
        public event _DfpLongInteger_KeyDownEventHandler KeyDown
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_KeyDownDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_KeyDownDelegate != null && sinkHelper.m_KeyDownDelegate.Equals(value))
                        {
                            // RemoveAt keeps the remaining helpers of all events in their relative
                            // order.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// UserError subscription, attached and detached with the same shared-list bookkeeping.
        /// </summary>
        public event _DfpLongInteger_UserErrorEventHandler UserError
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // The connection opened here stays active until a remove with an equal
                    // delegate unadvises it.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_UserErrorDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Matching only looks at the UserError field, so the same delegate added
                        // to another event is not touched here.
                        if (sinkHelper.m_UserErrorDelegate != null && sinkHelper.m_UserErrorDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Because count was taken before RemoveAt, this test still sees
                                // the old size, e.g. 1, when deciding that nothing is left.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// InvalidData handlers are kept as one advised helper each in the shared list.
        /// </summary>
        public event _DfpLongInteger_InvalidDataEventHandler InvalidData
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    // Storing the delegate on its own helper is what lets a later remove find this
                    // exact InvalidData subscription.
                    sinkHelper.m_InvalidDataDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // When value was never added to InvalidData, no helper passes this test
                        // and the search ends at index == count.
                        if (sinkHelper.m_InvalidDataDelegate != null && sinkHelper.m_InvalidDataDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Releasing the point here also ends the provider's hold on it;
                                // any later add looks it up again through the container.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// DblClick subscription; each added delegate means one more COM connection while it stays
        /// attached.
        /// </summary>
        public event _DfpLongInteger_DblClickEventHandler DblClick
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // Advise receives the helper object itself, so the COM side holds a reference
                    // to it until the matching Unadvise.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_DblClickDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Helpers for other events fail the null check here, so a mixed list is
                        // searched safely for DblClick delegates only.
                        if (sinkHelper.m_DblClickDelegate != null && sinkHelper.m_DblClickDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Example: Click and DblClick each have one handler, and
                                // DblClick's is removed first. count is 2, so the point survives,
                                // and only the later Click removal, with count 1, reaches this
                                // release.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Click handlers; the add accessor creates the connection point lazily, and the remove
        /// accessor may tear it down.
        /// </summary>
        public event _DfpLongInteger_ClickEventHandler Click
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        // Running Init here, instead of in the constructor, delays the lookup
                        // until the first handler of any event is attached.
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_ClickDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // As with the other events, only the earliest helper with an equal Click
                        // delegate is removed per call.
                        if (sinkHelper.m_ClickDelegate != null && sinkHelper.m_ClickDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                // Both fields are cleared before the loop exits, so the lock is
                                // released with the provider in its empty state.
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// ChangeMode handlers, each connected by its own Advise call and detached by its own
        /// cookie.
        /// </summary>
        public event _DfpLongInteger_ChangeModeEventHandler ChangeMode
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // Any exception from Advise leaves the list without this helper, so no cookie
                    // is ever stored for a connection that was not made.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_ChangeModeDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Helpers for ChangeMode are recognised only by a non-null
                        // m_ChangeModeDelegate.
                        if (sinkHelper.m_ChangeModeDelegate != null && sinkHelper.m_ChangeModeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            // Advancing past a non-matching helper keeps it in place; only an
                            // exact match is ever removed.
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// ButtonHit subscription, following the same per-handler connection and cookie pairing as
        /// the other events.
        /// </summary>
        public event _DfpLongInteger_ButtonHitEventHandler ButtonHit
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    // The connection point used here is the one shared by all events; the
                    // per-event split exists only in which delegate field each helper carries.
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    sinkHelper.m_ButtonHitDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Example: with list [Click A, ButtonHit B] and value B, index 0 is
                        // skipped because its ButtonHit field is null, and index 1 matches.
                        if (sinkHelper.m_ButtonHitDelegate != null && sinkHelper.m_ButtonHitDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Only the removal that leaves no helpers for any event gives up
                                // the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Advance handlers, kept in the shared list like every other event's.
        /// </summary>
        public event _DfpLongInteger_AdvanceEventHandler Advance
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    // Once this delegate is stored and the helper is listed, a remove with an
                    // equal Advance delegate can find and unadvise it.
                    sinkHelper.m_AdvanceDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // A match requires both a stored Advance delegate and equality with value;
                        // removing a delegate that was never added leaves every connection in
                        // place.
                        if (sinkHelper.m_AdvanceDelegate != null && sinkHelper.m_AdvanceDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Example: removing the only remaining Advance handler while no
                                // other event has handlers gives count 1, so this release runs.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Change handlers, using the same lock, lazy Init, per-handler Advise and
        /// search-and-Unadvise removal as the events above.
        /// </summary>
        public event _DfpLongInteger_ChangeEventHandler Change
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    _DfpLongInteger_SinkHelper sinkHelper = new _DfpLongInteger_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                    sinkHelper.m_dwCookie = dwCookie;
                    // The delegate goes into m_ChangeDelegate only, which ties this helper to the
                    // Change event for removal.
                    sinkHelper.m_ChangeDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    while (0 < count)
                    {
                        _DfpLongInteger_SinkHelper sinkHelper = (_DfpLongInteger_SinkHelper)this.m_aEventSinkHelpers[index];
                        // The scan stops at the first equal Change delegate, leaving any later
                        // duplicates connected.
                        if (sinkHelper.m_ChangeDelegate != null && sinkHelper.m_ChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // As in every remove, the point is released only when this removal
                                // took out the last helper of any event.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            break;
                        }
                        else
                        {
                            index++;
                            if (index == count)
                            {
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the container without contacting the COM object; no connection point is looked up
        /// until the first handler is added.
        /// </summary>
        public _DfpLongInteger_EventProvider(object connectionPointContainer)
        {
            // The cast to the container interface happens here, so an object that does not support
            // it fails at construction time rather than at the first add.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// Runs the object's finalization step on demand and then tells the runtime not to run it
        /// again at collection time.
        /// </summary>
        public void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Suppressing finalization after the direct call keeps that step from running a second
            // time for this instance.
            GC.SuppressFinalize(this);
        }
    }
}
