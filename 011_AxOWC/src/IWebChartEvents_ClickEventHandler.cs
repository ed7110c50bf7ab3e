/*
 * Handler signature that takes the sender and an IWebChartEvents_ClickEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_ClickEventHandler (object sender, IWebChartEvents_ClickEvent e);
}
