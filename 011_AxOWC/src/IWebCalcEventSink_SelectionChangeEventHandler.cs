/*
 * Handler signature that takes the sender and an IWebCalcEventSink_SelectionChangeEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_SelectionChangeEventHandler (object sender, IWebCalcEventSink_SelectionChangeEvent e);
}
