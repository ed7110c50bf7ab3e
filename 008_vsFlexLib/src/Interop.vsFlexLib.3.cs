#pragma warning disable CS1591

namespace vsFlexLib
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    ///The vsFlexArrayClass coclass exposes the following interfaces:
    ///    vsFlexArray
    /// </summary>
    [Guid("8AE029D3-08E3-11D1-BAA2-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("vsFlexLib._DvsFlexArrayEvents\0\0")]
    [ComImport()]
    public class vsFlexArrayClass : _DvsFlexArray, vsFlexArray, _DvsFlexArrayEvents_Event
    {
        /// <summary>
        /// Each get_/set_ pair sharing one DispId is a single indexed COM property; the getter and
        /// setter must keep the same DispId or late-bound calls to the property split apart.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColWidth(int Col);
        
        [DispId(100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColWidth(int Col, int p1);

        [DispId(101)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowHeight(int Row);
        
        [DispId(101)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowHeight(int Row, int p1);

        [DispId(102)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_MergeRow(int Row);
        
        [DispId(102)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_MergeRow(int Row, bool p1);

        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_MergeCol(int Col);
        
        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_MergeCol(int Col, bool p1);

        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowPosition(int Row);
        
        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowPosition(int Row, int p1);

        [DispId(105)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColPosition(int Col);
        
        [DispId(105)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColPosition(int Col, int p1);

        /// <summary>
        /// RowData and ColData each hold one int per row or column, set and read through the same
        /// DispId.
        /// </summary>
        [DispId(106)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowData(int Row);
        
        [DispId(106)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowData(int Row, int p1);

        [DispId(107)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColData(int Col);
        
        [DispId(107)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColData(int Col, int p1);

        /// <summary>
        /// Row is marshaled as a VARIANT, so omitting it passes Type.Missing; the control then
        /// chooses where the item goes.
        /// </summary>
        [DispId(90)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Row);

        [DispId(91)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void RemoveItem(int Row);

        /// <summary>
        /// TextMatrix takes the pair (Row, Col), while TextArray takes one index, so the two are
        /// not interchangeable.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_TextMatrix(int Row, int Col);
        
        [DispId(108)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_TextMatrix(int Row, int Col, [MarshalAs(UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Where and What are optional VARIANTs; leaving both out passes Type.Missing and lets the
        /// control pick the scope to clear.
        /// </summary>
        [DispId(92)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Clear([Optional, MarshalAs(UnmanagedType.Struct)] object Where, [Optional, MarshalAs(UnmanagedType.Struct)] object What);

        [DispId(93)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void EditCell();

        [DispId(117)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_TextArray(int index);

        [DispId(117)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_TextArray(int index, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// ValueMatrix has only a getter here, so a cell's value can be read as a double but must
        /// be written through TextMatrix.
        /// </summary>
        [DispId(109)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual double get_ValueMatrix(int Row, int Col);

        [DispId(110)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_IsSubtotal(int Row);
        
        [DispId(110)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_IsSubtotal(int Row, bool p1);

        /// <summary>
        /// Every argument after Function is an optional VARIANT; pass Type.Missing for any that
        /// should keep the control's default rather than null.
        /// </summary>
        [DispId(94)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Subtotal(SubtotalSettings Function, [Optional, MarshalAs(UnmanagedType.Struct)] object GroupOn, [Optional, MarshalAs(UnmanagedType.Struct)] object TotalOn, [Optional, MarshalAs(UnmanagedType.Struct)] object Format, [Optional, MarshalAs(UnmanagedType.Struct)] object BackColor, [Optional, MarshalAs(UnmanagedType.Struct)] object ForeColor, [Optional, MarshalAs(UnmanagedType.Struct)] object FontBold, [Optional, MarshalAs(UnmanagedType.Struct)] object Caption, [Optional, MarshalAs(UnmanagedType.Struct)] object MatchFrom);

        /// <summary>
        /// DispId -550 is the standard OLE dispatch ID for Refresh; changing it would stop
        /// containers that call Refresh by ID from reaching this method.
        /// </summary>
        [DispId(-550)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Refresh();

        [DispId(95)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Outline(short Level);

        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual AlignmentSettings get_FixedAlignment(int Col);
        
        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_FixedAlignment(int Col, AlignmentSettings p1);

        /// <summary>
        /// RowIsVisible, ColIsVisible, RowPos and ColPos have only getters in this class.
        /// </summary>
        [DispId(112)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_RowIsVisible(int Row);

        [DispId(113)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_ColIsVisible(int Col);

        [DispId(114)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowPos(int Row);

        [DispId(115)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColPos(int Col);

        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_IsSelected(int Row);
        
        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_IsSelected(int Row, bool p1);

        [DispId(118)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual CollapsedSettings get_IsCollapsed(int Row);
        
        [DispId(118)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_IsCollapsed(int Row, CollapsedSettings p1);

        /// <summary>
        /// RowSel and ColSel are optional; leaving them out passes Type.Missing instead of a second
        /// corner for the selection.
        /// </summary>
        [DispId(96)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Select(int Row, int Col, [Optional, MarshalAs(UnmanagedType.Struct)] object RowSel, [Optional, MarshalAs(UnmanagedType.Struct)] object ColSel);

        /// <summary>
        /// Col2 and Equal are optional VARIANTs, so a call can resize a single column Col1 without
        /// naming an end column.
        /// </summary>
        [DispId(97)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void AutoSize(int Col1, [Optional, MarshalAs(UnmanagedType.Struct)] object Col2, [Optional, MarshalAs(UnmanagedType.Struct)] object Equal);

        [DispId(98)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void DataRefresh();

        /// <summary>
        /// Color is an OLE_COLOR carried as a uint, so a managed Color must be converted to OLE
        /// form before it is passed.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void CellBorder([ComAliasName("StdType.OLE_COLOR")] uint Color, short Left, short Top, short Right, short Bottom, short Vertical, short Horizontal);

        [DispId(128)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void OleDrag();

        /// <summary>
        /// The int result comes from the control, and with PreserveSig it is handed back unchanged
        /// rather than turned into an exception.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int SaveGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings SaveWhat);

        /// <summary>
        /// LoadWhat selects which parts of the grid are read back, using the same SaveLoadSettings
        /// values as SaveGrid.
        /// </summary>
        [DispId(130)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int LoadGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings LoadWhat);

        /// <summary>
        /// Action decides how arcFileName and FileName are used, so both names are passed through
        /// together.
        /// </summary>
        [DispId(131)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Archive([MarshalAs(UnmanagedType.BStr)] string arcFileName, [MarshalAs(UnmanagedType.BStr)] string FileName, ArchiveSettings Action);

        /// <summary>
        /// The result is a VARIANT whose type depends on InfoType; callers must cast it to the type
        /// that info kind yields.
        /// </summary>
        [DispId(132)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public extern virtual object get_ArchiveInfo([MarshalAs(UnmanagedType.BStr)] string ArcFile, ArchiveInfoSettings InfoType, [Optional, MarshalAs(UnmanagedType.Struct)] object index);

        [DispId(135)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual SortSettings get_ColSort(int Col);
        
        [DispId(135)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColSort(int Col, SortSettings p1);

        [DispId(137)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_ColFormat(int Col);
        
        [DispId(137)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColFormat(int Col, [MarshalAs(UnmanagedType.BStr)] string p1);

        [DispId(138)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual DataTypeSettings get_ColDataType(int Col);
        
        [DispId(138)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColDataType(int Col, DataTypeSettings p1);

        /// <summary>
        /// DispId -552 is the standard OLE dispatch ID for AboutBox, so containers that invoke the
        /// about box by that ID reach this method.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void AboutBox();
    }

    /// <summary>
    ///The vsFlexStringClass coclass exposes the following interfaces:
    ///    vsFlexString
    /// </summary>
    [Guid("8AE029D6-08E3-11D1-BAA2-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("_Text")]
    [ComSourceInterfaces("vsFlexLib._DvsFlexStringEvents\0\0")]
    [ComImport()]
    public class vsFlexStringClass : _DvsFlexString, vsFlexString, _DvsFlexStringEvents_Event
    {
        /// <summary>
        /// Uses the same standard AboutBox dispatch ID as the grid class, so both controls answer a
        /// container's about-box request the same way.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void AboutBox();
    }
}
#pragma warning restore CS1591
