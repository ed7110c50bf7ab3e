/*
 * Handler signature that takes the sender and an IWebCalcEventSink_SelectionChangingEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_SelectionChangingEventHandler (object sender, IWebCalcEventSink_SelectionChangingEvent e);
}
