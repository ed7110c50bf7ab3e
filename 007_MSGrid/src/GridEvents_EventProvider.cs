using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Threading;

namespace MSGrid
{
    internal sealed partial class GridEvents_EventProvider : GridEvents_Event, IDisposable
    {
        /// <summary>
        /// The constructor sets this and nothing clears it. It lets Init find the connection point
        /// again after the last handler is removed.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per add call, in subscription order. It is null until the first add,
        /// and null again after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null serves as the not-connected flag: every add method calls Init when it sees null
        /// here.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Runs under the calling add method's lock. It replaces the helper list, so it must run
        /// only while no helpers are advised.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint a = null;
            // This is the id of the outgoing event interface. FindConnectionPoint fails if the
            // control does not support it.
            Guid b = new Guid(new byte[] { 65, 37, 57, 244, 254, 12, 27, 16, 178, 46, 0, 170, 0, 55, 178, 252 });
            m_ConnectionPointContainer.FindConnectionPoint(ref b, out a);
            m_ConnectionPoint = (UCOMIConnectionPoint)a;
            m_aEventSinkHelpers = new ArrayList();
        }
        /// <summary>
        /// Every add and remove method locks this instance, so Init, Advise and list changes never
        /// interleave across threads. Adding the same handler twice advises two helpers, and the
        /// handler then runs twice per event.
        /// </summary>
        public void add_MouseUp(GridEvents_MouseUpEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                // This is the first subscription, or the first one after all handlers were
                // removed.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                // Advise runs before the helper joins the list. If it throws, no list entry exists
                // for a later remove to Unadvise.
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                // Assigned after Advise, so an event raised in between reaches a null delegate and
                // is dropped.
                b.m_MouseUpDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Removes only the first helper whose delegate equals the argument; a handler that was
        /// never added changes nothing. Delegate equality compares target and method, so a fresh
        /// delegate for the same method still matches.
        /// </summary>
        public void remove_MouseUp(GridEvents_MouseUpEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                // The count is taken before removal, so a value of one means the list is about to
                // become empty.
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_MouseUpDelegate != null && d.m_MouseUpDelegate.Equals(a) != false)
                        {
                            // The helper leaves the list before Unadvise runs, so it is gone from
                            // the list even if Unadvise throws.
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            // Other helpers are still advised, so the connection point must stay.
                            if (b > 1)
                            {
                                break;
                            }
                            // With the last helper gone, clearing both fields makes the next add
                            // run Init and reconnect through the container.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Follows the same lock, lazy Init and one-helper-per-call rules as add_MouseUp.
        /// </summary>
        public void add_MouseMove(GridEvents_MouseMoveEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_MouseMoveDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Removes one matching helper. Clearing on the last removal applies across all event
        /// kinds, not only mouse-move.
        /// </summary>
        public void remove_MouseMove(GridEvents_MouseMoveEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        // Helpers for other events carry a null mouse-move delegate and are
                        // skipped.
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_MouseMoveDelegate != null && d.m_MouseMoveDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. The helper also receives every other grid event and ignores
        /// them.
        /// </summary>
        public void add_MouseDown(GridEvents_MouseDownEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_MouseDownDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Only the first equal delegate is removed; a duplicate subscription needs a second call.
        /// </summary>
        public void remove_MouseDown(GridEvents_MouseDownEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_MouseDownDelegate != null && d.m_MouseDownDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. The handler receives the key arguments by reference through
        /// the helper.
        /// </summary>
        public void add_KeyUp(GridEvents_KeyUpEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_KeyUpDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// The count check guards the loop, so an empty list skips straight to unlocking.
        /// </summary>
        public void remove_KeyUp(GridEvents_KeyUpEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_KeyUpDelegate != null && d.m_KeyUpDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp: Advise first, then the cookie, then the delegate, then the
        /// list.
        /// </summary>
        public void add_KeyPress(GridEvents_KeyPressEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_KeyPressDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Removes one matching helper and unadvises it with its stored cookie.
        /// </summary>
        public void remove_KeyPress(GridEvents_KeyPressEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_KeyPressDelegate != null && d.m_KeyPressDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. Each subscription holds its own connection cookie.
        /// </summary>
        public void add_KeyDown(GridEvents_KeyDownEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_KeyDownDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// After this removal, the connection point is dropped only if no helper of any kind
        /// remains.
        /// </summary>
        public void remove_KeyDown(GridEvents_KeyDownEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_KeyDownDelegate != null && d.m_KeyDownDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp, for a handler that takes no arguments.
        /// </summary>
        public void add_DblClick(GridEvents_DblClickEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_DblClickDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Matches by delegate equality. Helpers for other events are skipped because their
        /// double-click field is null.
        /// </summary>
        public void remove_DblClick(GridEvents_DblClickEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_DblClickDelegate != null && d.m_DblClickDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. Init runs only when the connection point is null.
        /// </summary>
        public void add_Click(GridEvents_ClickEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_ClickDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Removes the first matching helper. The loop stops at the original count, which is safe
        /// because it exits right after a removal.
        /// </summary>
        public void remove_Click(GridEvents_ClickEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_ClickDelegate != null && d.m_ClickDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. A failed Advise leaves the list unchanged.
        /// </summary>
        public void add_SelChange(GridEvents_SelChangeEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_SelChangeDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Removes one matching helper. The last removal clears both the list and the connection
        /// point.
        /// </summary>
        public void remove_SelChange(GridEvents_SelChangeEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_SelChangeDelegate != null && d.m_SelChangeDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Same rules as add_MouseUp. Each call adds exactly one helper to the list.
        /// </summary>
        public void add_RowColChange(GridEvents_RowColChangeEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                GridEvents_SinkHelper b = new GridEvents_SinkHelper();
                int c = 0;
                m_ConnectionPoint.Advise(b, out c);
                b.m_dwCookie = c;
                b.m_RowColChangeDelegate = a;
                m_aEventSinkHelpers.Add(b);
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Follows the same single-removal and clear-on-last rules as remove_MouseUp.
        /// </summary>
        public void remove_RowColChange(GridEvents_RowColChangeEventHandler a)
        {
            Monitor.Enter((object)this);
            try
            {
                int b = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                int c = 0;
                if (0 < b)
                {
                    while (true)
                    {
                        GridEvents_SinkHelper d = (GridEvents_SinkHelper)m_aEventSinkHelpers[c];
                        if (d.m_RowColChangeDelegate != null && d.m_RowColChangeDelegate.Equals(a) != false)
                        {
                            m_aEventSinkHelpers.RemoveAt(c);
                            m_ConnectionPoint.Unadvise(d.m_dwCookie);
                            if (b > 1)
                            {
                                break;
                            }
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        c = c + 1;
                        if (c >= b)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
        /// <summary>
        /// Nothing is connected here. The first add call looks up the connection point from this
        /// container.
        /// </summary>
        public GridEvents_EventProvider(Object a)
        {
            // A COM object that lacks the container interface makes this cast throw
            // InvalidCastException.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)a;
        }
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
