/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforeNextPageEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforeNextPageEventHandler (object sender, _DataSourceControlEvent_BeforeNextPageEvent e);
}
