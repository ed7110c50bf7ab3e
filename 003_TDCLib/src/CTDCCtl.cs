namespace TDCLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: it carries the default interface's IID, and CoClass lets callers
    /// write new CTDCCtl() for CTDCCtlClass.
    /// </summary>
    [ComImport()]
    [Guid("333C7BC5-460F-11D0-BC04-0080C7055A83")]
    [CoClass(typeof(CTDCCtlClass))]
    public interface CTDCCtl : ITDCCtl, ITDCCtlEvents_Event
    {
    }

}
