/*
 * Delegate matching _DPDataEvt.ItemSelected, receiving the item as a BSTR string.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_ItemSelectedEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrItem);
}
