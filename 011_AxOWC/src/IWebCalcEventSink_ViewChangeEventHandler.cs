/*
 * Handler signature that takes the sender and an IWebCalcEventSink_ViewChangeEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_ViewChangeEventHandler (object sender, IWebCalcEventSink_ViewChangeEvent e);
}
