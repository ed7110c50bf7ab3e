namespace prjSCGrid
{
    using System.Threading;

    internal sealed partial class __SCGrid_EventProvider
    {
        /// <summary>
        /// Unadvises every sink still connected and drops the connection point, so the next add
        /// runs Init again. A plain method, not a destructor: Dispose calls it directly.
        /// </summary>
        public void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                // Null means no handler is subscribed, and there is nothing to unadvise.
                if (this.m_ConnectionPoint != null)
                {
                    foreach (__SCGrid_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
