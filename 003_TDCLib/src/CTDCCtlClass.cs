namespace TDCLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Runtime-created COM class whose methods run in the COM object, with ITDCCtlEvents as its
    /// event source interface.
    /// </summary>
    [ComImport()]
    [Guid("333C7BC4-460F-11D0-BC04-0080C7055A83")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("TDCLib.ITDCCtlEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class CTDCCtlClass : ITDCCtl, CTDCCtl, ITDCCtlEvents_Event
    {
        /// <summary>
        /// DispIds here must stay equal to those in ITDCCtl, because late-bound calls are routed by
        /// these IDs.
        /// </summary>
        [DispId(-3900)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object msDataSourceObject([In, MarshalAs(UnmanagedType.BStr)] string qualifier);

        [DispId(-3901)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void addDataSourceListener([In, MarshalAs(UnmanagedType.IUnknown)] object pEvent);

        [DispId(1610743838)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Reset();

        [DispId(1610743839)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void _OnTimer();
    }

}
