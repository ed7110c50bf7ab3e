namespace TDCLib
{
    using System.Threading;

    internal sealed partial class ITDCCtlEvents_EventProvider
    {
        /// <summary>
        /// A plain method, not a destructor, so that Dispose can call it. Unadvises every sink that
        /// is still connected.
        /// </summary>
        public void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint != null))
                {
                    foreach (ITDCCtlEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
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
