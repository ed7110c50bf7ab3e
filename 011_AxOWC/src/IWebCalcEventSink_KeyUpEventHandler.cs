/*
 * Handler signature that takes the sender and an IWebCalcEventSink_KeyUpEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_KeyUpEventHandler (object sender, IWebCalcEventSink_KeyUpEvent e);
}
