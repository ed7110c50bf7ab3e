/*
 * Handler signature that takes the sender and an IWebCalcEventSink_DblClickEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_DblClickEventHandler (object sender, IWebCalcEventSink_DblClickEvent e);
}
