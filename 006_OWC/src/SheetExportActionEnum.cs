namespace OWC
{
	/// <summary>
	/// Only the member that Worksheet.Export names; no caller shows its value.
	/// </summary>
	public enum SheetExportActionEnum
	{
		ssExportActionOpenInExcel
	}
}
