namespace vsFlexLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Late-bound dispatch interface: calls are routed by DispId through IDispatch, so each DispId
    /// must match the control's type library or the call reaches a different member.
    /// </summary>
    [ComImport, Guid("8AE029D1-08E3-11D1-BAA2-444553540000"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DvsFlexArray
    {
        /// <summary>
        /// DispId -550 is the standard OLE DISPID_REFRESH. PreserveSig on a dispatch interface
        /// means the return type here is the member's result, not an HRESULT.
        /// </summary>
        [DispId(-550), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// Row is an optional VARIANT; leaving it out passes a missing argument, so the control
        /// chooses where the row goes.
        /// </summary>
        [DispId(90), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Row);
        [DispId(0x5b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveItem(int Row);
        /// <summary>
        /// Where and What are optional VARIANTs; omitting both lets the control apply its own
        /// default scope.
        /// </summary>
        [DispId(0x5c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clear([Optional, MarshalAs(UnmanagedType.Struct)] object Where, [Optional, MarshalAs(UnmanagedType.Struct)] object What);
        [DispId(0x5d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EditCell();
        /// <summary>
        /// Every argument after Function is an optional VARIANT, so callers can pass only the
        /// columns they need; arguments they omit arrive as missing, not as zero or null.
        /// </summary>
        [DispId(0x5e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Subtotal(SubtotalSettings Function, [Optional, MarshalAs(UnmanagedType.Struct)] object GroupOn, [Optional, MarshalAs(UnmanagedType.Struct)] object TotalOn, [Optional, MarshalAs(UnmanagedType.Struct)] object Format, [Optional, MarshalAs(UnmanagedType.Struct)] object BackColor, [Optional, MarshalAs(UnmanagedType.Struct)] object ForeColor, [Optional, MarshalAs(UnmanagedType.Struct)] object FontBold, [Optional, MarshalAs(UnmanagedType.Struct)] object Caption, [Optional, MarshalAs(UnmanagedType.Struct)] object MatchFrom);
        [DispId(0x5f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Outline(short Level);
        [DispId(0x60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Select(int Row, int Col, [Optional, MarshalAs(UnmanagedType.Struct)] object RowSel, [Optional, MarshalAs(UnmanagedType.Struct)] object ColSel);
        [DispId(0x61), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AutoSize(int Col1, [Optional, MarshalAs(UnmanagedType.Struct)] object Col2, [Optional, MarshalAs(UnmanagedType.Struct)] object Equal);
        [DispId(0x62), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DataRefresh();
        [DispId(0x7c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CellBorder([ComAliasName("StdType.OLE_COLOR")] uint Color, short Left, short Top, short Right, short Bottom, short Vertical, short Horizontal);
        [DispId(0x80), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OleDrag();
        [DispId(0x81), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SaveGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings SaveWhat);
        [DispId(130), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int LoadGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings LoadWhat);
        [DispId(0x83), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Archive([MarshalAs(UnmanagedType.BStr)] string arcFileName, [MarshalAs(UnmanagedType.BStr)] string FileName, ArchiveSettings Action);
        /// <summary>
        /// DispId -552 is the standard OLE DISPID_ABOUTBOX.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
        /// <summary>
        /// An indexed property appears as a get_/set_ pair that shares one DispId; a setter's final
        /// parameter (p1 or p2) is the value being assigned.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColWidth(int Col);
        [DispId(100), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColWidth(int Col, int p1);
        [DispId(0x65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowHeight(int Row);
        [DispId(0x65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowHeight(int Row, int p1);
        [DispId(0x66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_MergeRow(int Row);
        [DispId(0x66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_MergeRow(int Row, bool p1);
        [DispId(0x67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_MergeCol(int Col);
        [DispId(0x67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_MergeCol(int Col, bool p1);
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowPosition(int Row);
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowPosition(int Row, int p1);
        [DispId(0x69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColPosition(int Col);
        [DispId(0x69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColPosition(int Col, int p1);
        [DispId(0x6a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowData(int Row);
        [DispId(0x6a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowData(int Row, int p1);
        [DispId(0x6b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColData(int Col);
        [DispId(0x6b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColData(int Col, int p1);
        [DispId(0x6c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextMatrix(int Row, int Col);
        [DispId(0x6c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_TextMatrix(int Row, int Col, [MarshalAs(UnmanagedType.BStr)] string p2);
        /// <summary>
        /// Read-only: there is no set_ValueMatrix, so cell values are written as text through
        /// set_TextMatrix.
        /// </summary>
        [DispId(0x6d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        double get_ValueMatrix(int Row, int Col);
        [DispId(110), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_IsSubtotal(int Row);
        [DispId(110), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_IsSubtotal(int Row, bool p1);
        [DispId(0x6f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        AlignmentSettings get_FixedAlignment(int Col);
        [DispId(0x6f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_FixedAlignment(int Col, AlignmentSettings p1);
        /// <summary>
        /// RowIsVisible, ColIsVisible, RowPos and ColPos have only getters and cannot be assigned.
        /// </summary>
        [DispId(0x70), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_RowIsVisible(int Row);
        [DispId(0x71), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_ColIsVisible(int Col);
        [DispId(0x72), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowPos(int Row);
        [DispId(0x73), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColPos(int Col);
        [DispId(0x74), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_IsSelected(int Row);
        [DispId(0x74), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_IsSelected(int Row, bool p1);
        /// <summary>
        /// index is a single number that stands for a cell, unlike TextMatrix, which takes a
        /// separate row and column.
        /// </summary>
        [DispId(0x75), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextArray(int index);
        [DispId(0x75), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_TextArray(int index, [MarshalAs(UnmanagedType.BStr)] string p1);
        [DispId(0x76), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        CollapsedSettings get_IsCollapsed(int Row);
        [DispId(0x76), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_IsCollapsed(int Row, CollapsedSettings p1);
        /// <summary>
        /// Returns a VARIANT whose type depends on InfoType; index is optional and is left out for
        /// queries that need none.
        /// </summary>
        [DispId(0x84), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ArchiveInfo([MarshalAs(UnmanagedType.BStr)] string ArcFile, ArchiveInfoSettings InfoType, [Optional, MarshalAs(UnmanagedType.Struct)] object index);
        [DispId(0x87), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        SortSettings get_ColSort(int Col);
        [DispId(0x87), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColSort(int Col, SortSettings p1);
        [DispId(0x89), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColFormat(int Col);
        [DispId(0x89), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColFormat(int Col, [MarshalAs(UnmanagedType.BStr)] string p1);
        [DispId(0x8a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DataTypeSettings get_ColDataType(int Col);
        [DispId(0x8a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColDataType(int Col, DataTypeSettings p1);
    }
}
