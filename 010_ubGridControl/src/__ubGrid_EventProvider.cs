/*
 * Bridges the grid control's COM connection-point events to .NET delegates. The constructor keeps
 * the object it is given as a connection-point container, and nothing talks to it until the first
 * add_ call runs Init. Init finds one connection point by a fixed interface identifier and creates
 * the helper list. Each add_ method advises a new __ubGrid_SinkHelper, stores its cookie and
 * handler in it, and appends it to one list shared by every event kind. Each remove_ method
 * unadvises the first helper holding an equal delegate of its kind; when the last helper goes,
 * both fields are cleared so the next add runs Init again. All add and remove calls serialize on a
 * lock over this instance.
 */
namespace ubGridControl
{
    internal sealed partial class __ubGrid_EventProvider : __ubGrid_Event, System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor and never cleared. Init queries it again each time the
        /// connection point has been reset to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds helpers for all event kinds mixed together, in advise order. It is null before the
        /// first add and after the last removal. Its total Count across all kinds, not the count
        /// for one event, decides when the connection point is dropped.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means no helper is currently advised. Every add_ method treats null as the signal
        /// to run Init first, and a remove_ method resets it to null when the list empties.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called with the lock already held, and only when m_ConnectionPoint is null. It resolves
        /// the connection point from the container and starts an empty helper list. Any exception
        /// from the container propagates out of the calling add_ method, and that method's finally
        /// block still releases the lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp_pCP = null;
            System.Guid tmp_pGUID;
            // The Guid(byte[]) constructor requires exactly 16 bytes and throws on any other
            // length. Changing any byte changes which connection point the container is asked for.
            byte[] tmp_pBytes = new byte[16] { 122, 63, 230, 254, 126, 132, 68, 65, 144, 165, 14, 204, 41, 41, 216, 115 };
            tmp_pGUID = new System.Guid(tmp_pBytes);
            // The identifier goes by ref because the interop signature declares it that way. The
            // found connection point comes back through the out parameter.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp_pGUID, out tmp_pCP);
            m_ConnectionPoint = tmp_pCP;
            // A fresh list replaces whatever was there. In the shown code this is safe because the
            // list is null whenever the connection point is null: at first use, or after the last
            // removal cleared both.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes a RowColChange handler. A new helper is advised on every call and nothing
        /// deduplicates. Adding the same delegate twice creates two helpers with two cookies, so
        /// two removes are needed to detach both.
        /// </summary>
        public void add_RowColChange(__ubGrid_RowColChangeEventHandler handler)
        {
            // The lock is on this and is shared by every add_ and remove_ method, so the Init
            // check, the Advise call and the list append happen as one step. The try/finally
            // releases the lock even when Init or Advise throws.
            System.Threading.Monitor.Enter(this);
            try
            {
                // The first subscription of any event kind opens the connection. A later add of
                // another kind reuses the same connection point and list.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                // Advise hands the helper to the connection point as the event sink and returns a
                // cookie naming this one registration. Unadvise can detach this helper only with
                // that cookie, which is why it is stored on the helper.
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Only the RowColChange field of this helper is assigned. remove_ methods for
                // other events test their own field, so they never match this helper.
                tmp_EventSinkHelper.m_RowColChangeDelegate = handler;
                // The append comes after a successful Advise, so a throwing Advise leaves the list
                // as it was.
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Finds the first helper whose RowColChange delegate equals the handler, then unadvises
        /// and drops it. If nothing matches, the call returns without touching the connection
        /// point.
        /// </summary>
        public void remove_RowColChange(__ubGrid_RowColChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The count is read once, before the loop. A null list, meaning nothing was added
                // or everything was removed, yields 0, so the loop is skipped and
                // m_ConnectionPoint, which is also null then, is never dereferenced.
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    // The null check skips helpers registered for other events. Delegate.Equals
                    // compares the delegate type, target and method, so a new delegate made from
                    // the same instance method matches the stored one, while a null handler
                    // matches nothing.
                    if (tmp_EventSinkHelper.m_RowColChangeDelegate != null && tmp_EventSinkHelper.m_RowColChangeDelegate.Equals(handler))
                    {
                        // RemoveAt shifts later entries down by one. The stale count and index are
                        // never reused because the loop breaks right after this match.
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The cookie saved at advise time identifies this helper's registration on
                        // the connection point.
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // The count was taken before removal, so 1 means the list is now empty.
                        // For example, with one Click helper and one Scroll helper the count is 2,
                        // so removing Scroll keeps the connection; removing Click next sees 1 and
                        // clears both fields.
                        if (tmp_EventSinkCount == 1)
                        {
                            // Clearing both fields together keeps Init's assumption true, so the
                            // next add_ call of any kind runs Init again and starts a new list.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops at the first match. For example, if handler A was added twice as
                        // helpers with cookies c1 then c2, one remove unadvises c1 and leaves the
                        // c2 helper live.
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
        /// Uses the same lock, lazy Init, advise and append steps as the other add_ methods,
        /// storing the handler in the helper's resize field. A Resize subscriber alone is enough to
        /// open the connection point.
        /// </summary>
        public void add_Resize(__ubGrid_ResizeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                // The cookie is unique to this Advise call, so two Resize subscriptions of the
                // same handler still get separate cookies.
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                tmp_EventSinkHelper.m_ResizeDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only helpers with a non-null resize field can match. A Resize handler registered through
        /// a different event's add_ method is a different delegate type and so never equal here.
        /// </summary>
        public void remove_Resize(__ubGrid_ResizeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_ResizeDelegate != null && tmp_EventSinkHelper.m_ResizeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // Counts helpers of every kind. If other events still have subscribers,
                        // removing the last Resize handler keeps the connection point open.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Advises one helper per call for AfterDeleteRow. Each subscription costs one Advise call
        /// on the connection point and one list entry.
        /// </summary>
        public void add_AfterDeleteRow(__ubGrid_AfterDeleteRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The handler is stored after Advise returns. Any callback the connection point
                // makes to this helper before this assignment finds the field unset.
                tmp_EventSinkHelper.m_AfterDeleteRowDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same scan as the other remove_ methods, keyed on the AfterDeleteRow field. Calling it
        /// before any add, or after every helper is gone, is a no-op because the list is null.
        /// </summary>
        public void remove_AfterDeleteRow(__ubGrid_AfterDeleteRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_AfterDeleteRowDelegate != null && tmp_EventSinkHelper.m_AfterDeleteRowDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // Example: three helpers for AfterDeleteRow, KeyUp and Click give a count
                        // of 3, so removing the AfterDeleteRow one leaves two helpers and the
                        // connection point in place.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a BeforeDeleteRow handler. The lazy Init check happens under the lock, so two
        /// threads adding at once cannot both run Init.
        /// </summary>
        public void add_BeforeDeleteRow(__ubGrid_BeforeDeleteRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The handler reaches only this helper's BeforeDeleteRow field. Each event kind
                // has its own field on the helper.
                tmp_EventSinkHelper.m_BeforeDeleteRowDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeDeleteRow registration. List order is advise order, so among equal
        /// handlers the earliest added is removed first.
        /// </summary>
        public void remove_BeforeDeleteRow(__ubGrid_BeforeDeleteRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_BeforeDeleteRowDelegate != null && tmp_EventSinkHelper.m_BeforeDeleteRowDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise runs while the lock is held, so the list and the connection
                        // point stay consistent with each other for other callers.
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes an AfterAddRow handler through a new sink helper and records the returned
        /// cookie with it.
        /// </summary>
        public void add_AfterAddRow(__ubGrid_AfterAddRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                tmp_EventSinkHelper.m_AfterAddRowDelegate = handler;
                // The list only grows here and shrinks in the remove_ methods. Nothing else in the
                // shown code prunes it.
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches on the AfterAddRow field only. A handler that was never added leaves the list
        /// and connection untouched.
        /// </summary>
        public void remove_AfterAddRow(__ubGrid_AfterAddRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_AfterAddRowDelegate != null && tmp_EventSinkHelper.m_AfterAddRowDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // The list is non-empty whenever a match was found. A count of 1 therefore
                        // always means this removal emptied it.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a BeforeAddRow handler. If the connection was torn down by an earlier final
        /// removal, this call re-runs Init and builds a new list.
        /// </summary>
        public void add_BeforeAddRow(__ubGrid_BeforeAddRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // One helper carries one handler. Subscribing to two events means two helpers and
                // two Advise registrations.
                tmp_EventSinkHelper.m_BeforeAddRowDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Detaches the first BeforeAddRow helper equal to the handler, unadvising its cookie
        /// before the list might be released.
        /// </summary>
        public void remove_BeforeAddRow(__ubGrid_BeforeAddRowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_BeforeAddRowDelegate != null && tmp_EventSinkHelper.m_BeforeAddRowDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
                            // After this reset the container is queried again on the next add_,
                            // because the old connection point reference is gone.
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
        /// Subscribes an AfterEdit handler with the same advise-and-record steps as the other add_
        /// methods.
        /// </summary>
        public void add_AfterEdit(__ubGrid_AfterEditEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                // If Advise throws, no helper is recorded and no cookie is stored. The exception
                // leaves this method after the lock is released.
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                tmp_EventSinkHelper.m_AfterEditDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest AfterEdit helper equal to the handler. Delegates of other events
        /// never match because the check reads only the AfterEdit field.
        /// </summary>
        public void remove_AfterEdit(__ubGrid_AfterEditEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_AfterEditDelegate != null && tmp_EventSinkHelper.m_AfterEditDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Using the helper's own cookie detaches exactly this registration. Other
                        // helpers, even ones holding an equal handler, stay advised.
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a BeforeEdit handler. Its helper shares the single connection point with
        /// every other event kind.
        /// </summary>
        public void add_BeforeEdit(__ubGrid_BeforeEditEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Only the BeforeEdit field is set, which lets remove_BeforeEdit find this helper
                // later.
                tmp_EventSinkHelper.m_BeforeEditDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Linear search over all helpers of all kinds. The cost grows with the total number of
        /// subscriptions, not only BeforeEdit ones.
        /// </summary>
        public void remove_BeforeEdit(__ubGrid_BeforeEditEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_BeforeEditDelegate != null && tmp_EventSinkHelper.m_BeforeEditDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // Example: a lone BeforeEdit helper gives a count of 1, so its removal
                        // clears both the list and the connection point.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a Scroll handler through a newly advised helper.
        /// </summary>
        public void add_Scroll(__ubGrid_ScrollEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Storing the handler in the Scroll field is what makes this helper findable by
                // remove_Scroll.
                tmp_EventSinkHelper.m_ScrollDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Scroll registration. The break means a second equal Scroll handler stays
        /// subscribed.
        /// </summary>
        public void remove_Scroll(__ubGrid_ScrollEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_ScrollDelegate != null && tmp_EventSinkHelper.m_ScrollDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // The count was captured before RemoveAt, so this test reflects the list
                        // size before the current removal.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a MouseUp handler, opening the connection point first if none is held.
        /// </summary>
        public void add_MouseUp(__ubGrid_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The helper's MouseUp field receives the handler after the cookie is recorded.
                tmp_EventSinkHelper.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Scans for a MouseUp helper with an equal delegate. A null handler matches nothing, so
        /// removing null does nothing.
        /// </summary>
        public void remove_MouseUp(__ubGrid_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_MouseUpDelegate != null && tmp_EventSinkHelper.m_MouseUpDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The helper has already left the list by the time Unadvise is called with
                        // its cookie.
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a MouseMove handler. Each subscription adds one helper to the shared list.
        /// </summary>
        public void add_MouseMove(__ubGrid_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Only the MouseMove field is assigned on this helper.
                tmp_EventSinkHelper.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first equal MouseMove registration and unadvises its cookie.
        /// </summary>
        public void remove_MouseMove(__ubGrid_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_MouseMoveDelegate != null && tmp_EventSinkHelper.m_MouseMoveDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
                            // Dropping the connection point reference together with the list keeps
                            // the two fields in step: both null or both set.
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
        /// Subscribes a MouseDown handler through a new helper and stores its cookie.
        /// </summary>
        public void add_MouseDown(__ubGrid_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The handler goes into the MouseDown field, keeping this helper distinct from
                // other kinds for removal.
                tmp_EventSinkHelper.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseDown registration. The loop bound uses the count read before any
        /// removal, which stays valid because the loop exits right after RemoveAt.
        /// </summary>
        public void remove_MouseDown(__ubGrid_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_MouseDownDelegate != null && tmp_EventSinkHelper.m_MouseDownDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a KeyUp handler, running Init on the first subscription or after a full
        /// teardown.
        /// </summary>
        public void add_KeyUp(__ubGrid_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Storing the handler in the KeyUp field lets remove_KeyUp find it.
                tmp_EventSinkHelper.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first KeyUp helper equal to the handler and detaches it from the connection
        /// point.
        /// </summary>
        public void remove_KeyUp(__ubGrid_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_KeyUpDelegate != null && tmp_EventSinkHelper.m_KeyUpDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // Example: KeyUp and KeyDown helpers present give a count of 2, so
                        // removing KeyUp leaves KeyDown advised and the connection open.
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a KeyPress handler. The lock makes the check of m_ConnectionPoint and the
        /// following Advise call one step.
        /// </summary>
        public void add_KeyPress(__ubGrid_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Only the KeyPress field is set on this helper.
                tmp_EventSinkHelper.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyPress registration by delegate equality. A handler built anew from the
        /// same method and target still matches.
        /// </summary>
        public void remove_KeyPress(__ubGrid_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_KeyPressDelegate != null && tmp_EventSinkHelper.m_KeyPressDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a KeyDown handler through a freshly advised helper.
        /// </summary>
        public void add_KeyDown(__ubGrid_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The KeyDown field holds the handler that remove_KeyDown later compares against.
                tmp_EventSinkHelper.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first matching KeyDown helper. Nothing is touched when no KeyDown helper is
        /// equal to the handler.
        /// </summary>
        public void remove_KeyDown(__ubGrid_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_KeyDownDelegate != null && tmp_EventSinkHelper.m_KeyDownDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a DblClick handler. The helper is advised before it is added to the list.
        /// </summary>
        public void add_DblClick(__ubGrid_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The handler is stored in the DblClick field only.
                tmp_EventSinkHelper.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one DblClick registration and unadvises its cookie. The connection is released
        /// only if it was the last helper of any kind.
        /// </summary>
        public void remove_DblClick(__ubGrid_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_DblClickDelegate != null && tmp_EventSinkHelper.m_DblClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a BtnClick handler with its own helper and cookie.
        /// </summary>
        public void add_BtnClick(__ubGrid_BtnClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // Only the BtnClick field is assigned, separate from the Click field used by
                // add_Click.
                tmp_EventSinkHelper.m_BtnClickDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches on the BtnClick field, so Click handlers are never removed here even when they
        /// hold an equal delegate value.
        /// </summary>
        public void remove_BtnClick(__ubGrid_BtnClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_BtnClickDelegate != null && tmp_EventSinkHelper.m_BtnClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Subscribes a Click handler. This shares the same lazy Init and list as every other
        /// event.
        /// </summary>
        public void add_Click(__ubGrid_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                __ubGrid_SinkHelper tmp_EventSinkHelper = new __ubGrid_SinkHelper();
                int tmp_dwCookie = 0;
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_dwCookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_dwCookie;
                // The Click field receives the handler, the one remove_Click compares.
                tmp_EventSinkHelper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first Click helper equal to the handler. As in every remove_ method, the
        /// last removal of any kind also clears the connection point and list.
        /// </summary>
        public void remove_Click(__ubGrid_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tmp_EventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < tmp_EventSinkCount; i++)
                {
                    __ubGrid_SinkHelper tmp_EventSinkHelper = (__ubGrid_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_ClickDelegate != null && tmp_EventSinkHelper.m_ClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        if (tmp_EventSinkCount == 1)
                        {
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
        /// Stores the container only. No COM call happens here; the connection point is looked up
        /// on the first add_.
        /// </summary>
        public __ubGrid_EventProvider(object container)
        {
            // An object that does not implement the connection-point container interface fails
            // this cast with InvalidCastException at construction.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Looks up a non-public instance method named Finalize by reflection and invokes it
        /// directly, then calls GC.SuppressFinalize so the garbage collector does not run the
        /// finalizer again. Dispose does no unadvising of its own and takes no lock.
        /// </summary>
        public void Dispose()
        {
            // Invoke is called with this as the target and no arguments. An exception thrown
            // inside arrives wrapped in TargetInvocationException, and in that case the
            // SuppressFinalize call below is not reached.
            GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
