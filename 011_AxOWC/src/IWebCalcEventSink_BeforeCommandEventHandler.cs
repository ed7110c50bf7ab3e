/*
 * Handler signature that takes the sender and an IWebCalcEventSink_BeforeCommandEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_BeforeCommandEventHandler (object sender, IWebCalcEventSink_BeforeCommandEvent e);
}
