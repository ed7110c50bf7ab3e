/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_DataErrorEvent argument
 * object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_DataErrorEventHandler (object sender, _DataSourceControlEvent_DataErrorEvent e);
}
