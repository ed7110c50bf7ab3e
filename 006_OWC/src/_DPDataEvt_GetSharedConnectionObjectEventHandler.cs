/*
 * Delegate matching _DPDataEvt.GetSharedConnectionObject; handlers must assign the out ppdisp.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_GetSharedConnectionObjectEventHandler([In][MarshalAs(UnmanagedType.BStr)] string connstr, [MarshalAs(UnmanagedType.IDispatch)] out object ppdisp);
}
