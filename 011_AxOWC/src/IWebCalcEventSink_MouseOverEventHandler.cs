/*
 * Handler signature that takes the sender and an IWebCalcEventSink_MouseOverEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_MouseOverEventHandler (object sender, IWebCalcEventSink_MouseOverEvent e);
}
