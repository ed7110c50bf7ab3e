/*
 * Handler signature that takes the sender and an IWebCalcEventSink_CommandEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_CommandEventHandler (object sender, IWebCalcEventSink_CommandEvent e);
}
