using System.Threading;

namespace MSGrid
{
    internal sealed partial class GridEvents_EventProvider
    {
        /// <summary>
        /// A plain method rather than a destructor, so that Dispose can call it: it unadvises every
        /// helper still connected.
        /// </summary>
        public void Finalize()
        {
            Monitor.Enter((object)this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (GridEvents_SinkHelper a in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(a.m_dwCookie);
                    }
                }
            }
            finally
            {
                Monitor.Exit((object)this);
            }
        }
    }
}
