/*
 * Describes the chart control's programmable surface as a managed interface: read-write and
 * read-only properties for layout, legend, title, data binding and version strings, plus methods
 * for undo, selection, export, loading and clearing. Each property and its accessors carry the
 * same DispId, so the number stays the same whether it is read from the property or from its get
 * or set method; the methods carry none. Interface-typed results are marshaled as COM interfaces
 * and strings as BSTRs, so what crosses the boundary is a COM pointer or a length-prefixed string
 * rather than a managed object.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The chart control's interface: the members that AxChartSpace forwards to, with the DispIds
	/// its wrapper members carry. No caller shows its GUID, so it is not a ComImport type and the
	/// methods carry no DispId.
	/// </summary>
	public interface WCWebChart
	{
		[DispId(5000)]
		ChartChartLayoutEnum ChartLayout
		{
			[DispId(5000)]
			get;
			[DispId(5000)]
			[param: In]
			set;
		}

		[DispId(5001)]
		int ChartWrapCount
		{
			[DispId(5001)]
			get;
			[DispId(5001)]
			[param: In]
			set;
		}

		[DispId(5016)]
		bool EnableEvents
		{
			[DispId(5016)]
			get;
			[DispId(5016)]
			[param: In]
			set;
		}

		[DispId(5002)]
		bool HasChartSpaceLegend
		{
			[DispId(5002)]
			get;
			[DispId(5002)]
			[param: In]
			set;
		}

		/// <summary>
		/// MajorVersion comes back as an int, while MinorVersion and BuildNumber come back as BSTR
		/// strings, so a full version number has to be put together from mixed types; Version and
		/// RevisionNumber are further separate string properties.
		/// </summary>
		[DispId(1610743816)]
		int MajorVersion
		{
			[DispId(1610743816)]
			get;
		}

		[DispId(1610743817)]
		string MinorVersion
		{
			[DispId(1610743817)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1610743818)]
		string BuildNumber
		{
			[DispId(1610743818)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(5003)]
		bool ScreenUpdating
		{
			[DispId(5003)]
			get;
			[DispId(5003)]
			[param: In]
			set;
		}

		[DispId(5004)]
		Border Border
		{
			[DispId(5004)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(5005)]
		WCCharts Charts
		{
			[DispId(5005)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(5006)]
		WCDataSources ChartDataSources
		{
			[DispId(5006)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// DataSource has only a setter, so a bound source can be handed to the chart but not read
		/// back through this interface; DataMember and DataSourceType, by contrast, have both
		/// accessors.
		/// </summary>
		[DispId(5020)]
		msdatasrc.DataSource DataSource
		{
			[DispId(5020)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}

		[DispId(5021)]
		string DataMember
		{
			[DispId(5021)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(5021)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(5023)]
		ChartDataSourceTypeEnum DataSourceType
		{
			[DispId(5023)]
			get;
			[DispId(5023)]
			[param: In]
			set;
		}

		[DispId(5017)]
		bool HasChartSpaceTitle
		{
			[DispId(5017)]
			get;
			[DispId(5017)]
			[param: In]
			set;
		}

		[DispId(5007)]
		Interior Interior
		{
			[DispId(5007)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(5008)]
		WCLegend ChartSpaceLegend
		{
			[DispId(5008)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// Selection is a plain object with no marshaling hint, so the caller must cast it;
		/// SelectionType is read as a separate ChartSelectionsEnum call rather than being part of
		/// this result.
		/// </summary>
		[DispId(1610743835)]
		object Selection
		{
			[DispId(1610743835)]
			get;
		}

		[DispId(1610743836)]
		ChartSelectionsEnum SelectionType
		{
			[DispId(1610743836)]
			get;
		}

		[DispId(1610743837)]
		bool HasSelectionMarks
		{
			[DispId(1610743837)]
			get;
			[DispId(1610743837)]
			[param: In]
			set;
		}

		[DispId(1610743839)]
		bool HasPropertyToolbox
		{
			[DispId(1610743839)]
			get;
			[DispId(1610743839)]
			[param: In]
			set;
		}

		[DispId(5009)]
		WCTitle ChartSpaceTitle
		{
			[DispId(5009)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(5010)]
		string Version
		{
			[DispId(5010)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(5022)]
		string XMLData
		{
			[DispId(5022)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(5022)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(1610743845)]
		object Constants
		{
			[DispId(1610743845)]
			get;
		}

		[DispId(1610743846)]
		bool CanUndo
		{
			[DispId(1610743846)]
			get;
		}

		[DispId(1610743858)]
		bool Enabled
		{
			[DispId(1610743858)]
			get;
			[DispId(1610743858)]
			[param: In]
			set;
		}

		[DispId(1610743860)]
		string RevisionNumber
		{
			[DispId(1610743860)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(5026)]
		bool AllowAboutDialog
		{
			[DispId(5026)]
			get;
			[DispId(5026)]
			[param: In]
			set;
		}

		/// <summary>
		/// Takes x and y as two ints and returns a plain object, so the caller must cast whatever
		/// the chart hands back for that point.
		/// </summary>
		object RangeFromPoint([In] int x, [In] int y);

		void Undo();

		void EndUndo();

		void BeginUndo();

		void Select();

		void Refresh();

		/// <summary>
		/// All four parameters are marked Optional without default values, so C# lets a caller
		/// leave them out; the omitted strings then arrive as null and the omitted width and height
		/// as 0.
		/// </summary>
		void ExportPicture([In][Optional][MarshalAs(UnmanagedType.BStr)] string fileName, [In][Optional][MarshalAs(UnmanagedType.BStr)] string filterName, [In][Optional] int width, [In][Optional] int height);

		void ShowHelp([In] int iTopic);

		void Clear();

		void Load([In][MarshalAs(UnmanagedType.BStr)] string fileName);

		void BuildLitChart();
	}
}
