/*
 * Receives the COM object's onreadystatechange call and forwards it to one stored delegate; the
 * provider sets the cookie and the delegate after Advise.
 */
namespace TDCLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class ITDCCtlEvents_SinkHelper : ITDCCtlEvents
    {

        /// <summary>
        /// Does nothing while no delegate is set.
        /// </summary>
        public void onreadystatechange()
        {
            if ((this.m_onreadystatechangeDelegate != null))
            {
                this.m_onreadystatechangeDelegate();
            }
        }

        internal ITDCCtlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onreadystatechangeDelegate = null;
        }

        public ITDCCtlEvents_onreadystatechangeEventHandler m_onreadystatechangeDelegate;

        public int m_dwCookie;
    }

}
