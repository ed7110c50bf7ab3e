/*
 * Delegate matching _DPDataEvt.Alert, passing caption, message and integer level.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_AlertEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Caption, [In][MarshalAs(UnmanagedType.BStr)] string Message, [In] int level);
}
