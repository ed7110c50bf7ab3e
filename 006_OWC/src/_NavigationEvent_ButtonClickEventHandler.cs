/*
 * Delegate matching _NavigationEvent.ButtonClick, receiving the NavButtonEnum value.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	[ComVisible(false)]
	public delegate void _NavigationEvent_ButtonClickEventHandler([In] NavButtonEnum NavButton);
}
