/*
 * Handler signature that takes the sender and an IWebCalcEventSink_ClickEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_ClickEventHandler (object sender, IWebCalcEventSink_ClickEvent e);
}
