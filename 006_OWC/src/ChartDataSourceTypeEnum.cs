namespace OWC
{
	/// <summary>
	/// Declared by name: no caller shows its members or their values.
	/// </summary>
	public enum ChartDataSourceTypeEnum
	{
	}
}
