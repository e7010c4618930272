/*
 * Connects .NET event handlers to a COM control through the control's connection point, using one
 * sink object per handler. Each add method holds a lock on this instance while it finds the
 * connection point on first use, creates a _DfpText_SinkHelper, registers it with Advise and
 * stores the handler in the helper's delegate field for that event. The helper then goes into a
 * list that all events share. Each remove method searches that list for the helper whose field for
 * the same event equals the given handler, unregisters it with its cookie and drops it from the
 * list. When the last helper of any event goes, the connection point is released and both fields
 * return to null, so the next add starts over from the container.
 */
namespace EditLib
{
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Threading;
    [EditorBrowsable(EditorBrowsableState.Never), ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class _DfpText_EventProvider : _DfpText_Event, IDisposable
    {
        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Connection point for the control's event interface. It is null until the first add and
        /// again after the last remove, and that null is what makes the add methods call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Every _DfpText_SinkHelper currently advised, in the order they were added. Each helper
        /// holds one handler and the cookie needed to unadvise it. Init creates the list, and the
        /// last remove sets it to null along with m_ConnectionPoint.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        // Methods
        public _DfpText_EventProvider(object container)
        {
            // The cast happens here, so an object that does not implement
            // UCOMIConnectionPointContainer fails at construction with InvalidCastException rather
            // than at the first add. No connection is made yet; that waits for the first handler.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Calls this class's Finalize directly instead of waiting for the garbage collector to
            // run it.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Must come after the Finalize call. It stops the GC from running the finalizer for
            // this object later, so the same work is not done a second time on collection.
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Only the add methods call this, while holding the lock and only when m_ConnectionPoint
        /// is null. It therefore runs once per connect cycle: on the first add ever, or on the
        /// first add after the last remove.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint point;
            // The interface identifier passed to FindConnectionPoint. Every sink registered later
            // is advised on the connection point for this interface.
            Guid eventsGuid = new Guid("5a2bf811-0235-11d2-880d-0000c0e5948c");
            // If the container has no connection point for this interface, FindConnectionPoint
            // fails and interop raises it as an exception. m_ConnectionPoint then stays null, the
            // calling add method leaves without advising, and its finally releases the lock.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out point);
            this.m_ConnectionPoint = point;
            // A new, empty list for each connect cycle. Helpers from an earlier cycle cannot carry
            // over, because the last remove of that cycle set the list to null.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Every add method below follows this pattern. Each call creates its own helper and its
        /// own Advise registration, so two handlers for one event make the control call two sinks.
        /// Adding the same handler twice likewise yields two helpers, and it takes two removes to
        /// drop both.
        /// </summary>
        public void add_OLEStartDrag(_DfpText_OLEStartDragEventHandler value)
        {
            // Locks on this instance, the same object every add and remove locks. Lazy Init,
            // Advise and changes to the shared list therefore never interleave between threads.
            Monitor.Enter(this);
            try
            {
                // m_ConnectionPoint doubles as the connected flag. It is null before the first add
                // and after the last remove, and in both cases Init must run before Advise.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Each handler gets a fresh sink. Only this helper's OLEStartDrag field is set and
                // its other delegate fields stay null, which is how the remove methods tell
                // helpers apart by event.
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                // Advise hands the sink to the control and writes the returned cookie straight
                // into the helper; Unadvise accepts only that cookie later. If Advise throws, the
                // helper is never listed and the method exits through finally.
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                // The handler is stored only after Advise has returned, so a failed Advise leaves
                // no listed helper holding it.
                item.m_OLEStartDragDelegate = value;
                // Listing the helper is what lets remove_OLEStartDrag find it. List order also
                // decides which of two identical handlers is removed first.
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                // Released in finally, so an exception from Init or Advise does not leave the
                // instance locked for other threads.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_OLEStartDrag, except the handler goes into m_OLESetDataDelegate, the
        /// field remove_OLESetData compares against.
        /// </summary>
        public void add_OLESetData(_DfpText_OLESetDataEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This is also true after a remove has released the connection, so adding a
                // handler after all were removed connects again.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                // One Advise per handler, so the control holds as many sinks as there are
                // subscriptions across all events.
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_OLESetDataDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_OLEGiveFeedbackDelegate. The helper joins the shared
        /// list: after an OLESetData add and this one, the list holds two helpers, each with a
        /// different field set.
        /// </summary>
        public void add_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_OLEGiveFeedbackDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern for OLEDragOver. The size of the shared list, not the number of OLEDragOver
        /// handlers, later decides when the connection is released.
        /// </summary>
        public void add_OLEDragOver(_DfpText_OLEDragOverEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_OLEDragOverDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler stored in m_OLEDragDropDelegate and matched by
        /// remove_OLEDragDrop.
        /// </summary>
        public void add_OLEDragDrop(_DfpText_OLEDragDropEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                // The cookie written here is specific to this sink; helpers for other events keep
                // their own cookies.
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_OLEDragDropDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern for OLECompleteDrag, under the shared lock.
        /// </summary>
        public void add_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_OLECompleteDragDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_MouseUpDelegate. Like every add, it reuses the
        /// connection point when one is already open.
        /// </summary>
        public void add_MouseUp(_DfpText_MouseUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseUpDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_MouseMoveDelegate.
        /// </summary>
        public void add_MouseMove(_DfpText_MouseMoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseMoveDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_MouseDownDelegate.
        /// </summary>
        public void add_MouseDown(_DfpText_MouseDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseDownDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_KeyUpDelegate.
        /// </summary>
        public void add_KeyUp(_DfpText_KeyUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyUpDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_KeyPressDelegate.
        /// </summary>
        public void add_KeyPress(_DfpText_KeyPressEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyPressDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_KeyDownDelegate.
        /// </summary>
        public void add_KeyDown(_DfpText_KeyDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyDownDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_UserErrorDelegate.
        /// </summary>
        public void add_UserError(_DfpText_UserErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_UserErrorDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_InvalidDataDelegate.
        /// </summary>
        public void add_InvalidData(_DfpText_InvalidDataEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_InvalidDataDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_DblClickDelegate.
        /// </summary>
        public void add_DblClick(_DfpText_DblClickEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_DblClickDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_ClickDelegate.
        /// </summary>
        public void add_Click(_DfpText_ClickEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_ClickDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_ChangeModeDelegate.
        /// </summary>
        public void add_ChangeMode(_DfpText_ChangeModeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_ChangeModeDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_ButtonHitDelegate.
        /// </summary>
        public void add_ButtonHit(_DfpText_ButtonHitEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_ButtonHitDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_AdvanceDelegate.
        /// </summary>
        public void add_Advance(_DfpText_AdvanceEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_AdvanceDelegate = value;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, with the handler in m_ChangeDelegate. Like every add, it leaves one more
        /// helper in the shared list, which keeps the connection open until all helpers are
        /// removed.
        /// </summary>
        public void add_Change(_DfpText_ChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DfpText_SinkHelper item = new _DfpText_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_ChangeDelegate = value;
                // Only after this line can remove_Change find the helper.
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Every remove method below follows this pattern. It removes at most one helper: the first
        /// in list order whose OLEStartDrag field equals value. A handler that is not found leaves
        /// the list and the connection unchanged.
        /// </summary>
        public void remove_OLEStartDrag(_DfpText_OLEStartDragEventHandler value)
        {
            // Takes the same lock as the add methods, so a remove never sees a list that an add is
            // halfway through changing.
            Monitor.Enter(this);
            try
            {
                // Read once before anything is removed, and it counts helpers for all events, not
                // just this one. Example: with three helpers advised, removing one sees count 3,
                // so the connection stays and two helpers remain.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                // Looping up to the captured count works because the method returns right after
                // its only RemoveAt, before the list shifts under the index.
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Helpers for other events have null in this field and are skipped. Delegate
                    // Equals compares target and method, so a new delegate built from the same
                    // method and object matches the one that was added.
                    if (((helper.m_OLEStartDragDelegate != null) && helper.m_OLEStartDragDelegate.Equals(value)) != false)
                    {
                        // Taken out of the list before the cookie is used; the local helper
                        // variable still holds it, so its cookie can still be read for Unadvise.
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        // Uses the cookie Advise wrote into this helper, which tells the control
                        // which single sink to stop calling.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count is the size before RemoveAt, so count <= 1 means this helper was
                        // the last of any event. Example: with one Click handler and this one,
                        // count is 2 and the connection stays; removing the Click handler next
                        // sees count 1 and disconnects.
                        if (count <= 1)
                        {
                            // Releases the interop reference to the connection point that Init
                            // obtained.
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            // Setting both fields to null returns the instance to its starting
                            // state, so the next add runs Init again and gets a new connection
                            // point and a new list.
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Returning right after the match stops the loop from reading the
                        // shortened list with the old count.
                        return;
                    }
                }
            }
            finally
            {
                // Leaves the lock on every path, including the early return and any exception from
                // Unadvise or ReleaseComObject.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as remove_OLEStartDrag, matching m_OLESetDataDelegate. Removing an OLESetData
        /// handler never touches helpers added for other events.
        /// </summary>
        public void remove_OLESetData(_DfpText_OLESetDataEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Counts helpers for every event, so removing the only OLESetData handler still
                // keeps the connection while other handlers are listed.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_OLESetDataDelegate != null) && helper.m_OLESetDataDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // From here until the next add, every subscription is gone and the
                            // control holds no sink from this instance.
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_OLEGiveFeedbackDelegate.
        /// </summary>
        public void remove_OLEGiveFeedback(_DfpText_OLEGiveFeedbackEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_OLEGiveFeedbackDelegate != null) && helper.m_OLEGiveFeedbackDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_OLEDragOverDelegate.
        /// </summary>
        public void remove_OLEDragOver(_DfpText_OLEDragOverEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Only a helper created by add_OLEDragOver has this field set, so handlers for
                    // other events never match here.
                    if (((helper.m_OLEDragOverDelegate != null) && helper.m_OLEDragOverDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_OLEDragDropDelegate.
        /// </summary>
        public void remove_OLEDragDrop(_DfpText_OLEDragDropEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_OLEDragDropDelegate != null) && helper.m_OLEDragDropDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_OLECompleteDragDelegate.
        /// </summary>
        public void remove_OLECompleteDrag(_DfpText_OLECompleteDragEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_OLECompleteDragDelegate != null) && helper.m_OLECompleteDragDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_MouseUpDelegate.
        /// </summary>
        public void remove_MouseUp(_DfpText_MouseUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_MouseUpDelegate != null) && helper.m_MouseUpDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_MouseMoveDelegate.
        /// </summary>
        public void remove_MouseMove(_DfpText_MouseMoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    // If the same handler was added twice, the first listed helper matches; a
                    // second call removes the other.
                    if (((helper.m_MouseMoveDelegate != null) && helper.m_MouseMoveDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_MouseDownDelegate.
        /// </summary>
        public void remove_MouseDown(_DfpText_MouseDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_MouseDownDelegate != null) && helper.m_MouseDownDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_KeyUpDelegate.
        /// </summary>
        public void remove_KeyUp(_DfpText_KeyUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_KeyUpDelegate != null) && helper.m_KeyUpDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_KeyPressDelegate.
        /// </summary>
        public void remove_KeyPress(_DfpText_KeyPressEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_KeyPressDelegate != null) && helper.m_KeyPressDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_KeyDownDelegate.
        /// </summary>
        public void remove_KeyDown(_DfpText_KeyDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_KeyDownDelegate != null) && helper.m_KeyDownDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_UserErrorDelegate.
        /// </summary>
        public void remove_UserError(_DfpText_UserErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_UserErrorDelegate != null) && helper.m_UserErrorDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_InvalidDataDelegate.
        /// </summary>
        public void remove_InvalidData(_DfpText_InvalidDataEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_InvalidDataDelegate != null) && helper.m_InvalidDataDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_DblClickDelegate.
        /// </summary>
        public void remove_DblClick(_DfpText_DblClickEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_DblClickDelegate != null) && helper.m_DblClickDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_ClickDelegate.
        /// </summary>
        public void remove_Click(_DfpText_ClickEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_ChangeModeDelegate.
        /// </summary>
        public void remove_ChangeMode(_DfpText_ChangeModeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_ChangeModeDelegate != null) && helper.m_ChangeModeDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_ButtonHitDelegate.
        /// </summary>
        public void remove_ButtonHit(_DfpText_ButtonHitEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_ButtonHitDelegate != null) && helper.m_ButtonHitDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_AdvanceDelegate.
        /// </summary>
        public void remove_Advance(_DfpText_AdvanceEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_AdvanceDelegate != null) && helper.m_AdvanceDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern, matching m_ChangeDelegate. When this handler is the only one listed,
        /// removing it releases the connection point for all events.
        /// </summary>
        public void remove_Change(_DfpText_ChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DfpText_SinkHelper helper = (_DfpText_SinkHelper) this.m_aEventSinkHelpers[i];
                    if (((helper.m_ChangeDelegate != null) && helper.m_ChangeDelegate.Equals(value)) != false)
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise runs before the last-helper check, so the sink is disconnected
                        // before the connection point is released.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // Both fields become null together, keeping the rule that the list
                            // exists exactly while the connection point does.
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
