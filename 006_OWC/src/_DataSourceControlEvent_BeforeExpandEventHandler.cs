/*
 * Delegate matching _DataSourceControlEvent.BeforeExpand, taking the DSCEventInfo interface.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DataSourceControlEvent_BeforeExpandEventHandler([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
}
