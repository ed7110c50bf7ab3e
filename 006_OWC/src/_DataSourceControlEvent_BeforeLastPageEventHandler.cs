/*
 * Delegate matching _DataSourceControlEvent.BeforeLastPage, taking the DSCEventInfo interface.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DataSourceControlEvent_BeforeLastPageEventHandler([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
}
