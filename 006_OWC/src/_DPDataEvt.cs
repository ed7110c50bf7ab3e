/*
 * Declares a hidden IDispatch-only event interface whose methods a COM source calls on a managed
 * sink, matched by DispIds 1 to 8. Two members return data to the source through out parameters.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace OWC
{
	[Guid("E0856911-2638-11D1-9F60-00600815A652")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DPDataEvt
	{
		/// <summary>
		/// PreserveSig maps each signature directly, with no HRESULT-to-exception rewriting.
		/// Dispatch is by DispId, so changing an id breaks the binding.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UserConnect([In][MarshalAs(UnmanagedType.BStr)] string bstrUserConnect);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AddToPage([In][MarshalAs(UnmanagedType.IDispatch)] object pdisp);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ItemSelected([MarshalAs(UnmanagedType.BStr)] string bstrItem);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CanAddToPage(bool CanAddToPage);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void TabMove(bool Direction);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Alert([In][MarshalAs(UnmanagedType.BStr)] string Caption, [In][MarshalAs(UnmanagedType.BStr)] string Message, [In] int level);

		/// <summary>
		/// The sink must assign ppdisp, and it is handed back to the source as an IDispatch
		/// pointer.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void GetSharedConnectionObject([In][MarshalAs(UnmanagedType.BStr)] string connstr, [MarshalAs(UnmanagedType.IDispatch)] out object ppdisp);

		/// <summary>
		/// The sink's answer goes back to the source through this out parameter.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PersistPassword(out bool PersistPassword);
	}
}
