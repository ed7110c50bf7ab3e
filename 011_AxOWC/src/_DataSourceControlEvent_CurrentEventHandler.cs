/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_CurrentEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_CurrentEventHandler (object sender, _DataSourceControlEvent_CurrentEvent e);
}
