/*
 * Delegate matching _DPDataEvt.CanAddToPage; ComVisible(false) hides it from COM.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_CanAddToPageEventHandler(bool CanAddToPage);
}
