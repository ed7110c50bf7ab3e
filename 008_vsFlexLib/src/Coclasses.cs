/*
 * Declares two COM-imported control classes, a grid and a string object, as managed types whose
 * members are extern stubs: creating one with new asks COM to make the object from the class GUID,
 * and each call is routed by the runtime to that COM object instead of running managed code. The
 * grid class exposes indexed properties as get_ and set_ method pairs keyed by a row or column and
 * sharing one DispId, plain properties with extern get and set accessors, and methods whose
 * trailing arguments are optional VARIANTs. The warning for missing XML comments is switched off
 * for this span.
 */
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
        
        /// <summary>
        /// In each setter of an indexed pair the index comes first and the new value, named p1,
        /// comes last, which is the order of a COM property put; swapping them would send the width
        /// as the column number and the column number as the width.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColWidth(int Col, int p1);

        /// <summary>
        /// RowHeight is keyed by row where ColWidth is keyed by column; both read one int per
        /// index, and the index is passed to the control exactly as given, with no range check on
        /// the managed side.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowHeight(int Row);
        
        /// <summary>
        /// Writes the height of a single row through DispId 101, the same number as the getter
        /// above; Row and p1 are both ints, so the compiler cannot catch a swapped pair of
        /// arguments.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowHeight(int Row, int p1);

        /// <summary>
        /// MergeRow keeps one bool per row; the grid-wide MergeCells property, DispId 69, is a
        /// separate property that takes a MergeSettings value rather than a bool.
        /// </summary>
        [DispId(102)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_MergeRow(int Row);
        
        /// <summary>
        /// The bool travels as the last argument, after the row index, and uses DispId 102 like the
        /// getter, so the pair stays one property for late-bound callers.
        /// </summary>
        [DispId(102)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_MergeRow(int Row, bool p1);

        /// <summary>
        /// Same shape as MergeRow but keyed by column with its own DispId 103, so a flag set for
        /// row 2 is a different call from one set for column 2.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_MergeCol(int Col);
        
        /// <summary>
        /// Column counterpart of set_MergeRow: the column index first, then the bool, under DispId
        /// 103.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_MergeCol(int Col, bool p1);

        /// <summary>
        /// RowPosition and ColPosition are int properties keyed by row or column, and unlike RowPos
        /// and ColPos further down they have setters.
        /// </summary>
        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowPosition(int Row);
        
        /// <summary>
        /// Writes p1 for the given row through DispId 104; whatever the control does with the new
        /// number happens inside the COM object, not in this class.
        /// </summary>
        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowPosition(int Row, int p1);

        /// <summary>
        /// Column form of RowPosition, DispId 105, again taking the column index as an int.
        /// </summary>
        [DispId(105)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColPosition(int Col);
        
        /// <summary>
        /// The column index comes first and the new int last, matching the getter's DispId 105.
        /// </summary>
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
        
        /// <summary>
        /// p1 is an int, so only integer data fits in a row's slot; anything else has to be turned
        /// into an int before it can be stored here.
        /// </summary>
        [DispId(106)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_RowData(int Row, int p1);

        /// <summary>
        /// ColData mirrors RowData for columns under DispId 107, holding one int for each column
        /// index.
        /// </summary>
        [DispId(107)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColData(int Col);
        
        /// <summary>
        /// Setter for the per-column int, with the column first and the value last under the same
        /// DispId 107.
        /// </summary>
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

        /// <summary>
        /// RemoveItem takes a plain int row, unlike AddItem whose Row is an optional VARIANT, so a
        /// row must always be named when removing.
        /// </summary>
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
        
        /// <summary>
        /// The text is the third argument, p2, after both indexes; since Row and Col are both ints,
        /// passing them in the wrong order writes the transposed cell, for example (3, 1) instead
        /// of (1, 3).
        /// </summary>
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

        /// <summary>
        /// Takes no arguments, so which cell it works on is not chosen by this call.
        /// </summary>
        [DispId(93)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void EditCell();

        /// <summary>
        /// Reads the text at one index, marshaled from a BSTR back into a managed string; a null
        /// BSTR from the control comes back as null rather than as an empty string.
        /// </summary>
        [DispId(117)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_TextArray(int index);

        /// <summary>
        /// The managed string is marshaled as a BSTR after the index, so passing null sends a null
        /// BSTR rather than an empty one.
        /// </summary>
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

        /// <summary>
        /// IsSubtotal is a per-row bool with both accessors, so a row's flag can be read and also
        /// written directly, apart from any call to the Subtotal method below.
        /// </summary>
        [DispId(110)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_IsSubtotal(int Row);
        
        /// <summary>
        /// Writes the per-row flag with the row first and the bool last, under DispId 110 like the
        /// getter.
        /// </summary>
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

        /// <summary>
        /// Level is a short, not an int, so a value above 32767 needs an explicit cast and then
        /// wraps; for example, an unchecked cast of 40000 arrives as -25536.
        /// </summary>
        [DispId(95)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void Outline(short Level);

        /// <summary>
        /// FixedAlignment and ColAlignment both hold AlignmentSettings keyed by column, but they
        /// are separate properties, DispId 111 here and none on ColAlignment, so each is its own
        /// call to the control.
        /// </summary>
        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual AlignmentSettings get_FixedAlignment(int Col);
        
        /// <summary>
        /// Writes the alignment for one column, index first and the enum value last, under the same
        /// DispId 111.
        /// </summary>
        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_FixedAlignment(int Col, AlignmentSettings p1);

        /// <summary>
        /// RowIsVisible, ColIsVisible, RowPos and ColPos have only getters in this class.
        /// </summary>
        [DispId(112)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_RowIsVisible(int Row);

        /// <summary>
        /// Read-only like RowIsVisible: a column's visibility can be asked for here but not
        /// assigned.
        /// </summary>
        [DispId(113)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_ColIsVisible(int Col);

        /// <summary>
        /// RowPos and ColPos each return an int for one index and have no setter, unlike the
        /// similar-looking RowPosition and ColPosition above; they use DispIds 114 and 115 where
        /// those use 104 and 105.
        /// </summary>
        [DispId(114)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_RowPos(int Row);

        /// <summary>
        /// Column form of RowPos, read-only and keyed by the column index.
        /// </summary>
        [DispId(115)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual int get_ColPos(int Col);

        /// <summary>
        /// IsSelected is a per-row bool with both accessors, keyed by row only; this class has no
        /// column form of it.
        /// </summary>
        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual bool get_IsSelected(int Row);
        
        /// <summary>
        /// Writes the selection flag for one row, the row first and the bool last, under DispId
        /// 116.
        /// </summary>
        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_IsSelected(int Row, bool p1);

        /// <summary>
        /// Returns a CollapsedSettings value rather than a bool, so callers compare against the
        /// enum's members, not against true or false.
        /// </summary>
        [DispId(118)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual CollapsedSettings get_IsCollapsed(int Row);
        
        /// <summary>
        /// The setter takes the same CollapsedSettings type as the getter returns, so a value read
        /// from one row can be written to another unchanged.
        /// </summary>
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

        /// <summary>
        /// DataRefresh has its own DispId 98, separate from Refresh at -550, so the two are
        /// distinct calls to the control.
        /// </summary>
        [DispId(98)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void DataRefresh();

        /// <summary>
        /// Color is an OLE_COLOR carried as a uint, so a managed Color must be converted to OLE
        /// form before it is passed.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void CellBorder([ComAliasName("stdole.OLE_COLOR")] uint Color, short Left, short Top, short Right, short Bottom, short Vertical, short Horizontal);

        /// <summary>
        /// Takes no arguments; OleDragMode and OleDropMode, DispIds 126 and 127, are separate
        /// properties set apart from this call.
        /// </summary>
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

        /// <summary>
        /// ColSort holds a SortSettings value per column, while the grid-wide Sort property, DispId
        /// 67, uses the same enum type with no index.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual SortSettings get_ColSort(int Col);
        
        /// <summary>
        /// Writes the sort setting for one column, index first and value last, under DispId 135.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColSort(int Col, SortSettings p1);

        /// <summary>
        /// ColFormat is a per-column BSTR; the string is handed to the control as it is, and
        /// nothing in this class checks its content.
        /// </summary>
        [DispId(137)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_ColFormat(int Col);
        
        /// <summary>
        /// The format string is marshaled as a BSTR after the column index, under the same DispId
        /// 137 as the getter.
        /// </summary>
        [DispId(137)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColFormat(int Col, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Returns a DataTypeSettings value for one column, so callers work with the enum's names
        /// rather than raw numbers.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual DataTypeSettings get_ColDataType(int Col);
        
        /// <summary>
        /// Writes the column's data type, index first and enum value last, under DispId 138.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColDataType(int Col, DataTypeSettings p1);

        /// <summary>
        /// No caller shows the DispId of ColAlignment, so none is given, as on _DvsFlexArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual AlignmentSettings get_ColAlignment(int Col);
        
        /// <summary>
        /// Mirrors the getter: both lack a DispId attribute, and both keep the same index and value
        /// types, int and AlignmentSettings, so the pair still lines up as one property.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public extern virtual void set_ColAlignment(int Col, AlignmentSettings p1);

        /// <summary>
        /// The properties of _DvsFlexArray that AxvsFlexArray forwards, with the same DispIds.
        /// </summary>
        [DispId(9)]
        public extern virtual string FontName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// FontSize is a float, so sizes such as 10.5 can be set; FontName, the Font object at -512
        /// and the size here are separate properties, so each write is a separate call to the
        /// control.
        /// </summary>
        [DispId(10)]
        public extern virtual float FontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Both accessors are extern with PreserveSig and InternalCall, so neither runs managed
        /// code; each read or write goes straight to the COM object.
        /// </summary>
        [DispId(11)]
        public extern virtual bool FontBold { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// FontItalic, FontStrikethru and FontUnderline follow the same bool pattern as FontBold,
        /// with their own DispIds 12, 13 and 14.
        /// </summary>
        [DispId(12)]
        public extern virtual bool FontItalic { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(13)]
        public extern virtual bool FontStrikethru { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(14)]
        public extern virtual bool FontUnderline { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Rows and Cols take ints, the same type as the index arguments of the indexed members
        /// above, so a count and an index mix without casts.
        /// </summary>
        [DispId(17)]
        public extern virtual int Rows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(18)]
        public extern virtual int Cols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Version is a short with both accessors; a value above 32767 needs an explicit cast and
        /// then wraps.
        /// </summary>
        [DispId(15)]
        public extern virtual short Version { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// FormatString is marshaled as a BSTR both ways; its content goes to the control
        /// unchanged, and nothing in this class parses it.
        /// </summary>
        [DispId(16)]
        public extern virtual string FormatString { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// FixedRows and FixedCols are plain ints with both accessors, DispIds 19 and 20.
        /// </summary>
        [DispId(19)]
        public extern virtual int FixedRows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(20)]
        public extern virtual int FixedCols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(21)]
        public extern virtual int TopRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(22)]
        public extern virtual int LeftCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Row, Col, RowSel and ColSel are plain int properties here, whereas Select takes
        /// arguments of the same names as optional VARIANTs, so an int passed to Select is boxed
        /// first.
        /// </summary>
        [DispId(23)]
        public extern virtual int Row { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(24)]
        public extern virtual int Col { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(25)]
        public extern virtual int RowSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(26)]
        public extern virtual int ColSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Text has DispId 27 and _Text below has DispId 0; they are different properties even
        /// though both carry a BSTR string.
        /// </summary>
        [DispId(27)]
        public extern virtual string Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Colors travel as a uint with the OLE_COLOR alias, while ColorTranslator.ToOle returns an
        /// int, so the result needs a cast: ToOle of pure red gives 255, which is assigned as
        /// (uint)255, and a read needs the reverse cast before ColorTranslator.FromOle.
        /// </summary>
        [DispId(28), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint BackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(29), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint ForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Each color property has its own DispId, so BackColor, BackColorFixed, BackColorSel and
        /// BackColorBkg are set one by one; writing BackColor does not write the others through
        /// this class.
        /// </summary>
        [DispId(30), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint BackColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(31), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint ForeColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(32), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint BackColorSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(33), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint ForeColorSel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(34), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint BackColorBkg { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(35)]
        public extern virtual bool WordWrap { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// TextStyle and TextStyleFixed share the TextStyleSettings enum with DispIds 36 and 37, so
        /// the same value can be written to either.
        /// </summary>
        [DispId(36)]
        public extern virtual TextStyleSettings TextStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(37)]
        public extern virtual TextStyleSettings TextStyleFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// DispIds 1 through 8 are spread over unrelated properties such as ScrollTrack,
        /// PictureType, MousePointer and ExtendLastCol, so the numbers follow no grouping by
        /// meaning and must be kept as written.
        /// </summary>
        [DispId(1)]
        public extern virtual bool ScrollTrack { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(38)]
        public extern virtual FocusRectSettings FocusRect { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(39)]
        public extern virtual ShowSelSettings HighLight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(40)]
        public extern virtual bool Redraw { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(41)]
        public extern virtual ScrollBarsSettings ScrollBars { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// MouseRow and MouseCol have setters as well as getters, so assigning them compiles;
        /// whether the control takes the value is decided inside the COM object.
        /// </summary>
        [DispId(42)]
        public extern virtual int MouseRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(43)]
        public extern virtual int MouseCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellLeft, CellTop, CellWidth and CellHeight are four separate int properties, so reading
        /// all four makes four calls to the control, not one.
        /// </summary>
        [DispId(44)]
        public extern virtual int CellLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(45)]
        public extern virtual int CellTop { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(46)]
        public extern virtual int CellWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(47)]
        public extern virtual int CellHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(48)]
        public extern virtual int RowHeightMin { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(49)]
        public extern virtual FillStyleSettings FillStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// GridLines and GridLinesFixed share GridStyleSettings, and GridColor and GridColorFixed
        /// share OLE_COLOR, with DispIds running 50 to 53 across the four.
        /// </summary>
        [DispId(50)]
        public extern virtual GridStyleSettings GridLines { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(51)]
        public extern virtual GridStyleSettings GridLinesFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(52), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint GridColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(53), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint GridColorFixed { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellBackColor and CellForeColor use the same uint OLE_COLOR form as the grid-wide
        /// colors, so the same int-to-uint cast is needed.
        /// </summary>
        [DispId(54), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint CellBackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(55), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint CellForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(56)]
        public extern virtual AlignmentSettings CellAlignment { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(57)]
        public extern virtual TextStyleSettings CellTextStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellPicture, Picture and MouseIcon are stdole.StdPicture objects marshaled as COM
        /// interfaces, so a managed image has to be turned into a StdPicture before it can be
        /// assigned.
        /// </summary>
        [DispId(58)]
        public extern virtual stdole.StdPicture CellPicture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(59)]
        public extern virtual PictureAlignmentSettings CellPictureAlignment { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellFontName is marshaled as a BSTR like FontName, but it is a separate property with
        /// its own DispId, 60 against 9.
        /// </summary>
        [DispId(60)]
        public extern virtual string CellFontName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(61)]
        public extern virtual float CellFontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(62)]
        public extern virtual bool CellFontBold { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(63)]
        public extern virtual bool CellFontItalic { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellFontWidth at 64 is followed in DispId order by FontWidth at 65, while
        /// CellFontUnderline and CellFontStrikethru jump to 74 and 75, so the numbers here are not
        /// in declaration order.
        /// </summary>
        [DispId(64)]
        public extern virtual float CellFontWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(74)]
        public extern virtual bool CellFontUnderline { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(75)]
        public extern virtual bool CellFontStrikethru { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(65)]
        public extern virtual float FontWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Clip is one BSTR both ways; the whole string crosses the boundary in a single call,
        /// however many cells it stands for.
        /// </summary>
        [DispId(66)]
        public extern virtual string Clip { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(67)]
        public extern virtual SortSettings Sort { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// SelectionMode takes a SelModeSettings enum, while AllowSelection and AllowBigSelection
        /// further down are plain bools.
        /// </summary>
        [DispId(68)]
        public extern virtual SelModeSettings SelectionMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(69)]
        public extern virtual MergeSettings MergeCells { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(70)]
        public extern virtual stdole.StdPicture Picture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(2)]
        public extern virtual PictureTypeSettings PictureType { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(71)]
        public extern virtual bool AllowBigSelection { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(72)]
        public extern virtual AllowUserResizeSettings AllowUserResizing { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(3)]
        public extern virtual MousePointerSettings MousePointer { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(73)]
        public extern virtual stdole.StdPicture MouseIcon { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// DataSource is typed IRowCursor and marshaled as an interface, so only an object
        /// implementing IRowCursor can be assigned; the chart interface's DataSource uses a
        /// different type.
        /// </summary>
        [DispId(76)]
        public extern virtual IRowCursor DataSource { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(4)]
        public extern virtual bool VirtualData { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(5)]
        public extern virtual bool Editable { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(77)]
        public extern virtual string ComboList { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Value is a double read and written with no index, unlike ValueMatrix above, which needs
        /// a row and a column and has no setter.
        /// </summary>
        [DispId(78)]
        public extern virtual double Value { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(6), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint FloodColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellFloodPercent is a short, so a number like 75 passes as is; nothing in this class
        /// limits it to any range.
        /// </summary>
        [DispId(79)]
        public extern virtual short CellFloodPercent { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(80), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint CellFloodColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(81)]
        public extern virtual SubtotalPositionSettings SubtotalPosition { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// DispId 0 marks _Text as the dispatch interface's default value, so a late-bound read of
        /// the object with no member name reaches this property.
        /// </summary>
        [DispId(0)]
        public extern virtual string _Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// BorderStyle is a short while Appearance below takes an AppearanceSettings enum; the
        /// negative DispIds here, -504, -512, -514, -515 and -520, must stay exactly as written,
        /// like -550 and -552.
        /// </summary>
        [DispId(-504)]
        public extern virtual short BorderStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Font is a stdole.StdFont object marshaled as an interface, separate from FontName,
        /// FontSize and the other font properties above, so the two kinds are set through different
        /// calls.
        /// </summary>
        [DispId(-512)]
        public extern virtual stdole.StdFont Font { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(-514)]
        public extern virtual bool Enabled { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(-520)]
        public extern virtual AppearanceSettings Appearance { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(82)]
        public extern virtual OutlineBarSettings OutlineBar { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(83), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint TreeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(84)]
        public extern virtual short GridLineWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(7)]
        public extern virtual bool AutoResize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(85)]
        public extern virtual int BottomRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(86)]
        public extern virtual int RightCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(8)]
        public extern virtual bool ExtendLastCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(87)]
        public extern virtual int ClientWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(88)]
        public extern virtual int ClientHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(89)]
        public extern virtual string EditText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// hWnd is carried as an int rather than an IntPtr, so it needs converting, for example
        /// with new IntPtr(value), before it is passed to an API that takes a handle.
        /// </summary>
        [DispId(-515)]
        public extern virtual int hWnd { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// AutoSizeMode is a property taking AutoSizeSettings, while AutoSize above is a method
        /// taking a column range; the two are separate calls with DispIds 119 and 97.
        /// </summary>
        [DispId(119)]
        public extern virtual AutoSizeSettings AutoSizeMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(120)]
        public extern virtual bool RightToLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(121)]
        public extern virtual bool MultiTotals { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(122), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint BackColorAlternate { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(123)]
        public extern virtual OwnerDrawSettings OwnerDraw { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// DataMode takes a DataModeSettings enum, separate from the DataSource and VirtualData
        /// properties set elsewhere in this class.
        /// </summary>
        [DispId(125)]
        public extern virtual DataModeSettings DataMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(126)]
        public extern virtual OleDragModeSettings OleDragMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(127)]
        public extern virtual OleDropModeSettings OleDropMode { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(133)]
        public extern virtual TabBehaviorSettings TabBehavior { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(134), ComAliasName("stdole.OLE_COLOR")]
        public extern virtual uint SheetBorder { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(136)]
        public extern virtual bool AllowSelection { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(139)]
        public extern virtual bool PicturesOver { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// CellChecked takes a CellCheckedSettings enum rather than a bool, so callers compare
        /// against the enum's members.
        /// </summary>
        [DispId(140)]
        public extern virtual CellCheckedSettings CellChecked { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        [DispId(141)]
        public extern virtual MergeCompareSettings MergeCompare { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Ellipsis takes an EllipsisSettings enum under DispId 142, the highest positive DispId in
        /// this class.
        /// </summary>
        [DispId(142)]
        public extern virtual EllipsisSettings Ellipsis { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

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

    /// <summary>
    /// The coclass and event interfaces that vsFlexArrayClass and vsFlexStringClass implement.
    /// They stay empty: the classes' members come from _DvsFlexArray and _DvsFlexString, and no
    /// event is added through them.
    /// </summary>
    public interface vsFlexArray { }
    /// <summary>
    /// Each of these interfaces is named in a class's base list above, so removing one breaks that
    /// class declaration.
    /// </summary>
    public interface _DvsFlexArrayEvents_Event { }
    public interface vsFlexString { }
    public interface _DvsFlexStringEvents_Event { }
}
#pragma warning restore CS1591
