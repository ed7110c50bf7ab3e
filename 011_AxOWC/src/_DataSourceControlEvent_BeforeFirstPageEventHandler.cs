/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforeFirstPageEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforeFirstPageEventHandler (object sender, _DataSourceControlEvent_BeforeFirstPageEvent e);
}
