/*
 * Handler signature that takes the sender and an IWebChartEvents_MouseMoveEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_MouseMoveEventHandler (object sender, IWebChartEvents_MouseMoveEvent e);
}
