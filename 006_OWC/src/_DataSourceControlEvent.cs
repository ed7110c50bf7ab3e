/*
 * Declares an IDispatch event interface that a COM data source control calls on a managed sink.
 * Each of its nine methods receives one DSCEventInfo interface that describes the event. Handlers
 * are matched by DispId rather than by name, and the per-event delegates in this namespace mirror
 * these signatures one for one.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace OWC
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("3F6A3D01-778E-11D1-A075-006008197C65")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DataSourceControlEvent
	{
		/// <summary>
		/// PreserveSig keeps the signature as declared. The DispId, not the method name, is what
		/// the source uses, so renaming is harmless but changing the id silently disconnects the
		/// handler.
		/// </summary>
		[DispId(624)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Current([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		/// <summary>
		/// The DSCEventInfo is a live COM interface pointer supplied by the source, not a managed
		/// snapshot.
		/// </summary>
		[DispId(626)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeExpand([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(627)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeCollapse([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(628)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeFirstPage([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(629)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforePreviousPage([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(630)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeNextPage([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(631)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeLastPage([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		/// <summary>
		/// DataError receives the same DSCEventInfo type as the other events, so error details are
		/// read through that interface.
		/// </summary>
		[DispId(632)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DataError([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);

		[DispId(633)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DataPageComplete([In][MarshalAs(UnmanagedType.Interface)] DSCEventInfo DSCEventInfo);
	}
}
