/*
 * Declares a managed wrapper for a COM grid control, so that .NET code can create the control with
 * new and call it through its COM interfaces. Every member is extern and marked InternalCall with
 * the Runtime code type. None of them has a managed body: the runtime forwards each call to the
 * underlying COM object and marshals the arguments as the attributes direct. Properties that take
 * a row or column argument, such as CellTag or ColWidth, appear as get_/set_ method pairs that
 * share one DispId. Events come from the source interface named in ComSourceInterfaces, not from
 * members declared here.
 */
namespace ubGridControl {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    
    /// <summary>
    /// ComImport with this Guid makes new ubGridClass() create the COM class that has this
    /// identifier. ClassInterfaceType.None stops the runtime from generating a class interface, so
    /// callers reach these members through _ubGrid and ubGrid. The ComSourceInterfaces string is a
    /// null-separated list whose double null ends it, and it names __ubGrid as the interface whose
    /// events are exposed.
    /// </summary>
    [ComImport()]
    [Guid("315E7A80-AF58-484A-855F-F86373B6238E")]
    [TypeLibType(((short)(32)))]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("ubGridControl.__ubGrid\0\0")]
    public class ubGridClass : _ubGrid, ubGrid, __ubGrid_Event {
        /// <summary>
        /// The DispId is the member ID that dispatch-based callers use to invoke this method on the
        /// COM object.
        /// </summary>
        [DispId(1610809394)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Refresh();

        /// <summary>
        /// The MethodImpl attribute sits on each accessor and not on the property, because it
        /// applies to methods. The property itself carries no DispId here.
        /// </summary>
        public virtual extern int Rows {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }

        public virtual extern int Cols {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// Row and Col are declared the same way as Rows and Cols. Each accessor is a separate
        /// extern call into the COM object.
        /// </summary>
        public virtual extern int Row {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }

        public virtual extern int Col {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// BStr marshaling turns the managed string into a COM BSTR and back, in both directions. A
        /// null string crosses as a null BSTR.
        /// </summary>
        public virtual extern string Text {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Shares its DispId with set_CellTag, so the two methods are the getter and setter of one
        /// property indexed by Row and Col.
        /// </summary>
        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CellTag([In()] int Row, [In()] int Col);

        /// <summary>
        /// The new value is passed by reference and marked In and Out. The caller must pass an
        /// assignable variable, and the COM side may write a value back into it.
        /// </summary>
        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellTag([In()] int Row, [In()] int Col, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string p2);

        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TextMatrix([In()] int Row, [In()] int Col);

        /// <summary>
        /// Same shape as set_CellTag: Row and Col by value, the text by reference as a BSTR.
        /// </summary>
        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TextMatrix([In()] int Row, [In()] int Col, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string p2);

        /// <summary>
        /// Button and Shift cross as 16-bit integers, and x and Y as single-precision floats.
        /// MouseUp and MouseMove take the same argument layout.
        /// </summary>
        [DispId(1610809410)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MouseDown([In()] short Button, [In()] short Shift, [In()] float x, [In()] float Y);

        [DispId(1610809415)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DblClick();

        [DispId(1610809416)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MouseUp([In()] short Button, [In()] short Shift, [In()] float x, [In()] float Y);

        [DispId(1610809417)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MouseMove([In()] short Button, [In()] short Shift, [In()] float x, [In()] float Y);

        /// <summary>
        /// KeyCode and Shift are 16-bit values, so codes outside the short range cannot be passed.
        /// </summary>
        [DispId(1610809422)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void KeyDown([In()] short KeyCode, [In()] short Shift);

        /// <summary>
        /// In COM interop a bool return is marshaled as a VARIANT_BOOL by default and converted
        /// back to a managed bool.
        /// </summary>
        [DispId(1610809423)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool BlockSelected();

        /// <summary>
        /// UnmanagedType.Struct on an object marshals it as a VARIANT, so a bookmark can be any
        /// type a VARIANT can hold. Callers must cast or test the returned object.
        /// </summary>
        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_RowBookmark([In()] int Row);

        /// <summary>
        /// The bookmark is passed by value as a VARIANT, unlike the string setters, which take
        /// their value by reference.
        /// </summary>
        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowBookmark([In()] int Row, [In()] [MarshalAs(UnmanagedType.Struct)] object p1);

        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_ColWidth([In()] int Col);

        /// <summary>
        /// The width is a plain int passed by value. Its unit is whatever the COM control uses.
        /// </summary>
        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColWidth([In()] int Col, [In()] int p1);

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_ColAlign([In()] int Col);

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColAlign([In()] int Col, [In()] int p1);

        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_AllowSelection();

        /// <summary>
        /// Unlike set_ColAllowEdit, this setter takes its bool by reference with In and Out. The
        /// caller must supply a variable rather than a literal.
        /// </summary>
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_AllowSelection([In()] [Out()] ref bool p0);

        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_UseBackColorAlt();

        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_UseBackColorAlt([In()] [Out()] ref bool p0);

        /// <summary>
        /// The font crosses as a COM interface pointer to a stdole StdFont. The getter returns that
        /// interface.
        /// </summary>
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StdFont get_Font();

        /// <summary>
        /// The setter passes the StdFont interface by reference. FontEdit and FontFixed below
        /// follow the same pattern.
        /// </summary>
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Font([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref StdFont p0);

        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StdFont get_FontEdit();

        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_FontEdit([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref StdFont p0);

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StdFont get_FontFixed();

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_FontFixed([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref StdFont p0);

        /// <summary>
        /// NRows, NCols and vFormatString are VARIANTs, so any boxed value can be passed, for
        /// example an int for a count or a string for the format. The two header flags are plain
        /// bools.
        /// </summary>
        [DispId(1610809451)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AutoSetup([In()] [MarshalAs(UnmanagedType.Struct)] object NRows, [In()] [MarshalAs(UnmanagedType.Struct)] object NCols, [In()] bool vRowHeader, [In()] bool vColHeader, [In()] [MarshalAs(UnmanagedType.Struct)] object vFormatString);

        /// <summary>
        /// Returns a VARIANT rather than a bool, so the result arrives as an object that the caller
        /// must test or convert.
        /// </summary>
        [DispId(1610809454)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object RowEmpty([In()] int Row);

        [DispId(1610809456)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddButton([In()] int Col);

        [DispId(1610809457)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveButton([In()] int Col);

        [DispId(1610809458)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool ColHasButton([In()] int Col);

        /// <summary>
        /// ItemData is optional: when it is omitted, a boxed short 0 is supplied. Both Value and
        /// ItemData are passed by reference, so the caller must pass variables.
        /// </summary>
        [DispId(1610809459)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddLookup([In()] int Col, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string Value, [In()] [Out()] [Optional()] [DefaultParameterValue((short)0)] [MarshalAs(UnmanagedType.Struct)] ref object ItemData);

        /// <summary>
        /// Value is passed by reference as a BSTR, as in AddLookup.
        /// </summary>
        [DispId(1610809460)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveLookupValue([In()] int Col, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string Value);

        [DispId(1610809461)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveLookup([In()] int Col);

        [DispId(1610809463)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool ColHasLookup([In()] int Col);

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_ColAllowEdit([In()] int Col);

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColAllowEdit([In()] int Col, [In()] bool p1);

        /// <summary>
        /// The EditMasks enum crosses as its underlying integer value, and the getter converts it
        /// back to the enum type.
        /// </summary>
        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern EditMasks get_ColMask([In()] int Col);

        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColMask([In()] int Col, [In()] EditMasks p1);

        /// <summary>
        /// The edit width is a 16-bit short, so values above 32767 cannot be set or read.
        /// </summary>
        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ColEditWidth([In()] int Col);

        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColEditWidth([In()] int Col, [In()] short p1);

        /// <summary>
        /// RowData is passed by value as a BSTR, unlike the CellTag and TextMatrix setters, which
        /// use a reference.
        /// </summary>
        [DispId(1610809468)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddItem([In()] [MarshalAs(UnmanagedType.BStr)] string RowData);

        /// <summary>
        /// Takes only the row index. Any bounds check happens inside the COM object.
        /// </summary>
        [DispId(1610809469)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveItem([In()] int Row);

        [DispId(1610809470)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();

        /// <summary>
        /// Takes no arguments and returns nothing. Like every other member, it runs entirely inside
        /// the COM object.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowAboutBox();
    }
}
