/*
 * Delegate matching _DPDataEvt.UserConnect, receiving one BSTR string from COM.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_UserConnectEventHandler([In][MarshalAs(UnmanagedType.BStr)] string bstrUserConnect);
}
