/*
 * Delegate matching _DPDataEvt.PersistPassword; handlers must assign the out boolean.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_PersistPasswordEventHandler(out bool PersistPassword);
}
