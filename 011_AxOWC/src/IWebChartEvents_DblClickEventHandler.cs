/*
 * Handler signature that takes the sender and an IWebChartEvents_DblClickEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_DblClickEventHandler (object sender, IWebChartEvents_DblClickEvent e);
}
