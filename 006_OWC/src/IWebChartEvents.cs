using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The chart's event interface, as AxChartSpace's RaiseOn methods imply it: mouse, key and
	/// click events pass one WCChartEventInfo. No caller shows its GUID or DispIds, so it is not a
	/// ComImport type.
	/// </summary>
	public interface IWebChartEvents
	{
		void SelectionChange();

		void MouseUp([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void MouseMove([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void MouseDown([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void KeyUp([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void KeyPress([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void KeyDown([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void Click([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void DblClick([In][MarshalAs(UnmanagedType.Interface)] WCChartEventInfo chartEventInfo);

		void DataSetChange();
	}
}
