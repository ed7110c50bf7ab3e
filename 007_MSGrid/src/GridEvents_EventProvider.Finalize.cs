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
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (GridEvents_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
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
