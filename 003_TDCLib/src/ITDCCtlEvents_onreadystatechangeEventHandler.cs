/*
 * Argument-free handler type, kept out of COM type exports.
 */
namespace TDCLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ITDCCtlEvents_onreadystatechangeEventHandler();

}
