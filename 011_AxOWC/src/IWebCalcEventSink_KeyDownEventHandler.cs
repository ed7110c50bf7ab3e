/*
 * Handler signature that takes the sender and an IWebCalcEventSink_KeyDownEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_KeyDownEventHandler (object sender, IWebCalcEventSink_KeyDownEvent e);
}
