/*
 * Hosts a COM pivot table control in Windows Forms and turns its COM events into .NET events.
 * AttachInterfaces stores the control object, and CreateSink connects an
 * AxPivotTableEventMulticaster to it as the IPivotControlEvents sink. CreateSink reads that stored
 * object, so it can connect only after AttachInterfaces has run. When the control fires an event,
 * the multicaster calls the matching internal RaiseOn method, which invokes the handlers added
 * through the public event of the same name. DetachSink ends the connection through the cookie
 * that CreateSink kept.
 */
namespace AxOWC
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    /// <summary>
    /// The class id follows the family's numbering (chart space 0002e500, data source control
    /// 0002e530). Its events reach the RaiseOn methods through
    /// AxPivotTableEventMulticaster.
    /// </summary>
    [AxHost.Clsid("{0002e520-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxPivotTable : AxHost
    {
        /// <summary>
        /// No interface of the control is declared (nothing calls its members), so the control
        /// object is kept untyped; CreateSink connects the multicaster to it.
        /// </summary>
        private object ocx;
        /// <summary>
        /// Created in CreateSink and handed to the cookie as the sink object. It is given this
        /// control so that it can call back into the RaiseOn methods.
        /// </summary>
        private AxPivotTableEventMulticaster eventMulticaster;
        /// <summary>
        /// Holds the live connection to the control's event source. It stays null if CreateSink
        /// never ran or the connection failed, and DetachSink disconnects through it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Each handler field backs one public event below and stays null while that event has no
        /// subscribers. The EventHandler fields carry no event data, and the others take an
        /// argument type specific to their event.
        /// </summary>
        private EventHandler queryComplete;
        private IPivotControlEvents_PivotTableChangeEventHandler pivotTableChange;
        private IPivotControlEvents_QueryEventHandler query;
        private EventHandler dblClick;
        private EventHandler clickEvent;
        private IPivotControlEvents_ViewChangeEventHandler viewChange;
        private EventHandler selectionChange;

        /// <summary>
        /// AxHost creates the COM object from the string given here. It is the same class id as the
        /// Clsid attribute, so changing one without the other makes them name different controls.
        /// </summary>
        public AxPivotTable() : base("0002e520-0000-0000-c000-000000000046")
        {
        }

        public event EventHandler QueryComplete
        {
            // Synchronized makes each add and remove take a lock on this instance, so handlers
            // added or removed from several threads at once are not lost.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                queryComplete += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                queryComplete -= value;
            }
        }

        public event IPivotControlEvents_PivotTableChangeEventHandler PivotTableChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                pivotTableChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                pivotTableChange -= value;
            }
        }

        public event IPivotControlEvents_QueryEventHandler Query
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                query += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                query -= value;
            }
        }

        public event EventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                dblClick += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                dblClick -= value;
            }
        }

        /// <summary>
        /// This is a separate event from the Click event inherited from Control. Handlers added to
        /// that one are never called by RaiseOnClickEvent.
        /// </summary>
        public event EventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                clickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                clickEvent -= value;
            }
        }

        public event IPivotControlEvents_ViewChangeEventHandler ViewChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                viewChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                viewChange -= value;
            }
        }

        public event EventHandler SelectionChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                selectionChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                selectionChange -= value;
            }
        }

        /// <summary>
        /// If the multicaster or the connection cannot be created, for example because ocx is still
        /// null, the exception is discarded. The control then runs with no event connection and
        /// none of the public events fires.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxPivotTableEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(OWC.IPivotControlEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// When cookie is null because no connection was made, the call throws and the catch
        /// absorbs it, so detaching without a prior successful CreateSink has no effect.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// GetOcx returns the underlying COM object, which CreateSink needs as the event source. If
        /// the call throws, ocx stays as it was and the later connection attempt fails quietly.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Every RaiseOn method works the same way: with no subscribers the event is dropped,
        /// otherwise each handler runs in the order it was added, on the calling thread, with
        /// sender and e passed through unchanged.
        /// </summary>
        internal void RaiseOnQueryComplete(object sender, EventArgs e)
        {
            if (queryComplete != null)
            {
                queryComplete(sender, e);
            }
        }

        internal void RaiseOnPivotTableChange(object sender, IPivotControlEvents_PivotTableChangeEvent e)
        {
            if (pivotTableChange != null)
            {
                pivotTableChange(sender, e);
            }
        }

        internal void RaiseOnQuery(object sender, IPivotControlEvents_QueryEvent e)
        {
            if (query != null)
            {
                query(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (dblClick != null)
            {
                dblClick(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (clickEvent != null)
            {
                clickEvent(sender, e);
            }
        }

        internal void RaiseOnViewChange(object sender, IPivotControlEvents_ViewChangeEvent e)
        {
            if (viewChange != null)
            {
                viewChange(sender, e);
            }
        }

        internal void RaiseOnSelectionChange(object sender, EventArgs e)
        {
            if (selectionChange != null)
            {
                selectionChange(sender, e);
            }
        }
    }
}
