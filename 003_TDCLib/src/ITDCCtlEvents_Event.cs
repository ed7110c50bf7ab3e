namespace TDCLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Empty: the provider's add_X and remove_X are plain methods, which cannot implement interface
    /// events.
    /// </summary>
    [ComEventInterface(typeof(ITDCCtlEvents), typeof(ITDCCtlEvents_EventProvider))]
    public interface ITDCCtlEvents_Event
    {
    }

}
