namespace OWC
{
	/// <summary>
	/// Declared by name: nothing in these parts calls its members, and no caller shows its GUID.
	/// </summary>
	public interface Border
	{
	}
}
