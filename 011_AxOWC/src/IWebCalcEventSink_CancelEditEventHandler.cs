/*
 * Handler signature that takes the sender and an IWebCalcEventSink_CancelEditEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_CancelEditEventHandler (object sender, IWebCalcEventSink_CancelEditEvent e);
}
