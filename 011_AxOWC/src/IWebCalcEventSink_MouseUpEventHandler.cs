/*
 * Handler signature that takes the sender and an IWebCalcEventSink_MouseUpEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_MouseUpEventHandler (object sender, IWebCalcEventSink_MouseUpEvent e);
}
