/*
 * Declares the nineteen spreadsheet callbacks that an implementer must all provide, each a void
 * method taking a single SpreadsheetEventInfo marshalled In as an interface pointer, so an event's
 * details travel only in that one object. InteropServices is needed here just for the In and
 * MarshalAs attributes.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The spreadsheet's event interface, as AxSpreadsheetEventMulticaster implements it: every
	/// event passes one SpreadsheetEventInfo. No caller shows its GUID or DispIds, so it is not a
	/// ComImport type.
	/// </summary>
	public interface IWebCalcEventSink
	{
		/// <summary>
		/// Every parameter here carries the same In and Interface marshalling; a new event added to
		/// the sink should repeat it so all callbacks pass the event object the same way.
		/// </summary>
		void ViewChange([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void StartEdit([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		/// <summary>
		/// SelectionChanging and SelectionChange are separate members, as are BeforeCommand and
		/// Command, so an implementer handles the -ing and Before forms apart from the completed
		/// ones.
		/// </summary>
		void SelectionChanging([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void SelectionChange([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void MouseUp([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void MouseOver([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void MouseOut([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void MouseDown([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void KeyUp([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void KeyPress([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void KeyDown([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void EndEdit([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void DblClick([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void Command([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void Click([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void Change([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void CancelEdit([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void Calculate([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);

		void BeforeCommand([In][MarshalAs(UnmanagedType.Interface)] SpreadsheetEventInfo eventInfo);
	}
}
