#pragma warning disable 1591

namespace vsFlexLib {
    /// <summary>
    /// Dispatch interface _DvsFlexString 
    /// </summary>
    [System.Reflection.DefaultMemberAttribute("_Text")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("8AE029D4-08E3-11D1-BAA2-444553540000")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DvsFlexString {
        
        /// <summary>
        /// -552 is the DispId OLE reserves for a control's About box. The interface is marked
        /// hidden, and its default member is named _Text, so the DefaultMemberAttribute and this
        /// DispId both have to match the type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
#pragma warning restore 1591
