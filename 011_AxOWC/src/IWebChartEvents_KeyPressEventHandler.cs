/*
 * Handler signature that takes the sender and an IWebChartEvents_KeyPressEvent argument object.
 */
namespace AxOWC {
    public delegate void IWebChartEvents_KeyPressEventHandler (object sender, IWebChartEvents_KeyPressEvent e);
}
