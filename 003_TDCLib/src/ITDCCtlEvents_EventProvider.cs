/*
 * Attaches managed onreadystatechange handlers to a COM object's connection point. The constructor
 * only stores the container, and the first add looks up the connection point. Each add then
 * creates one ITDCCtlEvents_SinkHelper, advises it and keeps it in a list with its cookie. Remove
 * finds the first sink holding an equal delegate and unadvises it by cookie. Once the last sink
 * goes, it clears the connection point, so the next add looks it up again. Both add and remove
 * lock on the provider instance.
 */
namespace TDCLib
{
    using System;
    using System.Collections;
    using System.Threading;
    using System.Runtime.InteropServices;

    internal sealed partial class ITDCCtlEvents_EventProvider : ITDCCtlEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        private ArrayList m_aEventSinkHelpers;

        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called only from add with the lock held. The byte array is the interface ID handed to
        /// FindConnectionPoint, and the list is created here so it exists exactly when the
        /// connection point does.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            byte[] bytearray = { 0xc6, 0x7b, 0x3c, 0x33, 0xf, 0x46, 0xd0, 0x11, 0xbc, 0x4, 0x0, 0x80, 0xc7, 0x5, 0x5a, 0x83 };
            Guid handlerGUID = new Guid(bytearray);
            this.m_ConnectionPointContainer.FindConnectionPoint(ref handlerGUID, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_onreadystatechange(ITDCCtlEvents_onreadystatechangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                // One sink per handler, so adding the same delegate twice advises two sinks; it
                // then runs twice per event until it is removed twice.
                ITDCCtlEvents_SinkHelper sinkHelper = new ITDCCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_onreadystatechangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onreadystatechange(ITDCCtlEvents_onreadystatechangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count))
                {
                    do
                    {
                        ITDCCtlEvents_SinkHelper sinkHelper = ((ITDCCtlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if ((sinkHelper.m_onreadystatechangeDelegate != null)
                                    && (sinkHelper.m_onreadystatechangeDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise takes the cookie Advise returned. count was read before
                            // RemoveAt, so a count of 1 means the list is now empty and both
                            // fields are cleared.
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((1 < count))
                            {
                                break;
                            }
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if container is not a connection-point container;
        /// nothing else is looked up until the first add.
        /// </summary>
        public ITDCCtlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }

}
