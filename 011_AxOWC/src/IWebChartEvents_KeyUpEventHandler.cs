/*
 * Handler signature that takes the sender and an IWebChartEvents_KeyUpEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_KeyUpEventHandler (object sender, IWebChartEvents_KeyUpEvent e);
}
