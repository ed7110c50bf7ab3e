/*
 * Lets managed code attach and detach handlers for the grid control's ten events through a COM
 * connection point. The constructor keeps the control as a connection point container. The first
 * add_ call runs Init, which looks up the connection point and creates the list of sink helpers.
 * Each add_ call makes a new GridEvents_SinkHelper that holds only that one delegate, advises it
 * on the connection point and stores the returned cookie in it, so N added handlers mean N advised
 * sinks. Each remove_ call unadvises and drops the first matching helper; when that helper was the
 * last one of any kind, both fields are cleared so the next add_ starts over with Init. Every add
 * and remove locks on the provider object, so they run one at a time.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Threading;

namespace MSGrid
{
    internal sealed partial class GridEvents_EventProvider : GridEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and read only by Init, to find the connection point.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One GridEvents_SinkHelper per added handler of any event type, in add order. It is null
        /// before the first add and again after the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not set up: every add_ checks it and calls Init, and a remove_ that drops the
        /// last helper sets it back to null together with the list.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Callers hold the lock and call this only while m_ConnectionPoint is null. It stores the
        /// found connection point and replaces the list with a fresh empty ArrayList.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            // The Guid(byte[]) constructor requires exactly 16 bytes; the GUID they form is the
            // one the container is asked for.
            Guid eventsIid = new Guid(new byte[] { 65, 37, 57, 244, 254, 12, 27, 16, 178, 46, 0, 170, 0, 55, 178, 252 });
            // A failure HRESULT from FindConnectionPoint surfaces as an exception out of the add_
            // call, before either field below is assigned.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsIid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }
        /// <summary>
        /// Monitor.Enter with try/finally holds the lock for the whole add and releases it even if
        /// Advise throws. Adding the same handler twice creates two advised sinks, and each one
        /// forwards the event to it.
        /// </summary>
        public void add_MouseUp(GridEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // Lazy setup: the connection point is looked up on the first add and again after a
                // remove_ has cleared it.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                // Advise gives the sink to the control and returns the cookie that Unadvise needs
                // later. The cookie is saved on the helper, because remove_ has no other way to
                // find it.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only this one delegate field is set, so the helper forwards MouseUp and ignores
                // every other event the control sends it.
                helper.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removes at most one helper per call: the first one, in add order, whose MouseUp delegate
        /// equals handler under Delegate.Equals. An equal delegate for the same method and target
        /// matches, not only the same instance. A handler that was never added does nothing, and so
        /// does any call while the list is null.
        /// </summary>
        public void remove_MouseUp(GridEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // count is read once, before any removal, and counts helpers for every event type,
                // not only MouseUp ones.
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Helpers made for other events have a null MouseUp delegate, and the null
                        // check skips them.
                        if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // The cookie stored at add time tells the control which sink to stop
                            // calling.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: with one MouseUp helper and one Click helper, count is 2,
                            // so removing MouseUp breaks here and keeps the connection point.
                            // Removing Click afterwards sees count 1 and goes on to clear both
                            // fields.
                            if (count > 1)
                            {
                                break;
                            }
                            // Clearing both fields makes the next add_ of any event run Init
                            // again, which builds a new list.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        // No match at this index, so step on, and stop once all count entries have
                        // been checked.
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Same steps as add_MouseUp but fills m_MouseMoveDelegate. The lock object is the provider
        /// itself, so any other code that locks this provider also blocks these calls.
        /// </summary>
        public void add_MouseMove(GridEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the exception leaves through finally with the lock released
                // and no helper added. A connection point that Init has just found stays in place
                // with an empty list.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same search as remove_MouseUp, keyed on m_MouseMoveDelegate. The loop is entered only
        /// when count is above zero, so a null or empty list never reaches the indexer.
        /// </summary>
        public void remove_MouseMove(GridEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // A MouseMove handler added twice needs two remove calls, since each call
                        // stops after the first match.
                        if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for MouseDown. A new helper is made on every call, even when helpers
        /// for other events already exist, so no two helpers ever share a delegate.
        /// </summary>
        public void add_MouseDown(GridEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_MouseDownDelegate.
        /// </summary>
        public void remove_MouseDown(GridEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                // Other helpers remain, so the connection point and list stay in
                                // use.
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for KeyUp. The KeyUp delegate takes its arguments by ref, and the
        /// helper passes those refs straight through.
        /// </summary>
        public void add_KeyUp(GridEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Delegate.Equals on a multicast delegate compares the whole invocation list, so a
        /// combined delegate only matches a helper that was added with an equal combination.
        /// </summary>
        public void remove_KeyUp(GridEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        // The cast holds because every Add in these methods stores a
                        // GridEvents_SinkHelper.
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for KeyPress, whose single argument is passed by ref.
        /// </summary>
        public void add_KeyPress(GridEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_KeyPressDelegate.
        /// </summary>
        public void remove_KeyPress(GridEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler))
                        {
                            // RemoveAt shifts later entries down one place. That cannot skip an
                            // entry here, because the loop breaks right after the removal.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for KeyDown.
        /// </summary>
        public void add_KeyDown(GridEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_KeyDownDelegate.
        /// </summary>
        public void remove_KeyDown(GridEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            // Reached only when count was 1, so the list is now empty and can be
                            // dropped.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for DblClick, whose delegate takes no arguments.
        /// </summary>
        public void add_DblClick(GridEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_DblClickDelegate.
        /// </summary>
        public void remove_DblClick(GridEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        // index >= count compares against the count read before the loop. Since
                        // the loop ends at the first removal, the list length never changes while
                        // it runs.
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for Click.
        /// </summary>
        public void add_Click(GridEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_ClickDelegate.
        /// </summary>
        public void remove_Click(GridEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // If Unadvise throws, the helper is already out of the list, and
                            // finally still releases the lock.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for SelChange.
        /// </summary>
        public void add_SelChange(GridEvents_SelChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_SelChangeDelegate.
        /// </summary>
        public void remove_SelChange(GridEvents_SelChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_SelChangeDelegate != null && helper.m_SelChangeDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// Mirrors add_MouseUp for RowColChange.
        /// </summary>
        public void add_RowColChange(GridEvents_RowColChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper helper = new GridEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowColChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_MouseUp, matching on m_RowColChangeDelegate.
        /// </summary>
        public void remove_RowColChange(GridEvents_RowColChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper helper = (GridEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (helper.m_RowColChangeDelegate != null && helper.m_RowColChangeDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = index + 1;
                        if (index >= count)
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
        /// <summary>
        /// The cast throws InvalidCastException for an object that does not support
        /// UCOMIConnectionPointContainer. No connection work happens until the first add_.
        /// </summary>
        public GridEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }
        /// <summary>
        /// Calls Finalize directly, then GC.SuppressFinalize so the garbage collector does not run
        /// it a second time.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
