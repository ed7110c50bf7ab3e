/*
 * Handler signature that takes the sender and an IWebCalcEventSink_ChangeEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_ChangeEventHandler (object sender, IWebCalcEventSink_ChangeEvent e);
}
