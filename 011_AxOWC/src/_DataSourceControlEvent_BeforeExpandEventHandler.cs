/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforeExpandEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforeExpandEventHandler (object sender, _DataSourceControlEvent_BeforeExpandEvent e);
}
