/*
 * Delegate matching _DPDataEvt.AddToPage; ComVisible(false) keeps it out of COM.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_AddToPageEventHandler([In][MarshalAs(UnmanagedType.IDispatch)] object pdisp);
}
