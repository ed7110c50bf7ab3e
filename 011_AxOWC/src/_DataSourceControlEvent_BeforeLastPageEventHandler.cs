/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforeLastPageEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforeLastPageEventHandler (object sender, _DataSourceControlEvent_BeforeLastPageEvent e);
}
