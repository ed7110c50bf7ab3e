/*
 * Declares a COM-imported, creatable class with no managed bodies: each method and property
 * accessor is an extern stub that the runtime routes to the COM object created for the class Guid.
 * A caller creates it with new, then reads or writes the string and bool properties, calls Reset,
 * or gets OSP. Every call crosses into COM, with strings marshaled as BSTRs. Events flow the other
 * way through the ITDCCtlEvents source interface; ITDCCtlEvents_EventProvider is the code in this
 * document that attaches managed handlers to it. The class declares no fields, so it keeps no
 * managed state of its own.
 */
namespace TDCLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ComImport with the Guid makes new CTDCCtlClass() create the COM class registered under that
    /// Guid instead of a managed object. ClassInterface None means no class interface is generated,
    /// so callers reach members only through the implemented interfaces. The ComSourceInterfaces
    /// string lists ITDCCtlEvents as the event source; each name ends in a null and the list ends
    /// in a second one.
    /// </summary>
    [ComImport()]
    [Guid("333C7BC4-460F-11D0-BC04-0080C7055A83")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("TDCLib.ITDCCtlEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class CTDCCtlClass : ITDCCtl, CTDCCtl, ITDCCtlEvents_Event
    {
        /// <summary>
        /// Restricted member with a negative DispId. It returns the IUnknown the COM object hands
        /// back for the given qualifier, marshaled to a plain object, so callers must cast it to
        /// whatever interface they need.
        /// </summary>
        [DispId(-3900)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object msDataSourceObject([In, MarshalAs(UnmanagedType.BStr)] string qualifier);

        /// <summary>
        /// Passes pEvent to the COM object as a raw IUnknown; the object, not this stub, decides
        /// what is done with it.
        /// </summary>
        [DispId(-3901)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void addDataSourceListener([In, MarshalAs(UnmanagedType.IUnknown)] object pEvent);

        /// <summary>
        /// The DispIds here must match those in ITDCCtl, because late-bound callers dispatch by
        /// number. The member order in this class sets no vtable, since calls through ITDCCtl use
        /// that interface's own declaration order.
        /// </summary>
        [DispId(1610743838)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Reset();

        /// <summary>
        /// Restricted and hidden, so type library browsers and script callers are not meant to see
        /// it; the stub still forwards to the COM object like every other member.
        /// </summary>
        [DispId(1610743839)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void _OnTimer();

        /// <summary>
        /// Each string property is marshaled as a BSTR both ways. The getter converts the returned
        /// BSTR to a managed string, and the setter passes the value in as a BSTR, so a null string
        /// goes across as a null BSTR.
        /// </summary>
        [DispId(1)]
        public virtual extern string FieldDelim
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(2)]
        public virtual extern string RowDelim
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(3)]
        public virtual extern string TextQualifier
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(4)]
        public virtual extern string EscapeChar
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Bool properties carry no MarshalAs, so the interop default for COM interfaces applies
        /// and the value crosses as a VARIANT_BOOL.
        /// </summary>
        [DispId(5)]
        public virtual extern bool UseHeader
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(6)]
        public virtual extern string SortColumn
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(7)]
        public virtual extern bool SortAscending
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(8)]
        public virtual extern string FilterValue
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(9)]
        public virtual extern string FilterCriterion
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(10)]
        public virtual extern string FilterColumn
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(11)]
        public virtual extern string CharSet
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// DispIds do not follow declaration order (14 and 20 sit between 11 and 12), so keep each
        /// value with its own property when moving code.
        /// </summary>
        [DispId(14)]
        public virtual extern string Language
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(20)]
        public virtual extern bool CaseSensitive
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(12)]
        public virtual extern string DataURL
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(16)]
        public virtual extern string Filter
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(17)]
        public virtual extern string Sort
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Unlike the string properties, ReadyState crosses as a plain 32-bit int with no
        /// marshaling attribute; both accessors go straight to the COM object.
        /// </summary>
        [DispId(-525)]
        public virtual extern int ReadyState
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(18)]
        public virtual extern bool AppendData
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// Get-only. The returned pointer is marshaled as a COM interface and wrapped as
        /// OLEDBSimpleProviderX, and neither this class nor ITDCCtl declares a setter.
        /// </summary>
        [DispId(19)]
        public virtual extern OLEDBSimpleProviderX OSP
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

}
