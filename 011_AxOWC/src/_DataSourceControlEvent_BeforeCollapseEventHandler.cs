/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_BeforeCollapseEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_BeforeCollapseEventHandler (object sender, _DataSourceControlEvent_BeforeCollapseEvent e);
}
