/*
 * Delegate matching _DataSourceControlEvent.DataPageComplete, taking the DSCEventInfo interface.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DataSourceControlEvent_DataPageCompleteEventHandler([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
}
