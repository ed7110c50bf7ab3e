/*
 * Declares the managed side of a grid control's COM dispatch interface, together with the empty
 * types its signatures need. Calls are late-bound: each member goes to IDispatch::Invoke under its
 * DispId, with strings marshaled as BSTRs, optional objects as VARIANTs, and pictures and fonts as
 * stdole interfaces. The methods act on the grid as a whole, the get_/set_ pairs read or write one
 * row, column or cell by index, and the C# properties carry grid-wide state. The settings enums
 * and IRowCursor have no members, so they serve only as parameter and return types. The interface
 * holds no managed state; every value lives in the control instance behind it.
 */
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
        /// <summary>
        /// Row is a required 32-bit integer here, unlike AddItem's optional VARIANT row, so every
        /// call must name the row to remove.
        /// </summary>
        [DispId(0x5b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveItem(int Row);
        /// <summary>
        /// Where and What are optional VARIANTs; omitting both lets the control apply its own
        /// default scope.
        /// </summary>
        [DispId(0x5c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clear([Optional, MarshalAs(UnmanagedType.Struct)] object Where, [Optional, MarshalAs(UnmanagedType.Struct)] object What);
        /// <summary>
        /// Takes no arguments, so the dispatch call sends an empty argument list; whatever it acts
        /// on comes from state already held by the control.
        /// </summary>
        [DispId(0x5d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EditCell();
        /// <summary>
        /// Every argument after Function is an optional VARIANT, so callers can pass only the
        /// columns they need; arguments they omit arrive as missing, not as zero or null.
        /// </summary>
        [DispId(0x5e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Subtotal(SubtotalSettings Function, [Optional, MarshalAs(UnmanagedType.Struct)] object GroupOn, [Optional, MarshalAs(UnmanagedType.Struct)] object TotalOn, [Optional, MarshalAs(UnmanagedType.Struct)] object Format, [Optional, MarshalAs(UnmanagedType.Struct)] object BackColor, [Optional, MarshalAs(UnmanagedType.Struct)] object ForeColor, [Optional, MarshalAs(UnmanagedType.Struct)] object FontBold, [Optional, MarshalAs(UnmanagedType.Struct)] object Caption, [Optional, MarshalAs(UnmanagedType.Struct)] object MatchFrom);
        /// <summary>
        /// Level is a 16-bit short, matching a VT_I2 argument; an int must be cast, and an
        /// unchecked cast wraps, so (short)40000 arrives as -25536.
        /// </summary>
        [DispId(0x5f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Outline(short Level);
        /// <summary>
        /// Row and Col are plain required ints, while RowSel and ColSel are optional; a call that
        /// passes only the first two sends the last two as missing VARIANTs.
        /// </summary>
        [DispId(0x60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Select(int Row, int Col, [Optional, MarshalAs(UnmanagedType.Struct)] object RowSel, [Optional, MarshalAs(UnmanagedType.Struct)] object ColSel);
        /// <summary>
        /// Only Col1 is required; a call with just Col1 sends Col2 and Equal as missing VARIANTs
        /// rather than as 0 or false.
        /// </summary>
        [DispId(0x61), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AutoSize(int Col1, [Optional, MarshalAs(UnmanagedType.Struct)] object Col2, [Optional, MarshalAs(UnmanagedType.Struct)] object Equal);
        /// <summary>
        /// A separate member from Refresh: DispId 0x62 (98) against the stock -550, so the two
        /// calls reach different code in the control and cannot stand in for each other.
        /// </summary>
        [DispId(0x62), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DataRefresh();
        /// <summary>
        /// Color is an OLE_COLOR held in a uint whose low three bytes are red, green and blue from
        /// lowest to highest, so pure red is 0x000000FF and pure blue 0x00FF0000. The six shorts
        /// after it are positional and must stay in this order.
        /// </summary>
        [DispId(0x7c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CellBorder([ComAliasName("stdole.OLE_COLOR")] uint Color, short Left, short Top, short Right, short Bottom, short Vertical, short Horizontal);
        /// <summary>
        /// Takes no arguments and returns nothing; the control supplies whatever the drag carries.
        /// </summary>
        [DispId(0x80), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OleDrag();
        /// <summary>
        /// The int comes back as the member's own result. FileName travels as a BSTR and SaveWhat
        /// as its enum's integer value.
        /// </summary>
        [DispId(0x81), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SaveGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings SaveWhat);
        /// <summary>
        /// Mirrors SaveGrid with the same parameter shapes. DispId 130 is written in decimal and
        /// equals 0x82, between SaveGrid at 0x81 and Archive at 0x83.
        /// </summary>
        [DispId(130), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int LoadGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings LoadWhat);
        /// <summary>
        /// Both file names are strings, so swapping arcFileName and FileName still compiles;
        /// dispatch passes arguments by position, so the order shown is the order the control
        /// receives them.
        /// </summary>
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
        /// <summary>
        /// Shares DispId 100 (0x64) with get_ColWidth; changing the DispId on only one accessor
        /// would split the pair across two different members.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColWidth(int Col, int p1);
        /// <summary>
        /// The indexed pairs take consecutive DispIds from 100 up to 0x6f; 0x65 is 101.
        /// </summary>
        [DispId(0x65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowHeight(int Row);
        [DispId(0x65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowHeight(int Row, int p1);
        /// <summary>
        /// Over IDispatch a bool travels as VT_BOOL, where true is -1 (0xFFFF) and false is 0; the
        /// runtime converts in both directions.
        /// </summary>
        [DispId(0x66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_MergeRow(int Row);
        [DispId(0x66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_MergeRow(int Row, bool p1);
        /// <summary>
        /// The column counterpart of MergeRow, on the next DispId, 0x67 (103).
        /// </summary>
        [DispId(0x67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_MergeCol(int Col);
        [DispId(0x67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_MergeCol(int Col, bool p1);
        /// <summary>
        /// Distinct from get_RowPos: RowPosition sits at 0x68 and has a setter, while RowPos sits
        /// at 0x72 and is read-only. The names differ by only a few letters, so check the DispId
        /// before swapping one for the other.
        /// </summary>
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowPosition(int Row);
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowPosition(int Row, int p1);
        [DispId(0x69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColPosition(int Col);
        [DispId(0x69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColPosition(int Col, int p1);
        /// <summary>
        /// The per-row value is a 32-bit int, not an object, so only integers can be stored through
        /// this pair.
        /// </summary>
        [DispId(0x6a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowData(int Row);
        [DispId(0x6a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowData(int Row, int p1);
        /// <summary>
        /// The column counterpart of RowData, sharing DispId 0x6b between its getter and setter.
        /// </summary>
        [DispId(0x6b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColData(int Col);
        [DispId(0x6b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColData(int Col, int p1);
        /// <summary>
        /// Row comes before Col; the cell text comes back as a BSTR and is converted to a managed
        /// string.
        /// </summary>
        [DispId(0x6c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextMatrix(int Row, int Col);
        /// <summary>
        /// With two indexes ahead of it, the assigned text is the third parameter, p2, rather than
        /// p1 as in the single-index setters.
        /// </summary>
        [DispId(0x6c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_TextMatrix(int Row, int Col, [MarshalAs(UnmanagedType.BStr)] string p2);
        /// <summary>
        /// Read-only: there is no set_ValueMatrix, so cell values are written as text through
        /// set_TextMatrix.
        /// </summary>
        [DispId(0x6d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        double get_ValueMatrix(int Row, int Col);
        /// <summary>
        /// DispId 110 is written in decimal and equals 0x6e, continuing the run after ValueMatrix
        /// at 0x6d.
        /// </summary>
        [DispId(110), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_IsSubtotal(int Row);
        [DispId(110), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_IsSubtotal(int Row, bool p1);
        /// <summary>
        /// AlignmentSettings declares no named values, so callers pass a cast integer, for example
        /// (AlignmentSettings)2, and the control receives that number unchanged.
        /// </summary>
        [DispId(0x6f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        AlignmentSettings get_FixedAlignment(int Col);
        [DispId(0x6f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_FixedAlignment(int Col, AlignmentSettings p1);
        /// <summary>
        /// RowIsVisible, ColIsVisible, RowPos and ColPos have only getters and cannot be assigned.
        /// </summary>
        [DispId(0x70), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_RowIsVisible(int Row);
        /// <summary>
        /// Like RowIsVisible, this returns a VT_BOOL converted to bool, and it has no setter.
        /// </summary>
        [DispId(0x71), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_ColIsVisible(int Col);
        /// <summary>
        /// Returns a 32-bit int for the given row from DispId 0x72 (114).
        /// </summary>
        [DispId(0x72), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_RowPos(int Row);
        [DispId(0x73), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int get_ColPos(int Col);
        /// <summary>
        /// Takes only a row index, so this pair reads and sets selection one whole row at a time.
        /// </summary>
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
        /// <summary>
        /// One index precedes the value here, so the assigned string is p1.
        /// </summary>
        [DispId(0x75), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_TextArray(int index, [MarshalAs(UnmanagedType.BStr)] string p1);
        /// <summary>
        /// Returns a CollapsedSettings value rather than a bool, so the control can report more
        /// than two states.
        /// </summary>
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
        /// <summary>
        /// The per-column sort at 0x87 (135) is a different member from the grid-wide Sort property
        /// at 0x43, though both use SortSettings.
        /// </summary>
        [DispId(0x87), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        SortSettings get_ColSort(int Col);
        [DispId(0x87), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColSort(int Col, SortSettings p1);
        /// <summary>
        /// The format travels as a BSTR in both directions, keyed by a 32-bit column index.
        /// </summary>
        [DispId(0x89), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColFormat(int Col);
        [DispId(0x89), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColFormat(int Col, [MarshalAs(UnmanagedType.BStr)] string p1);
        /// <summary>
        /// DispId 0x8a (138) is the highest among the indexed pairs that carry one.
        /// </summary>
        [DispId(0x8a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DataTypeSettings get_ColDataType(int Col);
        [DispId(0x8a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColDataType(int Col, DataTypeSettings p1);
        /// <summary>
        /// No caller shows this property's DispId, so none is given here; it must come from the
        /// control's type library before the pair is called on a live control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        AlignmentSettings get_ColAlignment(int Col);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_ColAlignment(int Col, AlignmentSettings p1);
        /// <summary>
        /// The properties AxvsFlexArray forwards, each with the DispId of the wrapper's matching
        /// property. Colors are OLE_COLOR values; pictures and the font are stdole interfaces.
        /// </summary>
        [DispId(9)]
        string FontName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A float is VT_R4, single precision: 8.25 is stored exactly, but a size such as 0.1
        /// rounds to the nearest single.
        /// </summary>
        [DispId(10)]
        float FontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The four font-style flags take consecutive DispIds 0xb to 0xe and travel as VT_BOOL.
        /// </summary>
        [DispId(0xb)]
        bool FontBold { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0xc)]
        bool FontItalic { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0xd)]
        bool FontStrikethru { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0xe)]
        bool FontUnderline { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Rows and Cols are 32-bit ints, at DispIds 0x11 and 0x12.
        /// </summary>
        [DispId(0x11)]
        int Rows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x12)]
        int Cols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A short, so values outside -32768 to 32767 cannot be assigned without a wrapping cast.
        /// </summary>
        [DispId(0xf)]
        short Version { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The whole format travels as one BSTR in each direction.
        /// </summary>
        [DispId(0x10)]
        string FormatString { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x13)]
        int FixedRows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 20 is written in decimal and equals 0x14, right after FixedRows at 0x13.
        /// </summary>
        [DispId(20)]
        int FixedCols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x15)]
        int TopRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x16)]
        int LeftCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This grid-wide Row property is reached through DispId 0x17; it is unrelated to the Row
        /// parameters of the indexed methods, which are plain arguments.
        /// </summary>
        [DispId(0x17)]
        int Row { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x18)]
        int Col { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The RowSel and ColSel properties are separate members from Select's optional RowSel and
        /// ColSel arguments, reached by their own DispIds 0x19 and 0x1a.
        /// </summary>
        [DispId(0x19)]
        int RowSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x1a)]
        int ColSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Text at 0x1b is a different member from _Text at DispId 0, even though both carry a
        /// BSTR.
        /// </summary>
        [DispId(0x1b)]
        string Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// In an OLE_COLOR, a high byte of 0x80 selects a system color by the index in the low
        /// bytes rather than an RGB value; a high byte of 0 means 0x00BBGGRR.
        /// </summary>
        [DispId(0x1c), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x1d), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 30 is written in decimal and equals 0x1e, between ForeColor at 0x1d and
        /// ForeColorFixed at 0x1f.
        /// </summary>
        [DispId(30), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x1f), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x20), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x21), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColorSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x22), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorBkg { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A single VT_BOOL flag at 0x23.
        /// </summary>
        [DispId(0x23)]
        bool WordWrap { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x24)]
        TextStyleSettings TextStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x25)]
        TextStyleSettings TextStyleFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The DispIds 1 to 8 are spread out among the declarations: ScrollTrack 1, PictureType 2,
        /// MousePointer 3, VirtualData 4, Editable 5, FloodColor 6, AutoResize 7, ExtendLastCol 8.
        /// Because every call goes through Invoke by DispId, declaration order has no effect.
        /// </summary>
        [DispId(1)]
        bool ScrollTrack { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x26)]
        FocusRectSettings FocusRect { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x27)]
        ShowSelSettings HighLight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 40 is written in decimal and equals 0x28.
        /// </summary>
        [DispId(40)]
        bool Redraw { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x29)]
        ScrollBarsSettings ScrollBars { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MouseRow and MouseCol are 32-bit ints at 0x2a and 0x2b.
        /// </summary>
        [DispId(0x2a)]
        int MouseRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x2b)]
        int MouseCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// CellLeft, CellTop, CellWidth and CellHeight run in order across DispIds 0x2c to 0x2f.
        /// </summary>
        [DispId(0x2c)]
        int CellLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x2d)]
        int CellTop { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x2e)]
        int CellWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x2f)]
        int CellHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A 32-bit int at 0x30, just after CellHeight.
        /// </summary>
        [DispId(0x30)]
        int RowHeightMin { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x31)]
        FillStyleSettings FillStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 50 equals 0x32; GridLines and GridLinesFixed share the GridStyleSettings type but
        /// are separate members.
        /// </summary>
        [DispId(50)]
        GridStyleSettings GridLines { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x33)]
        GridStyleSettings GridLinesFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Both grid colors are OLE_COLOR values held in a uint, with the same byte layout as
        /// BackColor.
        /// </summary>
        [DispId(0x34), ComAliasName("stdole.OLE_COLOR")]
        uint GridColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x35), ComAliasName("stdole.OLE_COLOR")]
        uint GridColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x36), ComAliasName("stdole.OLE_COLOR")]
        uint CellBackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x37), ComAliasName("stdole.OLE_COLOR")]
        uint CellForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x38)]
        AlignmentSettings CellAlignment { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x39)]
        TextStyleSettings CellTextStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Marshaled as a COM interface pointer; assigning null sends a null pointer through the
        /// setter.
        /// </summary>
        [DispId(0x3a)]
        stdole.StdPicture CellPicture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x3b)]
        PictureAlignmentSettings CellPictureAlignment { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 60 equals 0x3c and starts the run of cell-font members.
        /// </summary>
        [DispId(60)]
        string CellFontName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x3d)]
        float CellFontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x3e)]
        bool CellFontBold { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x3f)]
        bool CellFontItalic { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The cell-font run breaks here: CellFontWidth is 0x40, but CellFontUnderline and
        /// CellFontStrikethru sit at 0x4a and 0x4b, after the members that fill 0x41 through 0x49.
        /// </summary>
        [DispId(0x40)]
        float CellFontWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x4a)]
        bool CellFontUnderline { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x4b)]
        bool CellFontStrikethru { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The grid-wide FontWidth at 0x41 is a separate member from CellFontWidth at 0x40, though
        /// both are floats.
        /// </summary>
        [DispId(0x41)]
        float FontWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The clip contents travel as a single BSTR in each direction.
        /// </summary>
        [DispId(0x42)]
        string Clip { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Shares SortSettings with the per-column get_ColSort/set_ColSort pair but is reached
        /// through its own DispId, 0x43.
        /// </summary>
        [DispId(0x43)]
        SortSettings Sort { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x44)]
        SelModeSettings SelectionMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x45)]
        MergeSettings MergeCells { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 70 equals 0x46; the picture is a stdole.StdPicture interface in both directions.
        /// </summary>
        [DispId(70)]
        stdole.StdPicture Picture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(2)]
        PictureTypeSettings PictureType { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x47)]
        bool AllowBigSelection { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x48)]
        AllowUserResizeSettings AllowUserResizing { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MousePointer at DispId 3 and MouseIcon at 0x49 are separate members even though their
        /// names pair up.
        /// </summary>
        [DispId(3)]
        MousePointerSettings MousePointer { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x49)]
        stdole.StdPicture MouseIcon { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// IRowCursor declares no members, so a managed caller can hand the reference over or read
        /// it back, but cannot call anything on it.
        /// </summary>
        [DispId(0x4c)]
        IRowCursor DataSource { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(4)]
        bool VirtualData { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        bool Editable { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x4d)]
        string ComboList { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A double is VT_R8; it is a different member from get_ValueMatrix, which reads a value by
        /// row and column.
        /// </summary>
        [DispId(0x4e)]
        double Value { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(6), ComAliasName("stdole.OLE_COLOR")]
        uint FloodColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A 16-bit short; an int above 32767 wraps on cast, so (short)32768 arrives as -32768.
        /// </summary>
        [DispId(0x4f)]
        short CellFloodPercent { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 80 equals 0x50; FloodColor at 6 is a separate, grid-wide member.
        /// </summary>
        [DispId(80), ComAliasName("stdole.OLE_COLOR")]
        uint CellFloodColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x51)]
        SubtotalPositionSettings SubtotalPosition { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so a late-bound caller that reads or
        /// assigns the object without naming a member reaches this property.
        /// </summary>
        [DispId(0)]
        string _Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -504 is the standard OLE DISPID_BORDERSTYLE stock property.
        /// </summary>
        [DispId(-504)]
        short BorderStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -512 is the standard OLE DISPID_FONT; the value is a stdole.StdFont interface
        /// rather than the separate FontName, FontSize and style members.
        /// </summary>
        [DispId(-512)]
        stdole.StdFont Font { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -514 is the standard OLE DISPID_ENABLED stock property.
        /// </summary>
        [DispId(-514)]
        bool Enabled { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -520 is the standard OLE DISPID_APPEARANCE stock property.
        /// </summary>
        [DispId(-520)]
        AppearanceSettings Appearance { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x52)]
        OutlineBarSettings OutlineBar { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x53), ComAliasName("stdole.OLE_COLOR")]
        uint TreeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A 16-bit short, so widths above 32767 cannot be assigned without a wrapping cast.
        /// </summary>
        [DispId(0x54)]
        short GridLineWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(7)]
        bool AutoResize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// BottomRow and RightCol at 0x55 and 0x56 complement TopRow and LeftCol at 0x15 and 0x16.
        /// </summary>
        [DispId(0x55)]
        int BottomRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x56)]
        int RightCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(8)]
        bool ExtendLastCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ClientWidth and ClientHeight are 32-bit ints at 0x57 and 0x58.
        /// </summary>
        [DispId(0x57)]
        int ClientWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x58)]
        int ClientHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x59)]
        string EditText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -515 is the standard OLE DISPID_HWND; the handle is carried in a 32-bit int here.
        /// </summary>
        [DispId(-515)]
        int hWnd { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x77)]
        AutoSizeSettings AutoSizeMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 120 is written in decimal and equals 0x78.
        /// </summary>
        [DispId(120)]
        bool RightToLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x79)]
        bool MultiTotals { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// An OLE_COLOR at 0x7a, with the same byte layout as BackColor.
        /// </summary>
        [DispId(0x7a), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorAlternate { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x7b)]
        OwnerDrawSettings OwnerDraw { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x7d)]
        DataModeSettings DataMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x7e)]
        OleDragModeSettings OleDragMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x7f)]
        OleDropModeSettings OleDropMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x85)]
        TabBehaviorSettings TabBehavior { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// SheetBorder holds an OLE_COLOR in a uint, so the system-color rule of the high byte
        /// applies to it too.
        /// </summary>
        [DispId(0x86), ComAliasName("stdole.OLE_COLOR")]
        uint SheetBorder { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x88)]
        bool AllowSelection { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x8b)]
        bool PicturesOver { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId 140 is written in decimal and equals 0x8c.
        /// </summary>
        [DispId(140)]
        CellCheckedSettings CellChecked { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(0x8d)]
        MergeCompareSettings MergeCompare { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// 0x8e (142) is the highest positive DispId in this interface.
        /// </summary>
        [DispId(0x8e)]
        EllipsisSettings Ellipsis { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// The cursor a data source hands the control (AxvsFlexArray.DataSource). Declared by name
    /// only: nothing here calls a member of it.
    /// </summary>
    public interface IRowCursor { }

    /// <summary>
    /// The control's ...Settings enums, declared by name only: no caller here shows a value, so
    /// none is given.
    /// </summary>
    public enum SubtotalSettings { }
    /// <summary>
    /// Used by get_/set_FixedAlignment, get_/set_ColAlignment and CellAlignment; its default value
    /// is 0, and any int can be cast to it.
    /// </summary>
    public enum AlignmentSettings { }
    /// <summary>
    /// Returned and accepted by the get_/set_IsCollapsed pair.
    /// </summary>
    public enum CollapsedSettings { }
    /// <summary>
    /// Shared by SaveGrid's SaveWhat and LoadGrid's LoadWhat, so one value selects the same scope
    /// in both directions.
    /// </summary>
    public enum SaveLoadSettings { }
    /// <summary>
    /// Selects the Action performed by Archive.
    /// </summary>
    public enum ArchiveSettings { }
    /// <summary>
    /// Selects which answer get_ArchiveInfo returns in its VARIANT.
    /// </summary>
    public enum ArchiveInfoSettings { }
    /// <summary>
    /// Shared by the grid-wide Sort property and the per-column ColSort pair.
    /// </summary>
    public enum SortSettings { }
    /// <summary>
    /// Used only by the get_/set_ColDataType pair.
    /// </summary>
    public enum DataTypeSettings { }
    public enum FillStyleSettings { }
    public enum FocusRectSettings { }
    /// <summary>
    /// Shared by GridLines and GridLinesFixed.
    /// </summary>
    public enum GridStyleSettings { }
    public enum ShowSelSettings { }
    public enum ScrollBarsSettings { }
    /// <summary>
    /// Shared by TextStyle, TextStyleFixed and CellTextStyle.
    /// </summary>
    public enum TextStyleSettings { }
    public enum PictureAlignmentSettings { }
    public enum SelModeSettings { }
    public enum MergeSettings { }
    /// <summary>
    /// Used by PictureType at DispId 2.
    /// </summary>
    public enum PictureTypeSettings { }
    public enum AllowUserResizeSettings { }
    public enum MousePointerSettings { }
    public enum SubtotalPositionSettings { }
    public enum AppearanceSettings { }
    public enum OutlineBarSettings { }
    /// <summary>
    /// Used by AutoSizeMode at 0x77.
    /// </summary>
    public enum AutoSizeSettings { }
    public enum OwnerDrawSettings { }
    public enum DataModeSettings { }
    public enum OleDragModeSettings { }
    public enum OleDropModeSettings { }
    public enum TabBehaviorSettings { }
    public enum CellCheckedSettings { }
    public enum MergeCompareSettings { }
    /// <summary>
    /// Used by Ellipsis at 0x8e.
    /// </summary>
    public enum EllipsisSettings { }
}
