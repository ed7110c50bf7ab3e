/*
 * Declares the outgoing interface the COM object calls on its listeners, with one argument-free
 * notification whose signature is kept as declared through PreserveSig.
 */
namespace TDCLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport()]
    [Guid("333C7BC6-460F-11D0-BC04-0080C7055A83")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ITDCCtlEvents
    {
        [DispId(-609)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onreadystatechange();
    }

}
