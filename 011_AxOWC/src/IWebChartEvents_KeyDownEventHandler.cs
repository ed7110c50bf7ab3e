/*
 * Handler signature that takes the sender and an IWebChartEvents_KeyDownEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_KeyDownEventHandler (object sender, IWebChartEvents_KeyDownEvent e);
}
