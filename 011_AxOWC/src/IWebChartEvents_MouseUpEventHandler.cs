/*
 * Handler signature that takes the sender and an IWebChartEvents_MouseUpEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_MouseUpEventHandler (object sender, IWebChartEvents_MouseUpEvent e);
}
