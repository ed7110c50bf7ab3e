/*
 * Handler signature that takes the sender and an IWebCalcEventSink_EndEditEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_EndEditEventHandler (object sender, IWebCalcEventSink_EndEditEvent e);
}
