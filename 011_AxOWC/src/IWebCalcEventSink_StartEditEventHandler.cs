/*
 * Handler signature that takes the sender and an IWebCalcEventSink_StartEditEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_StartEditEventHandler (object sender, IWebCalcEventSink_StartEditEvent e);
}
