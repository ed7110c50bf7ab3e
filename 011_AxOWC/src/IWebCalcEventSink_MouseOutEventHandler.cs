/*
 * Handler signature that takes the sender and an IWebCalcEventSink_MouseOutEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_MouseOutEventHandler (object sender, IWebCalcEventSink_MouseOutEvent e);
}
