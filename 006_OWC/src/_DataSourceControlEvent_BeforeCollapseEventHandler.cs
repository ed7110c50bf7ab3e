/*
 * Delegate matching _DataSourceControlEvent.BeforeCollapse, taking the DSCEventInfo interface.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DataSourceControlEvent_BeforeCollapseEventHandler([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
}
