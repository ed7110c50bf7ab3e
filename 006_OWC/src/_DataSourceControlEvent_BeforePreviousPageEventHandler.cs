/*
 * Delegate matching _DataSourceControlEvent.BeforePreviousPage, taking the DSCEventInfo interface.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DataSourceControlEvent_BeforePreviousPageEventHandler([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
}
