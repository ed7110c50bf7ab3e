/*
 * Handler signature that takes the sender and a _DataSourceControlEvent_DataPageCompleteEvent
 * argument object.
 */
namespace AxOWC {
    public delegate void _DataSourceControlEvent_DataPageCompleteEventHandler (object sender, _DataSourceControlEvent_DataPageCompleteEvent e);
}
