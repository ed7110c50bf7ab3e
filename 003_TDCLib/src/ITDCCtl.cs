namespace TDCLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Dual interface, so member order must match the control's vtable and the DispIds must match
    /// its dispatch IDs.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("333C7BC5-460F-11D0-BC04-0080C7055A83")]
    public interface ITDCCtl
    {

        /// <summary>
        /// Returns the data source object for the qualifier as a raw IUnknown.
        /// </summary>
        [DispId(-3900)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object msDataSourceObject([In, MarshalAs(UnmanagedType.BStr)] string qualifier);

        [DispId(-3901)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void addDataSourceListener([In, MarshalAs(UnmanagedType.IUnknown)] object pEvent);

        [DispId(1610743838)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Reset();

        [DispId(1610743839)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _OnTimer();
    }

}
