namespace TDCLib
{
    /// <summary>
    /// The type of the OSP property, declared by name only: nothing here calls its members.
    /// </summary>
    public interface OLEDBSimpleProviderX
    {
    }

}
