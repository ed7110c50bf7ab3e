/*
 * Declares a one-method IDispatch event interface that a COM source calls with the clicked
 * NavButtonEnum value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace OWC
{
	[Guid("4BD09D02-45CC-11D1-B1D1-006097C97F9B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _NavigationEvent
	{
		/// <summary>
		/// Bound by DispId 740, and the enum is passed in by value.
		/// </summary>
		[DispId(740)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ButtonClick([In] NavButtonEnum NavButton);
	}
}
