using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSGrid
{
    /// <summary>
    /// Instances are created through COM from this class id. Extern members have no managed body;
    /// the runtime forwards each call to the control. The event interface name is null-terminated,
    /// as the string form of ComSourceInterfaces requires.
    /// </summary>
    [ComImport()]
    [Guid("A8C3B720-0B5A-101B-B22E-00AA0037B2FC")]
    [ClassInterface((short)0)]
    [ComSourceInterfaces("MSGrid.GridEvents\0\0")]
    [TypeLibType((short)38)]
    public class GridClass : IGridCtrl, Grid, GridEvents_Event
    {
        /// <summary>
        /// A negative dispatch id is a reserved standard id, not one of the control's own members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// The getter and setter share one DispId because they are two halves of one property. Keep
        /// each pair's ids identical.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(32)]
        public virtual extern int get_ColWidth(short Index);
        /// <summary>
        /// Index is a short, so no row or column above 32767 can be addressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(32)]
        public virtual extern void set_ColWidth(short Index, int p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(33)]
        public virtual extern short get_ColAlignment(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(33)]
        public virtual extern void set_ColAlignment(short Index, short p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(34)]
        public virtual extern short get_FixedAlignment(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(34)]
        public virtual extern void set_FixedAlignment(short Index, short p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(35)]
        public virtual extern int get_RowPos(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(35)]
        public virtual extern void set_RowPos(short Index, int p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(36)]
        public virtual extern int get_ColPos(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(36)]
        public virtual extern void set_ColPos(short Index, int p1);
        /// <summary>
        /// Visibility is read and written per index through the same property id.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(37)]
        public virtual extern bool get_RowIsVisible(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(37)]
        public virtual extern void set_RowIsVisible(short Index, bool p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(38)]
        public virtual extern bool get_ColIsVisible(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(38)]
        public virtual extern void set_ColIsVisible(short Index, bool p1);
        /// <summary>
        /// Index marshals as a VARIANT. When it is omitted, a missing-argument value is sent rather
        /// than a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern short AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern short RemoveItem(short RemRow);
        /// <summary>
        /// This is another reserved standard dispatch id rather than a control-specific one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-550)]
        public virtual extern void Refresh();
    }
}
