using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The pivot table's event interface, as AxPivotTableEventMulticaster implements it. No caller
	/// shows its GUID or DispIds, so it is not a ComImport type.
	/// </summary>
	public interface IPivotControlEvents
	{
		void QueryComplete();

		void PivotTableChange([In] PivotTableReasonEnum reason);

		void Query([In] PivotQueryReasonEnum reason);

		void DblClick();

		void Click();

		void ViewChange([In] PivotViewReasonEnum reason);

		void SelectionChange();
	}
}
