/*
 * Declares the COM worksheet interface that managed code uses to drive a spreadsheet object:
 * recalculating, exporting, scrolling, evaluating formulas, clearing filters, and reading ranges,
 * panes, protection and filter state. Each member is bound to the COM object by its DispId, so
 * callers go through this interface and never through a managed implementation. Most properties
 * hand back further COM interfaces, such as Range, Panes, Protection and AutoFilter, which are
 * then used for cell-level work.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The Guid must match the COM interface's IID. FDual means the object can be reached through
	/// its vtable as well as through IDispatch.
	/// </summary>
	[Guid("2D3BEF00-2C50-11D1-B1CE-00A0C9056619")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface Worksheet
	{
		/// <summary>
		/// Every member has no managed body, because InternalCall has the runtime forward the call
		/// to the COM object. No member uses PreserveSig, so a failing HRESULT is raised as a
		/// managed exception rather than returned.
		/// </summary>
		[DispId(1610743808)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Calculate();

		/// <summary>
		/// If a caller omits the arguments, an empty string and ssExportActionOpenInExcel are
		/// passed. FileName is marshalled as a BSTR.
		/// </summary>
		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Export([In][MarshalAs(UnmanagedType.BStr)] string FileName = "", [In] SheetExportActionEnum ExportAction = SheetExportActionEnum.ssExportActionOpenInExcel);

		/// <summary>
		/// The Range argument is passed as a COM interface pointer, so it has to come from this
		/// same object model.
		/// </summary>
		[DispId(1610743810)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Scroll([In][MarshalAs(UnmanagedType.Interface)] Range Range);

		/// <summary>
		/// The result comes back as a VARIANT unpacked into object. Callers must check its runtime
		/// type before they cast it.
		/// </summary>
		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object Eval([MarshalAs(UnmanagedType.BStr)] string Formula);

		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ShowAllData();

		/// <summary>
		/// Cells, Columns, Rows, UsedRange and VisibleRange each return a Range interface wrapper
		/// rather than a copy of the data.
		/// </summary>
		[DispId(1610743813)]
		Range Cells
		{
			[DispId(1610743813)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(1610743814)]
		Range Columns
		{
			[DispId(1610743814)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// This is a read/write boolean. The setter passes the new value into the COM object.
		/// </summary>
		[DispId(1009)]
		bool EnableAutoCalculate
		{
			[DispId(1009)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1009)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743817)]
		bool EnableAutoFilter
		{
			[DispId(1610743817)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1610743817)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Only a getter is declared, so this interface cannot change the value.
		/// </summary>
		[DispId(1012)]
		bool FreezePanes
		{
			[DispId(1012)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610743820)]
		Panes Panes
		{
			[DispId(1610743820)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// Parent is marshalled as IDispatch and typed as object, so callers need a cast or late
		/// binding to use it.
		/// </summary>
		[DispId(1610743821)]
		object Parent
		{
			[DispId(1610743821)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.IDispatch)]
			get;
		}

		[DispId(1610743822)]
		Protection Protection
		{
			[DispId(1610743822)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// IndexerName gives this indexer the name Range for languages that do not use C# indexers.
		/// Cell1 and Cell2 travel as VARIANTs, so any boxed value is accepted, and Cell2 carries
		/// Optional.
		/// </summary>
		[DispId(1610743823)]
		[IndexerName("Range")]
		Range this[[In][MarshalAs(UnmanagedType.Struct)] object Cell1, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Cell2]
		{
			[DispId(1610743823)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(1610743824)]
		Range Rows
		{
			[DispId(1610743824)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(1610743825)]
		Range UsedRange
		{
			[DispId(1610743825)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// The string crosses as a BSTR when it is read and when it is written.
		/// </summary>
		[DispId(1022)]
		string ViewableRange
		{
			[DispId(1022)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(1022)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(1610743828)]
		Range VisibleRange
		{
			[DispId(1610743828)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(1610743829)]
		AutoFilter AutoFilter
		{
			[DispId(1610743829)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// AutoFilterMode can be set here, whereas FilterMode below is read-only.
		/// </summary>
		[DispId(1610743830)]
		bool AutoFilterMode
		{
			[DispId(1610743830)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1610743830)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743832)]
		bool FilterMode
		{
			[DispId(1610743832)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
	}
}
