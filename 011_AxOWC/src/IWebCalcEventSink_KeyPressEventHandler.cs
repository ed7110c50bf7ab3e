/*
 * Handler signature that takes the sender and an IWebCalcEventSink_KeyPressEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_KeyPressEventHandler (object sender, IWebCalcEventSink_KeyPressEvent e);
}
