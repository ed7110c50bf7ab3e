/*
 * Handler signature that takes the sender and an IWebChartEvents_MouseDownEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_MouseDownEventHandler (object sender, IWebChartEvents_MouseDownEvent e);
}
