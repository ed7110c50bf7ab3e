/*
 * Routes COM connection-point events from a grid control to .NET delegates. The constructor keeps
 * the object's connection-point container, and the first add_ call runs Init, which looks up the
 * connection point for the __SCGrid interface and creates the helper list. Each add_ method
 * advises a new __SCGrid_SinkHelper on that point, stores the returned cookie and one delegate on
 * it, and appends it to the list. Each remove_ method finds the first helper holding an equal
 * delegate in the matching field, removes it and unadvises its cookie. When the last helper goes,
 * the connection point and the list are both dropped, so the next add_ looks them up again. Every
 * add_ and remove_ locks the instance, so they run one at a time over the shared list.
 */
namespace prjSCGrid
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class __SCGrid_EventProvider : __SCGrid_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor from the object it is given. Init asks it for the connection
        /// point each time the provider goes from no subscribers to one.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one __SCGrid_SinkHelper per subscription, for all events together, in the order
        /// they were added. It is null until the first add and again after the last remove, and it
        /// is only read or changed while the instance lock is held.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means the point has not been looked up yet, or was released when the last
        /// subscriber left. Every add_ method tests it to decide whether to call Init. Init sets it
        /// together with the helper list, and the remove_ methods clear both at once.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point and starts an empty helper list. It runs only from add_
        /// methods, which already hold the instance lock. If FindConnectionPoint fails, COM interop
        /// turns the error into an exception before either field is assigned, so the provider stays
        /// uninitialized and the next add_ call tries again.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            // The events arrive through the __SCGrid interface, so the GUID of that type is the
            // interface ID the container is asked for.
            Guid riid = typeof(__SCGrid).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            // The list is created here rather than in the constructor, so a provider that never
            // gets a subscriber never allocates it.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes h by advising a new sink helper of its own on the connection point, calling
        /// Init first if the point is not yet known. Adding the same h twice advises twice and
        /// leaves two helpers, and each one needs its own remove_SearchResult call.
        /// </summary>
        public void add_SearchResult(__SCGrid_SearchResultEventHandler h)
        {
            // This is the same lock every add_ and remove_ takes, so the lazy Init and the list
            // append cannot interleave with another thread's subscription change.
            Monitor.Enter(this);
            try
            {
                // The point is null both before the first subscription of any event and after the
                // last one is removed, and in either case it has to be found again.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Advise connects the helper as a sink and returns the cookie that identifies this
                // one connection. If it throws, the helper never reaches the list, and the finally
                // block still releases the lock.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                // The cookie is kept on the helper because remove_SearchResult needs it for
                // Unadvise, and it is the only link back to this connection.
                helper.m_dwCookie = pdwCookie;
                // Only the SearchResult field is set. Every other delegate field on this helper
                // stays null, which is how the other remove_ methods skip it.
                helper.m_SearchResultDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                // This runs even when Init or Advise throws, so an error never leaves the instance
                // locked.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes h by scanning the helpers from the front for the first one whose
        /// SearchResult delegate equals h, then removing and unadvising it. Only one helper is
        /// removed per call. If no helper matches, or nothing was ever added, nothing changes and
        /// no error is raised.
        /// </summary>
        public void remove_SearchResult(__SCGrid_SearchResultEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The list is null before the first add and after the last remove, so both cases
                // count as zero subscribers.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                // The do-while body runs at least once, so this guard keeps it from reading index
                // 0 of an empty list.
                if (0 < count)
                {
                    do
                    {
                        // Every entry in the list was put there by an add_ method, so this cast
                        // holds for all of them.
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers made for other events hold null here, so the null test skips
                        // them. Equals compares delegates by target and method, so a new delegate
                        // built from the same method and object still matches the stored one.
                        if ((helper.m_SearchResultDelegate != null) && helper.m_SearchResultDelegate.Equals(h))
                        {
                            // The entry is taken out of the list before Unadvise, so it is gone
                            // even if Unadvise throws. The method returns straight after, so the
                            // count read before removal is never used to index again.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise with the stored cookie disconnects only this helper; all
                            // other helpers keep their own connections.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so a value of 1 means the helper
                            // just removed was the last. For example, with one SearchResult
                            // helper, count is 1 and both fields are cleared; with three helpers
                            // of any events, count is 3 and both fields are kept.
                            if (count <= 1)
                            {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Returning from inside the try still runs the finally block, so the
                            // lock is released on this path too.
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Works like add_SearchResult but stores h in the PopulateGrid field. Every call costs one
        /// Advise on the shared connection point, whatever other events already have subscribers.
        /// </summary>
        public void add_PopulateGrid(__SCGrid_PopulateGridEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // If a handler for another event was added first, the point is already set and
                // Init is skipped; only the very first subscription of any kind pays for the
                // lookup.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The helper object itself is passed as the sink, so the connection point calls
                // into it, and it is the helper that carries the delegate below.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Storing the delegate on the helper ties this PopulateGrid subscription to
                // exactly one cookie.
                helper.m_PopulateGridDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest-added helper whose PopulateGrid delegate equals h. For example,
        /// with helpers [PopulateGrid A, Click B, PopulateGrid A], removing A stops at index 0 and
        /// unadvises that helper. The second A stays subscribed, and because count is 3 the point
        /// and list are kept.
        /// </summary>
        public void remove_PopulateGrid(__SCGrid_PopulateGridEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The count is taken once, and the loop never runs past it, because a match ends
                // the method before the list shrinks again.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // A helper added by add_Click has a null PopulateGrid field, so at index 1
                        // of the example above the test fails and the scan moves on.
                        if ((helper.m_PopulateGridDelegate != null) && helper.m_PopulateGridDelegate.Equals(h))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The test uses the count from before the removal, so it cannot drop
                            // the connection point while other helpers of any event still hold
                            // connections.
                            if (count <= 1)
                            {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for ValidateRow with its own helper and cookie. All events share one list
        /// and one connection point, so calling add_Click and then add_ValidateRow runs Init only
        /// once, during add_Click.
        /// </summary>
        public void add_ValidateRow(__SCGrid_ValidateRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // This lazy check is the only place Init is reached, so the connection point is
                // never requested unless at least one handler is being added.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Each helper is advised separately, so the control sees one sink per
                // subscription, not one per event type.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The ValidateRow field is the one remove_ValidateRow compares against; the other
                // fields are left empty.
                helper.m_ValidateRowDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one ValidateRow subscription equal to h. A delegate that was never
        /// added, or was already removed, falls through the loop and returns with the list and
        /// connection untouched.
        /// </summary>
        public void remove_ValidateRow(__SCGrid_ValidateRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list is treated the same as an empty one; no list is created on the
                // remove path.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Both the null test and the equality test have to pass, so a helper
                        // created for any other event can never be removed through this method.
                        if ((helper.m_ValidateRowDelegate != null) && helper.m_ValidateRowDelegate.Equals(h))
                        {
                            // RemoveAt shifts later entries down by one. The method returns right
                            // after, so no entry is skipped or read at a stale index.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Clearing the point makes the next add_ of any event call Init
                                // again and request a fresh connection point from the container.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a TextChange subscriber. The steps run in a fixed order: make sure the point
        /// exists, advise a new helper, record its cookie and delegate, then append it. If any step
        /// throws, the later steps do not run.
        /// </summary>
        public void add_TextChange(__SCGrid_TextChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A fresh helper is used for every subscription, even for a delegate that is
                // already subscribed; helpers are never shared between calls.
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Advise needs the connection point that Init assigned above, which is why the
                // null check comes first.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_TextChangeDelegate = h;
                // The helper is only appended after Advise succeeds, so every helper in the list
                // has a valid cookie to unadvise.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Drops one TextChange subscription equal to h, searching from index 0 upward and stopping
        /// at the first match.
        /// </summary>
        public void remove_TextChange(__SCGrid_TextChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // With a list of two helpers, count is 2, and the loop below reads indexes 0 and 1
                // at most.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Delegate equality, not reference identity, decides the match. Passing a
                        // new delegate for the same method and target removes a helper added with
                        // a different delegate instance.
                        if ((helper.m_TextChangeDelegate != null) && helper.m_TextChangeDelegate.Equals(h))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // After this call the control stops delivering to this helper's
                            // cookie. The helper object is no longer referenced by the list.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // With count 2, removing one TextChange helper leaves the other
                                // helper in place, and the point and list stay as they are.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for SplitCols. A null h is advised and stored like any other delegate, but
        /// remove_SplitCols(null) can never match it because the scan there skips null fields.
        /// </summary>
        public void add_SplitCols(__SCGrid_SplitColsEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init also creates the helper list, so the append below always finds a list after
                // this check has run.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The out parameter starts at 0 and receives the cookie assigned by the connection
                // point for this sink.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // This is the only delegate field set on this helper; remove_SplitCols looks for
                // the helper by this field.
                helper.m_SplitColsDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first SplitCols helper whose delegate equals h. The lock is the same
        /// one the add_ methods take, so a removal cannot run between another thread's Advise and
        /// its list append.
        /// </summary>
        public void remove_SplitCols(__SCGrid_SplitColsEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Before any subscription, and after the last one is removed, the list is null and
                // this method returns without entering the loop.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // A null h never matches here, because the left-hand test requires the
                        // stored SplitCols delegate to be non-null first.
                        if ((helper.m_SplitColsDelegate != null) && helper.m_SplitColsDelegate.Equals(h))
                        {
                            // Because only one entry is removed before returning, a delegate added
                            // twice needs two calls to be fully unsubscribed.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Only the call that removes the final helper clears the fields;
                                // every other removal leaves the connection point in use.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a ScrollTrackCol subscriber. The lock is taken on the provider object itself, so
        /// any other code that locks the same object also waits for, and blocks, these methods.
        /// </summary>
        public void add_ScrollTrackCol(__SCGrid_ScrollTrackColEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Monitor locks are re-entrant for the same thread, so the call to Init here runs
                // under the lock already held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Every subscription adds one connection on the control, and each connection has a
                // distinct cookie.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Setting the delegate on the helper is what links this connection to h; the
                // cookie alone does not identify the handler.
                helper.m_ScrollTrackColDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ScrollTrackCol subscription equal to h and disconnects its cookie. A
        /// second call with the same h removes the next matching helper, if one exists.
        /// </summary>
        public void remove_ScrollTrackCol(__SCGrid_ScrollTrackColEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The list can hold helpers of every event type, so count is the total number of
                // subscriptions, not only the ScrollTrackCol ones.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // A list holding only helpers from other events runs through every index
                        // without a match and ends at the return after the loop.
                        if ((helper.m_ScrollTrackColDelegate != null) && helper.m_ScrollTrackColDelegate.Equals(h))
                        {
                            // Removal and Unadvise happen together under the lock, so the list and
                            // the control's connections do not drift apart between threads.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Setting the point to null here is what makes the null check in
                                // the add_ methods call Init again.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for ScrollTrackRow. Duplicates are kept: adding h three times gives three
        /// helpers with three cookies, and each needs one remove_ScrollTrackRow call.
        /// </summary>
        public void add_ScrollTrackRow(__SCGrid_ScrollTrackRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point is looked up on demand and released when the last
                // subscriber leaves, so it is not held while there are no helpers.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // If the control refuses the connection, the exception leaves this method before
                // the helper is stored, so no cookie-less helper is kept.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // After this assignment the helper holds both the cookie and the delegate, which
                // is all the matching remove_ method needs.
                helper.m_ScrollTrackRowDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Takes away one ScrollTrackRow subscription. For example, after three adds of h, the
        /// first call removes the helper at the lowest index, and count 3 keeps the point and the
        /// list.
        /// </summary>
        public void remove_ScrollTrackRow(__SCGrid_ScrollTrackRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The count is read under the lock, so no add_ from another thread can change it
                // during the scan.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only the ScrollTrackRow field is compared; a helper that happens to hold
                        // h under a different event's field is not touched.
                        if ((helper.m_ScrollTrackRowDelegate != null) && helper.m_ScrollTrackRowDelegate.Equals(h))
                        {
                            // The matched helper is taken out by index, so an earlier helper
                            // holding an equal delegate for another event stays in place.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // When the removed helper was the only one, the list is dropped
                                // rather than left empty, and a later add_ creates a new one
                                // through Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a Scroll subscriber with its own sink connection. Because the list is in append
        /// order, later removes of an equal delegate take the earliest-added helper first.
        /// </summary>
        public void add_Scroll(__SCGrid_ScrollEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The check and Init both run inside the lock, so two threads adding their first
                // handlers at once cannot both look up the connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The connection point passes the helper events for this connection until Unadvise
                // is called with the cookie stored below.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The Scroll field is what remove_Scroll compares against, so it must hold the
                // same delegate the caller will later remove.
                helper.m_ScrollDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the earliest Scroll helper whose delegate equals h. Unsubscribing a handler
        /// that was never added is a silent no-op.
        /// </summary>
        public void remove_Scroll(__SCGrid_ScrollEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A ternary is used here because, unlike the add_ path, this method must not call
                // Init when the list is missing.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The stored delegate is the receiver of Equals, and its null check comes
                        // first, so a null stored delegate is skipped, not dereferenced.
                        if ((helper.m_ScrollDelegate != null) && helper.m_ScrollDelegate.Equals(h))
                        {
                            // Removing by index is chosen over removing by value, so only the
                            // helper found at this position is taken out.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Both fields are cleared together, keeping the rule that a null
                                // connection point always comes with a null list after a remove.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for ResizeRow. The new helper is appended at the end, after the helpers of
        /// all earlier subscriptions of any event.
        /// </summary>
        public void add_ResizeRow(__SCGrid_ResizeRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Without this check the Advise call below would be made on a null connection
                // point for the first subscriber.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // One Advise call per subscription means the control keeps one connection per
                // handler added, not one per event.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // A ResizeRow helper carries no other delegate, so removing it never affects
                // subscriptions to other events.
                helper.m_ResizeRowDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ResizeRow subscription equal to h. For example, with helpers [ResizeRow A,
        /// ResizeCol A], count is 2, index 0 matches and is removed, and the ResizeCol helper keeps
        /// its connection.
        /// </summary>
        public void remove_ResizeRow(__SCGrid_ResizeRowEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // If the list was dropped by a previous last removal, count is 0 and the method
                // returns without touching the point.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // In the example, the ResizeCol helper at index 1 has a null ResizeRow
                        // field, so it would be skipped even though it holds the same A.
                        if ((helper.m_ResizeRowDelegate != null) && helper.m_ResizeRowDelegate.Equals(h))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 2 in that example the test is false, so the point and
                            // list stay for the remaining ResizeCol helper.
                            if (count <= 1)
                            {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a ResizeCol subscriber. The lock is held across Init and Advise, so a slow COM call
        /// here delays every other add_ and remove_ on this provider.
        /// </summary>
        public void add_ResizeCol(__SCGrid_ResizeColEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The point is shared by all events, so a ResizeCol subscription reuses the
                // connection point found for any earlier subscriber.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The cookie returned here is unique to this helper's connection and is the only
                // value Unadvise accepts for it.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The helper is created with all delegate fields unset, and only this one is
                // filled in.
                helper.m_ResizeColDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ResizeCol helper whose delegate equals h. If Unadvise throws, the
        /// helper has already left the list, the exception propagates, and the point and list are
        /// not cleared.
        /// </summary>
        public void remove_ResizeCol(__SCGrid_ResizeColEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Reading the count once is enough, because the method never continues scanning
                // after it removes an entry.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The scan compares every helper in list order, so its cost grows with the
                        // total number of subscriptions across all events.
                        if ((helper.m_ResizeColDelegate != null) && helper.m_ResizeColDelegate.Equals(h))
                        {
                            // This step comes before Unadvise, so after an Unadvise exception the
                            // list no longer holds this helper.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The fields are only cleared after Unadvise returns, so an
                                // exception from Unadvise leaves them set.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for MouseUp with a separate helper. There is no limit on the number of
        /// helpers; each add grows the list by one.
        /// </summary>
        public void add_MouseUp(__SCGrid_MouseUpEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Mouse event subscriptions follow the same lazy start-up as every other event,
                // through the shared connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The helper becomes a connected sink as soon as Advise returns, and the delegate
                // is set on it in the following lines.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only the MouseUp slot is filled; the helper ignores every other delegate field.
                helper.m_MouseUpDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one MouseUp handler equal to h and disconnects its helper. Other MouseUp
        /// handlers that are not equal to h keep running.
        /// </summary>
        public void remove_MouseUp(__SCGrid_MouseUpEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Calling this before any add_ is allowed: the null list counts as zero and the
                // method just returns.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only the first equal MouseUp helper is acted on; later equal ones are
                        // found by later calls.
                        if ((helper.m_MouseUpDelegate != null) && helper.m_MouseUpDelegate.Equals(h))
                        {
                            // The list keeps its order for the remaining helpers, which decides
                            // which equal delegate a later remove finds first.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Clearing happens only when count, read before removal, was 1;
                                // for example, count 1 becomes an empty list, which is then
                                // dropped.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a MouseMove subscriber. As with every add_, the subscription is a connection on the
        /// control that lasts until the matching remove_ unadvises its cookie.
        /// </summary>
        public void add_MouseMove(__SCGrid_MouseMoveEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A provider whose subscribers have all been removed comes back here and runs Init
                // again on its next add.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The connection point gives out a new cookie for each Advise call, so repeated
                // subscriptions of the same delegate are still told apart.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The MouseMove delegate is kept alongside the cookie so the two can be matched
                // again on removal.
                helper.m_MouseMoveDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseMove subscription. Each remove_ call unadvises exactly one cookie, so
        /// the number of calls needed equals the number of equal subscriptions.
        /// </summary>
        public void remove_MouseMove(__SCGrid_MouseMoveEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The zero count from a null list makes the guard below skip the loop entirely.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Equality is checked on the MouseMove field only, so a helper for MouseUp
                        // or MouseDown holding the same delegate is left alone.
                        if ((helper.m_MouseMoveDelegate != null) && helper.m_MouseMoveDelegate.Equals(h))
                        {
                            // After RemoveAt the helper is reachable only through the local
                            // variable, which is then used for Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The point is released only once no helper of any event is left.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for MouseDown. The helper is created after Init so that an exception from
        /// the lookup leaves no half-built state behind.
        /// </summary>
        public void add_MouseDown(__SCGrid_MouseDownEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The shared point is reused for all mouse events, so MouseDown after MouseUp
                // costs no second lookup.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Advise is made under the lock, so cookies and list entries are added one
                // subscription at a time.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The MouseDown slot identifies the helper's event for remove_MouseDown.
                helper.m_MouseDownDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first MouseDown helper equal to h. For example, with [MouseDown A,
        /// MouseDown B], removing B scans index 0 without a match, matches at index 1, removes it,
        /// and keeps the point because count is 2.
        /// </summary>
        public void remove_MouseDown(__SCGrid_MouseDownEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // In that example count is 2, so the loop can visit indexes 0 and 1.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // At index 0 the stored A is not equal to B, so the scan advances.
                        if ((helper.m_MouseDownDelegate != null) && helper.m_MouseDownDelegate.Equals(h))
                        {
                            // Removing index 1 leaves A at index 0 with its cookie still
                            // connected.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The point and list are kept in the example, because count was 2
                                // before the removal.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEStartDrag subscriber with its own sink connection; the steps are the same as
        /// for every other event, and only the delegate field differs.
        /// </summary>
        public void add_OLEStartDrag(__SCGrid_OLEStartDragEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init runs at most once per stretch of time with subscribers, starting over after
                // the last helper is removed.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The cookie obtained here is what later detaches this particular helper.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Leaving every other delegate field null keeps this helper invisible to the other
                // remove_ methods.
                helper.m_OLEStartDragDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes a single OLEStartDrag subscription whose delegate equals h. An unmatched h
        /// leaves every connection in place.
        /// </summary>
        public void remove_OLEStartDrag(__SCGrid_OLEStartDragEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Helpers for every event share this list, so count includes non-OLEStartDrag
                // entries the scan must step over.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Stepping over other events relies on their OLEStartDrag field being
                        // null, which holds for every helper made by the other add_ methods.
                        if ((helper.m_OLEStartDragDelegate != null) && helper.m_OLEStartDragDelegate.Equals(h))
                        {
                            // The helper is removed at its current index; the remaining entries
                            // keep their relative order.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Dropping the list here means the next subscription of any event
                                // begins with a new empty list from Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for OLESetData. Since every add_ takes the instance lock, OLESetData
        /// subscriptions are ordered with those of every other event in the list.
        /// </summary>
        public void add_OLESetData(__SCGrid_OLESetDataEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The first subscriber of any kind triggers the lookup; OLESetData is not special
                // here.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // A new connection is opened on the shared point for this single delegate.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The OLESetData field and the cookie together identify the subscription.
                helper.m_OLESetDataDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first OLESetData helper whose delegate equals h, then disconnects it.
        /// </summary>
        public void remove_OLESetData(__SCGrid_OLESetDataEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // count is 0 when no subscriptions exist, which is also the state right after the
                // last one is removed.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The null check must stay ahead of Equals; reversing it would call Equals
                        // on a null field of a helper made for another event.
                        if ((helper.m_OLESetDataDelegate != null) && helper.m_OLESetDataDelegate.Equals(h))
                        {
                            // The entry is removed before disconnecting, so even an exception from
                            // Unadvise does not leave it in the list.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The connection point is cleared only when the list held this one
                                // helper before the removal.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEGiveFeedback subscriber. Adding it does not change or re-advise any helper
        /// already in the list.
        /// </summary>
        public void add_OLEGiveFeedback(__SCGrid_OLEGiveFeedbackEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The lookup is skipped whenever another subscription already holds the point
                // open.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Each call connects a new sink, even when an equal OLEGiveFeedback delegate is
                // already connected.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // remove_OLEGiveFeedback compares against this field to find the helper again.
                helper.m_OLEGiveFeedbackDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLEGiveFeedback subscription equal to h. Nothing happens if the list is
        /// empty or has no equal delegate in this field.
        /// </summary>
        public void remove_OLEGiveFeedback(__SCGrid_OLEGiveFeedbackEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The list may hold helpers only from other events, in which case the scan runs
                // but finds nothing.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The OLEGiveFeedback field is non-null only on helpers made by
                        // add_OLEGiveFeedback, so no other helper can match here.
                        if ((helper.m_OLEGiveFeedbackDelegate != null) && helper.m_OLEGiveFeedbackDelegate.Equals(h))
                        {
                            // Only this index is removed; equal delegates at higher indexes stay
                            // until further calls.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // After this, both fields are null, which is the same state as a
                                // newly constructed provider.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for OLEDragOver. The lock makes the check of the point, the Advise and the
        /// append one step as seen by other threads.
        /// </summary>
        public void add_OLEDragOver(__SCGrid_OLEDragOverEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null point here means either a new provider or one whose subscribers were all
                // removed.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The sink for this subscription is connected here and given its own cookie.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only this delegate field is set, so the helper answers to remove_OLEDragOver
                // alone.
                helper.m_OLEDragOverDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the earliest OLEDragOver helper equal to h and unadvises it. At most one
        /// helper is touched per call.
        /// </summary>
        public void remove_OLEDragOver(__SCGrid_OLEDragOverEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The null test covers removal before any add, which returns without error.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only helpers whose OLEDragOver field equals h can match, so the scan
                        // stops at the first such helper.
                        if ((helper.m_OLEDragOverDelegate != null) && helper.m_OLEDragOverDelegate.Equals(h))
                        {
                            // The helper leaves the list first, and its cookie is used just after
                            // to disconnect it.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The last removal releases the connection point, so no point is
                                // held while there are no subscribers.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEDragDrop subscriber. If Advise throws, the lock is released and the list is
        /// unchanged, though Init may already have run and set the point.
        /// </summary>
        public void add_OLEDragDrop(__SCGrid_OLEDragDropEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // This is the same lazy-start check as in every other add_ method, sharing the one
                // connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The cookie comes back through the out parameter and is stored at once on the
                // helper.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The helper is tied to OLEDragDrop by this field alone.
                helper.m_OLEDragDropDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLEDragDrop subscription equal to h. An unknown h is ignored.
        /// </summary>
        public void remove_OLEDragDrop(__SCGrid_OLEDragDropEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Reads the shared list size under the lock; a null list means there is nothing to
                // remove.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Delegate equality here lets a caller remove with any delegate for the
                        // same method and target, not only the instance it added.
                        if ((helper.m_OLEDragDropDelegate != null) && helper.m_OLEDragDropDelegate.Equals(h))
                        {
                            // The list shrinks by one here, and the saved count is not used again
                            // because the method returns next.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Only the removal of the sole remaining helper releases the
                                // connection point and list.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for OLECompleteDrag through a new helper with its own cookie on the shared
        /// point.
        /// </summary>
        public void add_OLECompleteDrag(__SCGrid_OLECompleteDragEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init fills in both the point and the list, which the steps below rely on.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // A new connection is opened for this subscription, separate from every other
                // helper's.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Setting only this delegate makes the helper match in remove_OLECompleteDrag and
                // nowhere else.
                helper.m_OLECompleteDragDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first OLECompleteDrag subscription equal to h and closes its connection.
        /// </summary>
        public void remove_OLECompleteDrag(__SCGrid_OLECompleteDragEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // With no list, count is 0 and the scan is skipped.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The null test keeps helpers for other events out of the comparison.
                        if ((helper.m_OLECompleteDragDelegate != null) && helper.m_OLECompleteDragDelegate.Equals(h))
                        {
                            // The matched helper is removed by index before its connection is
                            // closed.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // With count 1, this was the only helper, so the point and the
                                // list are released.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a KeyUp subscriber. Every add_ call, including this one, appends exactly one helper
        /// and makes exactly one Advise call, or does neither if Advise throws.
        /// </summary>
        public void add_KeyUp(__SCGrid_KeyUpEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The first handler added, of any event, makes the provider look up its connection
                // point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Advise registers the helper with the control and returns its cookie.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The KeyUp field holds h so that a later remove_KeyUp can find this helper.
                helper.m_KeyUpDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one KeyUp handler equal to h. For example, with [KeyDown A, KeyUp A,
        /// KeyPress A], removing A scans index 0 and skips it, matches at index 1, and leaves the
        /// other two helpers connected.
        /// </summary>
        public void remove_KeyUp(__SCGrid_KeyUpEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // In that example count is 3, giving loop indexes 0 to 2 at most.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // At index 0 the KeyUp field of the KeyDown helper is null, so the test
                        // fails even though that helper also holds A.
                        if ((helper.m_KeyUpDelegate != null) && helper.m_KeyUpDelegate.Equals(h))
                        {
                            // Removing index 1 moves the KeyPress helper down to index 1.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Count 3 keeps the point and list in the example, since two
                                // helpers remain.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for KeyPress. The new helper joins the shared list whether or not other key
        /// events already have helpers there.
        /// </summary>
        public void add_KeyPress(__SCGrid_KeyPressEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A point found for earlier key or mouse subscriptions is reused here.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Each KeyPress subscription gets its own cookie from this Advise call.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The delegate is stored in the KeyPress slot only.
                helper.m_KeyPressDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest KeyPress helper whose delegate equals h; any further equal helpers
        /// remain subscribed.
        /// </summary>
        public void remove_KeyPress(__SCGrid_KeyPressEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A provider with no subscriptions has a null list, which this line turns into a
                // count of 0.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers from other events, including other key events, are skipped by
                        // the null test on this field.
                        if ((helper.m_KeyPressDelegate != null) && helper.m_KeyPressDelegate.Equals(h))
                        {
                            // The helper is taken out of the list before its connection is closed.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Reaching here means no subscriptions remain, so the next add_
                                // starts over with Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a KeyDown subscriber with a separate sink connection, even when the same delegate
        /// is already subscribed for KeyDown.
        /// </summary>
        public void add_KeyDown(__SCGrid_KeyDownEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Lazy start-up: the connection point is requested only when it is not already
                // held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The connection opened here stays open until remove_KeyDown unadvises this
                // cookie.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The helper records h so that remove_KeyDown can match it.
                helper.m_KeyDownDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first KeyDown helper equal to h. Calling it for a handler that was
        /// added for a different event does nothing.
        /// </summary>
        public void remove_KeyDown(__SCGrid_KeyDownEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list gives count 0 and an immediate return.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only the KeyDown field is compared, so a handler added for KeyUp is not
                        // found here.
                        if ((helper.m_KeyDownDelegate != null) && helper.m_KeyDownDelegate.Equals(h))
                        {
                            // The helper is removed by index before Unadvise is called with its
                            // cookie.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The fields are reset only once the last helper of any event is
                                // gone.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for DblClick, creating one new helper and one new connection each time it
        /// is called.
        /// </summary>
        public void add_DblClick(__SCGrid_DblClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The point is looked up only if no subscription currently holds it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The helper is connected as a sink on the shared point.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // DblClick is the only slot set, so remove_DblClick is the only way to remove this
                // helper.
                helper.m_DblClickDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one DblClick subscription equal to h, searching from the front of the shared
        /// list.
        /// </summary>
        public void remove_DblClick(__SCGrid_DblClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Zero subscriptions, whether from a null list or an empty one, skip the loop.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // A helper made by add_Click has a null DblClick field, so the two click
                        // events never remove each other's helpers.
                        if ((helper.m_DblClickDelegate != null) && helper.m_DblClickDelegate.Equals(h))
                        {
                            // This index is removed and the method returns, so later entries are
                            // not examined.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // When this was the last helper, the provider goes back to its
                                // unsubscribed state.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a Click subscriber on its own connection. The same steps appear in every add_
        /// method, differing only in which delegate field is filled.
        /// </summary>
        public void add_Click(__SCGrid_ClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The provider looks up the point on the first subscription and after each time
                // all subscriptions have been removed.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Each Click subscription is its own connection on the control.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The Click slot holds h, and the cookie set just above identifies the connection.
                helper.m_ClickDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first Click helper equal to h and disconnects its cookie; other helpers
        /// are not affected.
        /// </summary>
        public void remove_Click(__SCGrid_ClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The count includes helpers of all events, not only Click helpers.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The null check skips helpers for DblClick, CellClick and every other
                        // event.
                        if ((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(h))
                        {
                            // The helper is removed by position, and the method returns before the
                            // index could go stale.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // With count 1 before removal, the list becomes empty and is
                                // dropped together with the point.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for CellDblClick with a dedicated helper and cookie.
        /// </summary>
        public void add_CellDblClick(__SCGrid_CellDblClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Any earlier subscription keeps the point set, so this call skips Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // A new connection for this subscription is made on the shared point.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The CellDblClick slot is filled and all other slots stay null.
                helper.m_CellDblClickDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one CellDblClick subscription equal to h, leaving any other equal ones for later
        /// calls.
        /// </summary>
        public void remove_CellDblClick(__SCGrid_CellDblClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means there are no helpers to scan.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only helpers from add_CellDblClick have a non-null value in this field.
                        if ((helper.m_CellDblClickDelegate != null) && helper.m_CellDblClickDelegate.Equals(h))
                        {
                            // The helper's entry is removed, and its cookie is used next to
                            // disconnect it.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The last removal clears both fields so the next add_ begins
                                // again with Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a CellClick subscriber. Like every add_, the work is done under the instance lock
        /// and released in the finally block.
        /// </summary>
        public void add_CellClick(__SCGrid_CellClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The check keeps Init from running while a connection point is already held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The helper is advised and given a cookie for this one subscription.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // This field ties the helper to CellClick.
                helper.m_CellClickDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest CellClick helper equal to h, or nothing if there is no match.
        /// </summary>
        public void remove_CellClick(__SCGrid_CellClickEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Reading count as 0 for a null list lets the method handle removal before any
                // add.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The null check must come first, because helpers for other events hold
                        // null in this field.
                        if ((helper.m_CellClickDelegate != null) && helper.m_CellClickDelegate.Equals(h))
                        {
                            // The helper leaves the list at its current position.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The fields are cleared when the list held only this helper.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for CellChange through a new sink helper on the shared connection point.
        /// </summary>
        public void add_CellChange(__SCGrid_CellChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The point may already be held because of a subscription to any other event.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // Each subscription adds one connection to the control.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The CellChange slot holds h, and no other slot on this helper is set.
                helper.m_CellChangeDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one CellChange handler equal to h, scanning from index 0.
        /// </summary>
        public void remove_CellChange(__SCGrid_CellChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // count is 0 when nothing is subscribed, and the scan is skipped.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only CellChange helpers can pass this test.
                        if ((helper.m_CellChangeDelegate != null) && helper.m_CellChangeDelegate.Equals(h))
                        {
                            // The matched helper is taken out of the list, then its connection is
                            // closed.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The point and list are dropped when no subscriptions of any
                                // event remain.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a CellOut subscriber with its own connection on the shared point.
        /// </summary>
        public void add_CellOut(__SCGrid_CellOutEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init is skipped while any subscription holds the point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The new connection's cookie comes back here.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only the CellOut slot is filled on this helper.
                helper.m_CellOutDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first CellOut subscription equal to h and disconnects it; an unmatched h
        /// changes nothing.
        /// </summary>
        public void remove_CellOut(__SCGrid_CellOutEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list counts as zero subscriptions.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers made for any other event fail the null test on this field.
                        if ((helper.m_CellOutDelegate != null) && helper.m_CellOutDelegate.Equals(h))
                        {
                            // The helper is removed by index, ahead of Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The last removal releases the connection point and the list.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for CellOver, adding one helper and one connection per call.
        /// </summary>
        public void add_CellOver(__SCGrid_CellOverEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The first subscription of any event triggers the lookup of the point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The helper is connected as a sink and receives its own cookie.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The CellOver slot holds the handler the caller will later remove.
                helper.m_CellOverDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one CellOver subscription equal to h; further equal subscriptions need further
        /// calls.
        /// </summary>
        public void remove_CellOver(__SCGrid_CellOverEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Zero count from a null list returns at once.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only CellOver helpers hold a non-null value here.
                        if ((helper.m_CellOverDelegate != null) && helper.m_CellOverDelegate.Equals(h))
                        {
                            // The entry is removed and the method returns right after, so no index
                            // goes stale.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The fields are cleared only when this was the final helper.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a BeforeCustom subscriber with a dedicated helper. As with every add_, duplicates
        /// are allowed and each one is connected separately.
        /// </summary>
        public void add_BeforeCustom(__SCGrid_BeforeCustomEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The shared point is looked up only if it is not already held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // One Advise call per subscription opens one connection.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The BeforeCustom slot identifies this helper's event.
                helper.m_BeforeCustomDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first BeforeCustom helper equal to h and closes its connection.
        /// </summary>
        public void remove_BeforeCustom(__SCGrid_BeforeCustomEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list is read as count 0.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers for other events are skipped because this field is null on them.
                        if ((helper.m_BeforeCustomDelegate != null) && helper.m_BeforeCustomDelegate.Equals(h))
                        {
                            // The helper leaves the list before its cookie is unadvised.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The last helper's removal resets both fields.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for BeforeEdit on a new connection from the shared point.
        /// </summary>
        public void add_BeforeEdit(__SCGrid_BeforeEditEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init runs only on the first subscription after the provider had none.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The new sink's cookie is returned by this call.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only BeforeEdit is set, so a helper for AfterEdit with the same delegate stays
                // separate.
                helper.m_BeforeEditDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeEdit subscription equal to h. Its AfterEdit counterpart, if any, is
        /// not touched.
        /// </summary>
        public void remove_BeforeEdit(__SCGrid_BeforeEditEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A missing list is read as zero subscriptions.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // An AfterEdit helper holding the same delegate has a null BeforeEdit
                        // field and is skipped.
                        if ((helper.m_BeforeEditDelegate != null) && helper.m_BeforeEditDelegate.Equals(h))
                        {
                            // The helper is removed by index, then disconnected with its cookie.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // When this was the sole helper, the point and list are released.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an AfterEdit subscriber with its own helper, cookie and connection.
        /// </summary>
        public void add_AfterEdit(__SCGrid_AfterEditEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // The point is reused if any subscription already holds it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // The connection for this subscription is made here.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The AfterEdit slot holds h for later matching.
                helper.m_AfterEditDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the earliest AfterEdit helper equal to h, leaving other events' helpers
        /// untouched.
        /// </summary>
        public void remove_AfterEdit(__SCGrid_AfterEditEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list makes count 0 and the loop is skipped.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only helpers from add_AfterEdit can match this test.
                        if ((helper.m_AfterEditDelegate != null) && helper.m_AfterEditDelegate.Equals(h))
                        {
                            // The entry is removed, and then its cookie is unadvised.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // After the last helper, both fields go back to null.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes h for ADOInProgress in the same way as the other events: one new helper, one
        /// Advise, one list entry.
        /// </summary>
        public void add_ADOInProgress(__SCGrid_ADOInProgressEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Init is called when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __SCGrid_SinkHelper helper = new __SCGrid_SinkHelper();
                int pdwCookie = 0;
                // This opens a separate connection for this handler.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only the ADOInProgress slot is set on the helper.
                helper.m_ADOInProgressDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ADOInProgress subscription equal to h and closes its connection; an
        /// unmatched h changes nothing.
        /// </summary>
        public void remove_ADOInProgress(__SCGrid_ADOInProgressEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // A null list is treated as empty.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        __SCGrid_SinkHelper helper = (__SCGrid_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers made for other events are skipped through the null test.
                        if ((helper.m_ADOInProgressDelegate != null) && helper.m_ADOInProgressDelegate.Equals(h))
                        {
                            // The helper is removed by index before Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // With count 1 before removal, no helpers remain and the point and
                                // list are dropped.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
                return;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Keeps the given runtime callable wrapper as a connection-point container. The cast
        /// throws InvalidCastException at once if the object does not support that interface. No
        /// connection point is looked up here, so constructing the provider opens no COM
        /// connections.
        /// </summary>
        public __SCGrid_EventProvider(object RCWofIAEvents)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWofIAEvents;
        }

        /// <summary>
        /// Runs the finalizer's cleanup now, then tells the garbage collector not to run it again,
        /// so that cleanup happens once whether or not Dispose is called.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            // This must follow the Finalize call; without it the garbage collector would run the
            // finalizer a second time later.
            GC.SuppressFinalize(this);
        }
    }
}
