/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforePreviousPageEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforePreviousPageEventHandler (object sender, _DataSourceControlEvent_BeforePreviousPageEvent e);
}
