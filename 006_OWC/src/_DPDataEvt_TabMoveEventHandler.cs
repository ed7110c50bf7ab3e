/*
 * Delegate matching _DPDataEvt.TabMove, receiving a boolean Direction argument.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _DPDataEvt_TabMoveEventHandler(bool Direction);
}
