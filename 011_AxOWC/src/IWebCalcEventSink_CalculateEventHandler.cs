/*
 * Handler signature that takes the sender and an IWebCalcEventSink_CalculateEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebCalcEventSink_CalculateEventHandler (object sender, IWebCalcEventSink_CalculateEvent e);
}
