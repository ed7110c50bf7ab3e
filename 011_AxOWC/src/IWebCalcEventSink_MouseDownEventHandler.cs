/*
 * Handler signature that takes the sender and an IWebCalcEventSink_MouseDownEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_MouseDownEventHandler (object sender, IWebCalcEventSink_MouseDownEvent e);
}
