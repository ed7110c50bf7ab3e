/*
 * Wraps a COM grid control so managed code can create it and drive it. Every member is an extern
 * stub whose body the runtime supplies, and each call is forwarded to the underlying COM object
 * through its dispatch id. Cells are addressed by short row and column indexes. Per-cell, per-row
 * and per-column values appear as get_/set_ method pairs that share one dispatch id, while
 * grid-wide settings are ordinary properties. Editing, selection, sorting, searching, combo-list,
 * picture-copy and data-binding members all act on the same control instance, so they read and
 * change whatever state that one COM object holds.
 */
namespace prjSCGrid {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport makes `new SCGridClass()` create the object through COM, with the Guid below as
    /// the class id, rather than run any managed constructor. TypeLibType 32 marks the type as a
    /// control. ClassInterface(0) exposes no extra class interface beyond the ones listed.
    /// ComSourceInterfaces names __SCGrid as the event source, in the double-null-terminated list
    /// form that attribute expects, which is how handlers attach through __SCGrid_Event.
    /// </summary>
    [ComImport()]
    [Guid("28FDFE32-68C4-11D4-92BF-8364E6807441")]
    [TypeLibType(((short)(32)))]
    [ComSourceInterfaces("prjSCGrid.__SCGrid\0\0")]
    [ClassInterface(((short)(0)))]
    public class SCGridClass :
        _SCGrid,
        SCGrid,
        __SCGrid_Event {
        
        /// <summary>
        /// The column-indexed ADOSource value is read here. TypeLibFunc 1024 marks it
        /// non-browsable, so property browsers hide it, but code can still call it. The getter and
        /// setter share one DispId, and COM tells them apart by invoke kind (property get versus
        /// property put), not by number.
        /// </summary>
        [DispId(0x68030294)]
        [TypeLibFunc(((short)(1024)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ADOSource([In()] short Col);
        
        /// <summary>
        /// C# cannot declare an indexed property other than a single indexer, so each parameterized
        /// COM property is split into a get_ and a set_ method. In every setter the value comes
        /// last, named p followed by its position, here p1 after Col.
        /// </summary>
        [DispId(0x68030294)]
        [TypeLibFunc(((short)(1024)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ADOSource([In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// Row and Col are Int16 on the managed side, so callers holding an int must cast. Under
        /// the default unchecked conversion, row 40000 becomes 40000 - 65536 = -25536, and that
        /// negative value is what reaches the COM side.
        /// </summary>
        [DispId(0x68030292)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_ButtonPressed([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The new pressed state is the third argument, p2, after the row and column that pick the
        /// cell.
        /// </summary>
        [DispId(0x68030292)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ButtonPressed([In()] short Row, [In()] short Col, [In()] bool p2);
        
        /// <summary>
        /// The color travels as a 32-bit unsigned OLE_COLOR, and ComAliasName keeps that
        /// type-library name so tools still see a color. In plain RGB form the low byte is red, so
        /// 0x000000FF is pure red and 0x00FF0000 is pure blue. A high byte of 0x80 instead selects
        /// a system color by index.
        /// </summary>
        [DispId(0x68030290)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_CellBackColor([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The value p2 follows the same OLE_COLOR layout as the getter. A managed System.Drawing
        /// color must be packed into that 0x00BBGGRR order before it is passed.
        /// </summary>
        [DispId(0x68030290)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellBackColor([In()] short Row, [In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        /// <summary>
        /// The foreground color of one cell is read here, in the same uint OLE_COLOR form as the
        /// background color.
        /// </summary>
        [DispId(0x6803028f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_CellForeColor([In()] short Row, [In()] short Col);
        
        [DispId(0x6803028f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellForeColor([In()] short Row, [In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        /// <summary>
        /// The cell's bold flag is read per cell. Its setter below differs in how the value is
        /// passed.
        /// </summary>
        [DispId(0x6803028e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CellFontBold([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// Unlike the other per-cell setters, this one takes its value by reference. Callers must
        /// pass an assignable bool variable, and because the parameter is marked both In and Out,
        /// the COM side may write a value back into it.
        /// </summary>
        [DispId(0x6803028e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontBold([In()] short Row, [In()] short Col, [In()] [Out()] ref bool p2);
        
        /// <summary>
        /// Italic, underline and strike-through below all take a plain bool per cell, with the
        /// value passed by value.
        /// </summary>
        [DispId(0x6803028d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CellFontItalic([In()] short Row, [In()] short Col);
        
        [DispId(0x6803028d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontItalic([In()] short Row, [In()] short Col, [In()] bool p2);
        
        /// <summary>
        /// The font name comes back as a BSTR that the marshaler turns into a managed string.
        /// </summary>
        [DispId(0x6803028c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CellFontName([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The name p2 is sent as a BSTR. Whether a given name is accepted is decided by the COM
        /// side, not checked here.
        /// </summary>
        [DispId(0x6803028c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontName([In()] short Row, [In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p2);
        
        [DispId(0x6803028b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CellFontUnderline([In()] short Row, [In()] short Col);
        
        [DispId(0x6803028b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontUnderline([In()] short Row, [In()] short Col, [In()] bool p2);
        
        /// <summary>
        /// The font size is a short, so any fractional size cannot be expressed through this
        /// method.
        /// </summary>
        [DispId(0x6803028a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_CellFontSize([In()] short Row, [In()] short Col);
        
        [DispId(0x6803028a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontSize([In()] short Row, [In()] short Col, [In()] short p2);
        
        [DispId(0x68030289)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CellFontStrikeThrough([In()] short Row, [In()] short Col);
        
        [DispId(0x68030289)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellFontStrikeThrough([In()] short Row, [In()] short Col, [In()] bool p2);
        
        /// <summary>
        /// scCellModeEnum is also taken by set_ColMode and set_RowMode, so the same mode values
        /// apply to a single cell, a whole column or a whole row. Only the per-cell form can be
        /// read back.
        /// </summary>
        [DispId(0x68030288)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scCellModeEnum get_CellMode([In()] short Row, [In()] short Col);
        
        [DispId(0x68030288)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellMode([In()] short Row, [In()] short Col, [In()] scCellModeEnum p2);
        
        /// <summary>
        /// The picture comes back as a COM interface pointer wrapped in a runtime callable wrapper.
        /// Several cells can refer to the same StdPicture object.
        /// </summary>
        [DispId(0x68030287)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture get_CellPicture([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The picture is passed as an interface pointer. set_ColPicture below takes the same type
        /// for a whole column.
        /// </summary>
        [DispId(0x68030287)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellPicture([In()] short Row, [In()] short Col, [In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p2);
        
        /// <summary>
        /// scAlignPictureEnum is shared with set_ColPictureAlignment, so column-wide and per-cell
        /// picture alignment use one set of values.
        /// </summary>
        [DispId(0x68030286)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scAlignPictureEnum get_CellPictureAlignment([In()] short Row, [In()] short Col);
        
        [DispId(0x68030286)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellPictureAlignment([In()] short Row, [In()] short Col, [In()] scAlignPictureEnum p2);
        
        /// <summary>
        /// This is a write-only range setter. Row1/Col1 and Row2/Col2 are two corner cells, and the
        /// color p4 comes fifth. There is no matching getter, so read colors back one cell at a
        /// time through get_CellBackColor.
        /// </summary>
        [DispId(0x68030285)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellsBackColor([In()] short Row1, [In()] short Col1, [In()] short Row2, [In()] short Col2, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p4);
        
        /// <summary>
        /// This range setter applies a StdFont object rather than separate size, name and style
        /// flags. The per-cell font accessors above are the way to read back the individual
        /// attributes.
        /// </summary>
        [DispId(0x68030284)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellsFont([In()] short Row1, [In()] short Col1, [In()] short Row2, [In()] short Col2, [In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdFont p4);
        
        /// <summary>
        /// This is the foreground counterpart of set_CellsBackColor, with the same corner-cell
        /// arguments and the value last.
        /// </summary>
        [DispId(0x68030283)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellsForeColor([In()] short Row1, [In()] short Col1, [In()] short Row2, [In()] short Col2, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p4);
        
        /// <summary>
        /// scCellStyleEnum is shared with set_ColStyle and set_RowStyle. As with mode, only the
        /// per-cell style can be read back.
        /// </summary>
        [DispId(0x68030282)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scCellStyleEnum get_CellStyle([In()] short Row, [In()] short Col);
        
        [DispId(0x68030282)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellStyle([In()] short Row, [In()] short Col, [In()] scCellStyleEnum p2);
        
        /// <summary>
        /// The CheckEnable flag is stored per cell and addressed by row and column like the other
        /// cell values.
        /// </summary>
        [DispId(0x68030281)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CheckEnable([In()] short Row, [In()] short Col);
        
        [DispId(0x68030281)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CheckEnable([In()] short Row, [In()] short Col, [In()] bool p2);
        
        /// <summary>
        /// Column-wide colors are write-only. To read them back, use the per-cell getters on a cell
        /// of that column.
        /// </summary>
        [DispId(0x68030280)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColBackColor([In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        [DispId(0x6803027f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColForeColor([In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// The column format string is both readable and writable. This differs from most
        /// column-wide settings in this class, which are set-only.
        /// </summary>
        [DispId(0x6803027e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColFormat([In()] short Col);
        
        [DispId(0x6803027e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColFormat([In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// The line color can be set per column here, per row through set_RowLineColor, and as a
        /// default through DefaultLineColor.
        /// </summary>
        [DispId(0x6803027d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColLineColor([In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        [DispId(0x6803027c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColMode([In()] short Col, [In()] scCellModeEnum p1);
        
        /// <summary>
        /// A column name can be read and written. ColOrder further down also takes a string, as its
        /// Index argument.
        /// </summary>
        [DispId(0x6803027b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColName([In()] short Col);
        
        [DispId(0x6803027b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColName([In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// Column-wide picture assignment has no getter. Use get_CellPicture to inspect an
        /// individual cell.
        /// </summary>
        [DispId(0x6803027a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColPicture([In()] short Col, [In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p1);
        
        [DispId(0x68030279)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColPictureAlignment([In()] short Col, [In()] scAlignPictureEnum p1);
        
        /// <summary>
        /// Whether a column can be resized is readable and writable. set_RowResize/get_RowResize
        /// mirror it for rows.
        /// </summary>
        [DispId(0x68030278)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_ColResize([In()] short Col);
        
        [DispId(0x68030278)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColResize([In()] short Col, [In()] bool p1);
        
        /// <summary>
        /// Column selection can be read and set per column. SelectCountCol, SelectItem, DeselectAll
        /// and InvertSelect are the other members that deal with selection.
        /// </summary>
        [DispId(0x68030276)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_ColSelected([In()] short Col);
        
        [DispId(0x68030276)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColSelected([In()] short Col, [In()] bool p1);
        
        /// <summary>
        /// Span values are read per cell as shorts. get_RowSpan is the vertical counterpart, and
        /// get_ParentRow, get_ParentCol and IsParent also take a cell position.
        /// </summary>
        [DispId(0x68030275)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ColSpan([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The span p2 is written for the cell at Row, Col, and the value comes after the position.
        /// </summary>
        [DispId(0x68030275)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColSpan([In()] short Row, [In()] short Col, [In()] short p2);
        
        [DispId(0x68030274)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColStyle([In()] short Col, [In()] scCellStyleEnum p1);
        
        /// <summary>
        /// scAlignTextEnum is the same type used by set_RowTextAlign, the per-cell TextAlignment,
        /// CommonTextAlign and DefaultTextAlign.
        /// </summary>
        [DispId(0x68030273)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColTextAlign([In()] short Col, [In()] scAlignTextEnum p1);
        
        /// <summary>
        /// Column width is a short. DefaultWidth gives the grid-wide default, and AdjustWidth is
        /// the method form.
        /// </summary>
        [DispId(0x68030272)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ColWidth([In()] short Col);
        
        [DispId(0x68030272)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColWidth([In()] short Col, [In()] short p1);
        
        /// <summary>
        /// ColWidthPercent has its own DispId, separate from ColWidth, and is read and written
        /// independently through these methods.
        /// </summary>
        [DispId(0x68030271)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ColWidthPercent([In()] short Col);
        
        [DispId(0x68030271)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColWidthPercent([In()] short Col, [In()] short p1);
        
        /// <summary>
        /// TypeLibFunc 4 marks DataMember as bindable. The return is a BSTR tagged with the
        /// msdatasrc.DataMember alias, so a data-binding container sees the type it expects.
        /// </summary>
        [DispId(0x6803026c)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [return: ComAliasName("msdatasrc.DataMember")]
        public virtual extern string get_DataMember();
        
        /// <summary>
        /// The data member name is passed by reference as an In/Out BSTR. Callers must supply a
        /// string variable, and the COM side may replace its contents.
        /// </summary>
        [DispId(0x6803026c)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_DataMember([In()] [Out()] [MarshalAs(UnmanagedType.BStr)] [ComAliasName("msdatasrc.DataMember")] ref string p0);
        
        /// <summary>
        /// The data source is returned as an msdatasrc.DataSource interface, which is also marked
        /// bindable.
        /// </summary>
        [DispId(0x6803026b)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern msdatasrc.DataSource get_DataSource();
        
        /// <summary>
        /// Setting the source passes the interface by reference, so a variable is needed here too,
        /// and the reference may be written back.
        /// </summary>
        [DispId(0x6803026b)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_DataSource([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref msdatasrc.DataSource p0);
        
        /// <summary>
        /// Drag and drop modes use the VBRUN type library's constants, not an enum of this grid.
        /// OLEDrag() further down is the method counterpart.
        /// </summary>
        [DispId(0x68030264)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VBRUN.OLEDragConstants get_OLEDragMode();
        
        /// <summary>
        /// The drag mode is taken by reference, so callers pass a variable of type
        /// VBRUN.OLEDragConstants.
        /// </summary>
        [DispId(0x68030264)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_OLEDragMode([In()] [Out()] ref VBRUN.OLEDragConstants p0);
        
        [DispId(0x68030263)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VBRUN.OLEDropConstants get_OLEDropMode();
        
        /// <summary>
        /// The drop mode is also set by reference, mirroring set_OLEDragMode.
        /// </summary>
        [DispId(0x68030263)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_OLEDropMode([In()] [Out()] ref VBRUN.OLEDropConstants p0);
        
        /// <summary>
        /// The grid-wide font is a StdFont interface. The per-cell font accessors and set_CellsFont
        /// act on individual cells instead.
        /// </summary>
        [DispId(0x6803025d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdFont get_Font();
        
        /// <summary>
        /// Assigning the font passes the interface by reference, so a variable is required and may
        /// be updated on return.
        /// </summary>
        [DispId(0x6803025d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Font([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont p0);
        
        /// <summary>
        /// Each cell carries a Key string beside its Text. SearchCol and SearchRow take scTextOrKey
        /// to choose between them, and SortUseKey and SpanRows' bUseKey refer to keys as well.
        /// </summary>
        [DispId(0x68030259)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Key([In()] short Row, [In()] short Col);
        
        [DispId(0x68030259)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Key([In()] short Row, [In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p2);
        
        /// <summary>
        /// ParentCol and ParentRow are read-only and have no setter, so a cell's parent position
        /// can only be queried.
        /// </summary>
        [DispId(0x68030255)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ParentCol([In()] short Row, [In()] short Col);
        
        [DispId(0x68030254)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_ParentRow([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// Row-wide colors mirror the column-wide ones. They are write-only and read back per cell.
        /// </summary>
        [DispId(0x6803024e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowBackColor([In()] short Row, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        [DispId(0x6803024d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowForeColor([In()] short Row, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// Row height is a short. DefaultHeight, AdjustHeight, AutoSizeRows and ResizingRows are
        /// the other height-related members.
        /// </summary>
        [DispId(0x6803024c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_RowHeight([In()] short Row);
        
        [DispId(0x6803024c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowHeight([In()] short Row, [In()] short p1);
        
        [DispId(0x6803024b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowLineColor([In()] short Row, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// This applies scCellModeEnum to a whole row, as set_ColMode does for a column.
        /// </summary>
        [DispId(0x6803024a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowMode([In()] short Row, [In()] scCellModeEnum p1);
        
        [DispId(0x68030249)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_RowResize([In()] short Row);
        
        [DispId(0x68030249)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowResize([In()] short Row, [In()] bool p1);
        
        /// <summary>
        /// Row selection can be read and set per row. SelectCountRow counts rows, just as
        /// SelectCountCol counts columns.
        /// </summary>
        [DispId(0x68030247)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_RowSelected([In()] short Row);
        
        [DispId(0x68030247)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowSelected([In()] short Row, [In()] bool p1);
        
        /// <summary>
        /// RowSpan is read per cell and is the vertical counterpart of ColSpan.
        /// </summary>
        [DispId(0x68030246)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_RowSpan([In()] short Row, [In()] short Col);
        
        [DispId(0x68030246)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowSpan([In()] short Row, [In()] short Col, [In()] short p2);
        
        [DispId(0x68030245)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowStyle([In()] short Row, [In()] scCellStyleEnum p1);
        
        [DispId(0x68030244)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowTextAlign([In()] short Row, [In()] scAlignTextEnum p1);
        
        /// <summary>
        /// Four per-column sort settings follow: SortOrder as a short, SortCriteria as scOrderEnum,
        /// SortType as scTypeColEnum and SortUseKey as a bool. Sort() itself takes no arguments, so
        /// these setters are the only per-column sort inputs this class exposes.
        /// </summary>
        [DispId(0x68030239)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_SortOrder([In()] short Col);
        
        [DispId(0x68030239)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SortOrder([In()] short Col, [In()] short p1);
        
        /// <summary>
        /// SortCriteria uses scOrderEnum, while the neighbouring SortOrder uses a plain short. The
        /// two are separate values with separate DispIds.
        /// </summary>
        [DispId(0x68030238)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scOrderEnum get_SortCriteria([In()] short Col);
        
        [DispId(0x68030238)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SortCriteria([In()] short Col, [In()] scOrderEnum p1);
        
        /// <summary>
        /// The column's sort type is exchanged as scTypeColEnum.
        /// </summary>
        [DispId(0x68030237)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scTypeColEnum get_SortType([In()] short Col);
        
        [DispId(0x68030237)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SortType([In()] short Col, [In()] scTypeColEnum p1);
        
        /// <summary>
        /// SortUseKey is a per-column flag. The scTextOrKey arguments of the search methods
        /// likewise choose between text and key.
        /// </summary>
        [DispId(0x68030236)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_SortUseKey([In()] short Col);
        
        [DispId(0x68030236)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SortUseKey([In()] short Col, [In()] bool p1);
        
        /// <summary>
        /// A cell's Text is exchanged as a BSTR. SelText, SelStart and SelLength further down are
        /// separate, non-indexed string and position properties.
        /// </summary>
        [DispId(0x68030234)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Text([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// The text p2 is written to the cell at Row, Col, and the value comes third.
        /// </summary>
        [DispId(0x68030234)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Text([In()] short Row, [In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string p2);
        
        /// <summary>
        /// Text alignment is set per cell here, using the same scAlignTextEnum as the row and
        /// column setters.
        /// </summary>
        [DispId(0x68030233)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern scAlignTextEnum get_TextAlignment([In()] short Row, [In()] short Col);
        
        [DispId(0x68030233)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TextAlignment([In()] short Row, [In()] short Col, [In()] scAlignTextEnum p2);
        
        /// <summary>
        /// Left and right text margins are shorts per cell. Each is read and written through its
        /// own get_/set_ pair.
        /// </summary>
        [DispId(0x68030232)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_TextMarginLeft([In()] short Row, [In()] short Col);
        
        [DispId(0x68030232)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TextMarginLeft([In()] short Row, [In()] short Col, [In()] short p2);
        
        [DispId(0x68030231)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short get_TextMarginRight([In()] short Row, [In()] short Col);
        
        [DispId(0x68030231)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TextMarginRight([In()] short Row, [In()] short Col, [In()] short p2);
        
        /// <summary>
        /// The ADO row operations take an int row, not a short like most row indexes here, and
        /// return ADODB.RecordStatusEnum from the ADO library. A row above 32767 can therefore be
        /// passed here but not to the cell accessors.
        /// </summary>
        [DispId(0x600302d7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ADODB.RecordStatusEnum ADODelete([In()] int Row);
        
        /// <summary>
        /// ADOGetRow has the same int-row shape as ADODelete and also returns an
        /// ADODB.RecordStatusEnum.
        /// </summary>
        [DispId(0x600302d8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ADODB.RecordStatusEnum ADOGetRow([In()] int Row);
        
        [DispId(0x600302d9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ADODB.RecordStatusEnum ADOInsert([In()] int Row);
        
        /// <summary>
        /// ADORefresh takes no arguments and returns nothing. Any outcome has to be observed
        /// through other members afterwards.
        /// </summary>
        [DispId(0x600302da)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ADORefresh();
        
        /// <summary>
        /// ADOUpdate has the same shape as ADOInsert and ADODelete: an int row in, a
        /// RecordStatusEnum out.
        /// </summary>
        [DispId(0x600302dc)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ADODB.RecordStatusEnum ADOUpdate([In()] int Row);
        
        /// <summary>
        /// The default values -32767 and false are compiled into each calling assembly. If these
        /// defaults change, only callers rebuilt afterwards send the new values. Whatever a caller
        /// compiled is passed to COM unchanged.
        /// </summary>
        [DispId(0x600302dd)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AdjustHeight([In()] short Row, [In()] short Col = -32767, [In()] bool AlsoWidth = false);
        
        /// <summary>
        /// AdjustWidth takes the column first and the row second, the reverse of AdjustHeight's
        /// order. Its row default of -32767 is likewise fixed at each call site.
        /// </summary>
        [DispId(0x600302de)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AdjustWidth([In()] short Col, [In()] short Row = -32767);
        
        /// <summary>
        /// AutoSizeRows takes a single short Lines count and no row index.
        /// </summary>
        [DispId(0x600302df)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AutoSizeRows([In()] short Lines);
        
        /// <summary>
        /// CopyCol takes the source column first and the target ToCol second. CopyRow, MoveCol and
        /// MoveRow keep the same source-then-target order.
        /// </summary>
        [DispId(0x600302e0)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyCol([In()] short Col, [In()] short ToCol);
        
        [DispId(0x600302e1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyRow([In()] short Row, [In()] short ToRow);
        
        /// <summary>
        /// AlsoFixedCells is [Optional] with no default value, so a C# caller that omits it passes
        /// default(bool), which is false. FixedCols and FixedRows set how many cells count as
        /// fixed.
        /// </summary>
        [DispId(0x600302e2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ClearCol([In()] short Col, [In()] [Optional()] bool AlsoFixedCells);
        
        [DispId(0x600302e3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ClearRow([In()] short Row, [In()] [Optional()] bool AlsoFixedCells);
        
        /// <summary>
        /// ColOrder is keyed by a string Index, not a number, and returns a short.
        /// </summary>
        [DispId(0x600302e4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short ColOrder([In()] [MarshalAs(UnmanagedType.BStr)] string Index);
        
        /// <summary>
        /// CurrentPos takes an int row and a short column, which matches the types of CurrentRow
        /// and CurrentCol below.
        /// </summary>
        [DispId(0x600302e5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CurrentPos([In()] int Row, [In()] short Col);
        
        /// <summary>
        /// The Cols count defaults to 1 at the call site. The same pattern holds for DeleteRows,
        /// HideCol, HideRow, InsertCols, InsertRows, ShowCol and ShowRow.
        /// </summary>
        [DispId(0x600302e6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteCols([In()] short Col, [In()] short Cols = 1);
        
        [DispId(0x600302e7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteRows([In()] short Row, [In()] short Rows = 1);
        
        [DispId(0x600302e8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeselectAll();
        
        /// <summary>
        /// EnterEdit and ExitEdit take no arguments. IsEditMode is the matching query.
        /// </summary>
        [DispId(0x600302e9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnterEdit();
        
        [DispId(0x600302ea)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ExitEdit();
        
        /// <summary>
        /// x and y go in, and Row and Col come back through In/Out references, so both must be
        /// short variables. Their starting values are sent to COM as well. The bool result is
        /// returned separately from the two outputs.
        /// </summary>
        [DispId(0x600302eb)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool GetCellAtPos([In()] short x, [In()] short y, [In()] [Out()] ref short Row, [In()] [Out()] ref short Col);
        
        /// <summary>
        /// This is the reverse lookup: a cell goes in, and x and y come back through references.
        /// </summary>
        [DispId(0x600302ec)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPositionCell([In()] short Row, [In()] short Col, [In()] [Out()] ref short x, [In()] [Out()] ref short y);
        
        /// <summary>
        /// PictureHdc is a 32-bit int device-context handle. dwRop defaults to 0xcc0020, a value
        /// the compiler writes into each call that omits it. SetPictureCell takes the same
        /// arguments.
        /// </summary>
        [DispId(0x600302ed)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPictureCell([In()] short Row, [In()] short Col, [In()] int PictureHdc, [In()] int dwRop = 0xcc0020);
        
        /// <summary>
        /// GetPictureGrid works on a pixel rectangle given by x, y, Width and Height instead of a
        /// cell, with the same handle and dwRop default.
        /// </summary>
        [DispId(0x600302ee)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPictureGrid([In()] short x, [In()] short y, [In()] short Width, [In()] short Height, [In()] int PictureHdc, [In()] int dwRop = 0xcc0020);
        
        /// <summary>
        /// The cell size comes back through the Width and Height references, following the same
        /// output pattern as GetPositionCell.
        /// </summary>
        [DispId(0x600302ef)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetSizeCell([In()] short Row, [In()] short Col, [In()] [Out()] ref short Width, [In()] [Out()] ref short Height);
        
        /// <summary>
        /// HideCol and ShowCol take a starting column plus a count, so HideCol(3, 2) names columns
        /// 3 and 4. IsVisibleCol is the query.
        /// </summary>
        [DispId(0x600302f0)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void HideCol([In()] short Col, [In()] short Cols = 1);
        
        [DispId(0x600302f1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void HideRow([In()] short Row, [In()] short Rows = 1);
        
        /// <summary>
        /// InsertCols follows the same start-plus-count shape, with Cols defaulting to 1.
        /// </summary>
        [DispId(0x600302f2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertCols([In()] short Col, [In()] short Cols = 1);
        
        [DispId(0x600302f3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertRows([In()] short Row, [In()] short Rows = 1);
        
        /// <summary>
        /// InvertSelect takes no arguments and returns a short.
        /// </summary>
        [DispId(0x600302f4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short InvertSelect();
        
        /// <summary>
        /// IsCurrent asks about one cell. CurrentRow and CurrentCol expose the current position
        /// directly.
        /// </summary>
        [DispId(0x600302f5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsCurrent([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// IsParent takes the cell being tested first and the candidate parent position second,
        /// four shorts in all.
        /// </summary>
        [DispId(0x600302f6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsParent([In()] short Row, [In()] short Col, [In()] short ParentRow, [In()] short ParentCol);
        
        [DispId(0x600302f7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEditMode();
        
        /// <summary>
        /// IsSizingMode is a parameterless query, like IsEditMode.
        /// </summary>
        [DispId(0x600302f8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSizingMode();
        
        /// <summary>
        /// Visibility can be queried per cell, per column and per row with three separate methods.
        /// </summary>
        [DispId(0x600302f9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsVisibleCell([In()] short Row, [In()] short Col);
        
        [DispId(0x600302fa)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsVisibleCol([In()] short Col);
        
        [DispId(0x600302fb)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsVisibleRow([In()] short Row);
        
        /// <summary>
        /// The scroll-bar visibility queries take no arguments. ScrollHBar, ScrollVBar,
        /// ScrollHEnabled and ScrollVEnabled are the settable counterparts.
        /// </summary>
        [DispId(0x600302fc)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsVisibleScrollH();
        
        [DispId(0x600302fd)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsVisibleScrollV();
        
        /// <summary>
        /// MoveCol uses source-then-target order like CopyCol. SwapCols takes two columns with no
        /// order implied.
        /// </summary>
        [DispId(0x600302fe)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveCol([In()] short Col, [In()] short ToCol);
        
        [DispId(0x600302ff)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveRow([In()] short Row, [In()] short ToRow);
        
        /// <summary>
        /// OLEDrag takes no arguments. The drag and drop mode properties above are its settings.
        /// </summary>
        [DispId(0x60030300)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OLEDrag();
        
        /// <summary>
        /// DispId -550 is the standard OLE Automation dispatch id for Refresh, so containers that
        /// invoke the stock refresh by id reach this method.
        /// </summary>
        [DispId(-550)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// RefreshCell narrows the refresh to one cell position.
        /// </summary>
        [DispId(0x60030301)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RefreshCell([In()] short Row, [In()] short Col);
        
        /// <summary>
        /// ReOrderCols takes no arguments. ColOrder is the other member concerned with column
        /// order.
        /// </summary>
        [DispId(0x60030302)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ReOrderCols();
        
        [DispId(0x60030303)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ResetGrid();
        
        /// <summary>
        /// eType picks text or key, Row fixes the row that is searched, and IdSearch and
        /// SearchString are passed as given. The bWord default of true is compiled into each
        /// caller. The result is a short.
        /// </summary>
        [DispId(0x60030304)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short SearchCol([In()] scTextOrKey eType, [In()] short Row, [In()] [MarshalAs(UnmanagedType.BStr)] string SearchString, [In()] short IdSearch, [In()] bool bWord = true);
        
        /// <summary>
        /// SearchRow mirrors SearchCol with a fixed column in place of a fixed row. Its arguments
        /// are otherwise the same, including the bWord default.
        /// </summary>
        [DispId(0x60030305)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short SearchRow([In()] scTextOrKey eType, [In()] short Col, [In()] [MarshalAs(UnmanagedType.BStr)] string SearchString, [In()] short IdSearch, [In()] bool bWord = true);
        
        /// <summary>
        /// SelectCountCol and SelectCountRow return shorts. SelectItem takes a short Index and
        /// returns a short.
        /// </summary>
        [DispId(0x60030306)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short SelectCountCol();
        
        [DispId(0x60030307)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short SelectCountRow();
        
        [DispId(0x60030308)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern short SelectItem([In()] short Index);
        
        /// <summary>
        /// SetPictureCell mirrors GetPictureCell's arguments, including the 32-bit handle and the
        /// compiled-in dwRop default.
        /// </summary>
        [DispId(0x60030309)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPictureCell([In()] short Row, [In()] short Col, [In()] int PictureHdc, [In()] int dwRop = 0xcc0020);
        
        [DispId(0x6003030a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCol([In()] short Col, [In()] short Cols = 1);
        
        [DispId(0x6003030b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowRow([In()] short Row, [In()] short Rows = 1);
        
        /// <summary>
        /// DispId -552 is the standard OLE Automation dispatch id for the About box, which lets
        /// containers invoke ShowAbout by id.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowAbout();
        
        /// <summary>
        /// Sort takes no parameters, so the order it uses can only come from state already held by
        /// the control.
        /// </summary>
        [DispId(0x6003030c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Sort();
        
        [DispId(0x6003030d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwapCols([In()] short Col1, [In()] short Col2);
        
        [DispId(0x6003030e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwapRows([In()] short Row1, [In()] short Row2);
        
        /// <summary>
        /// Index is an [Optional] object marshaled as a VARIANT. When a C# caller omits an optional
        /// object parameter of a COM method, the compiler passes Type.Missing, which COM receives
        /// as a parameter-not-found variant rather than a number.
        /// </summary>
        [DispId(0x6003035a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ComboAddItem([In()] [MarshalAs(UnmanagedType.BStr)] string Item, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// ComboClear, ComboAddItem and ComboRemoveItem change the combo list. ComboListCount,
        /// ComboListIndex and ComboNewIndex report on it.
        /// </summary>
        [DispId(0x6003035b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ComboClear();
        
        /// <summary>
        /// Each combo entry carries an int ItemData beside its string. Both are addressed by the
        /// same short Index.
        /// </summary>
        [DispId(0x6803022c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_ComboItemData([In()] short Index);
        
        [DispId(0x6803022c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ComboItemData([In()] short Index, [In()] int p1);
        
        /// <summary>
        /// The combo entry text is read and written by index through get_/set_ComboList, separately
        /// from its ItemData.
        /// </summary>
        [DispId(0x6803022b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ComboList([In()] short Index);
        
        [DispId(0x6803022b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ComboList([In()] short Index, [In()] [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// ComboRemoveItem removes by short Index, the same index used by get_ComboList and
        /// get_ComboItemData.
        /// </summary>
        [DispId(0x6003035c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ComboRemoveItem([In()] short Index);
        
        /// <summary>
        /// BoxBorder is a per-cell OLE_COLOR value, read and written like the cell back and fore
        /// colors.
        /// </summary>
        [DispId(0x68030363)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_BoxBorder([In()] short Row, [In()] short Col);
        
        [DispId(0x68030363)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_BoxBorder([In()] short Row, [In()] short Col, [In()] [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        /// <summary>
        /// Enabled state can be read only per cell. set_ColEnabled and set_RowEnabled are
        /// write-only bulk setters.
        /// </summary>
        [DispId(0x68030362)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_CellEnabled([In()] short Row, [In()] short Col);
        
        [DispId(0x68030362)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_CellEnabled([In()] short Row, [In()] short Col, [In()] bool p2);
        
        [DispId(0x68030361)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ColEnabled([In()] short Col, [In()] bool p1);
        
        [DispId(0x68030360)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_RowEnabled([In()] short Row, [In()] bool p1);
        
        /// <summary>
        /// bUseKey is both [Optional] and passed by reference In/Out, so a supplied variable may
        /// come back changed.
        /// </summary>
        [DispId(0x600303ae)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SpanRows([In()] short Col, [In()] [Out()] [Optional()] ref bool bUseKey);
        
        /// <summary>
        /// GetCellFromXY has the same signature as GetCellAtPos but its own DispId, so the two are
        /// separate COM members.
        /// </summary>
        [DispId(0x600303c2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool GetCellFromXY([In()] short x, [In()] short y, [In()] [Out()] ref short Row, [In()] [Out()] ref short Col);
        
        /// <summary>
        /// ADOConnection has no index, so it appears as a normal C# property. Each extern accessor
        /// carries its own attributes, here non-browsable and BSTR marshaling.
        /// </summary>
        [DispId(0x68030297)]
        public virtual extern string ADOConnection {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// ADOFilter is typed object and marshaled as a VARIANT, so a string, number or array can
        /// be passed. Which of these the control accepts is decided on the COM side.
        /// </summary>
        [DispId(0x68030296)]
        public virtual extern object ADOFilter {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// This is the one parameterized property exposed as the C# indexer, written grid[eType,
        /// col]. IndexerName makes it compile under the name ADOUseAsField, so languages that see
        /// named properties find it under that name.
        /// </summary>
        [DispId(0x68030295)]
        [IndexerName("ADOUseAsField")]
        public virtual extern short this[[In()] scTextOrKey eType, [In()] short Col] {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// DispId -501 is the standard OLE Automation dispatch id for BackColor. TypeLibFunc 512 on
        /// the accessors marks them as the user-interface default member.
        /// </summary>
        [DispId(-501)]
        public virtual extern uint BackColor {
            [TypeLibFunc(((short)(512)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [TypeLibFunc(((short)(512)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// BackColorSel and ForeColorSel hold the selection colors as OLE_COLOR values.
        /// </summary>
        [DispId(0x68030293)]
        public virtual extern uint BackColorSel {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// DispId -504 is the standard OLE Automation dispatch id for BorderStyle, with values from
        /// scBorderStyleEnum.
        /// </summary>
        [DispId(-504)]
        public virtual extern scBorderStyleEnum BorderStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030291)]
        public virtual extern bool CaptionEnabled {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Cols and Rows are shorts, so a count can be at most 32767. The ADO methods and
        /// CurrentRow take int rows.
        /// </summary>
        [DispId(0x68030277)]
        public virtual extern short Cols {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// CommonTextAlign and DefaultTextAlign are both non-browsable and use scAlignTextEnum.
        /// They are separate properties with separate DispIds.
        /// </summary>
        [DispId(0x68030270)]
        public virtual extern scAlignTextEnum CommonTextAlign {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// CurrentCol is a short while CurrentRow is an int. Assigning CurrentRow to a short
        /// variable needs an explicit cast, which turns 40000 into -25536.
        /// </summary>
        [DispId(0x6803026f)]
        public virtual extern short CurrentCol {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Because CurrentRow is an int, it matches CurrentPos and the ADO row methods rather than
        /// the short row indexes used by the cell accessors.
        /// </summary>
        [DispId(0x6803026e)]
        public virtual extern int CurrentRow {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// CustomhWnd has only a setter, so C# code can assign this 32-bit window handle but cannot
        /// read it back.
        /// </summary>
        [DispId(0x6803026d)]
        public virtual extern int CustomhWnd {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The grid-wide defaults use OLE_COLOR for the background, foreground and line colors, and
        /// short for the height and width.
        /// </summary>
        [DispId(0x6803026a)]
        public virtual extern uint DefaultBkColor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(0x68030269)]
        public virtual extern uint DefaultForeColor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(0x68030268)]
        public virtual extern short DefaultHeight {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030267)]
        public virtual extern uint DefaultLineColor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(0x68030266)]
        public virtual extern scAlignTextEnum DefaultTextAlign {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030265)]
        public virtual extern short DefaultWidth {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// FirstCol, FirstRow, LastCol and LastRow are non-browsable shorts that can be both read
        /// and assigned.
        /// </summary>
        [DispId(0x68030262)]
        public virtual extern short FirstCol {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030261)]
        public virtual extern short FirstRow {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// FixedCols and FixedRows are the counts behind the AlsoFixedCells flag of ClearCol and
        /// ClearRow.
        /// </summary>
        [DispId(0x68030260)]
        public virtual extern short FixedCols {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803025f)]
        public virtual extern short FixedRows {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// FocusRect takes values from scFocusEnum.
        /// </summary>
        [DispId(0x6803025e)]
        public virtual extern scFocusEnum FocusRect {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803025c)]
        public virtual extern uint ForeColorSel {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// scCellsEnum is shared by GridLines, ResizeMode, SelectMode and AdjustLast. One set of
        /// values therefore serves all four settings.
        /// </summary>
        [DispId(0x6803025b)]
        public virtual extern scCellsEnum GridLines {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// GridLineWidth is a short with no range check on the managed side, so any short is passed
        /// through.
        /// </summary>
        [DispId(0x6803025a)]
        public virtual extern short GridLineWidth {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030258)]
        public virtual extern short LastCol {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030257)]
        public virtual extern short LastRow {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// MaskColor is an OLE_COLOR. UseMask, further down, holds a separate scMaskModeEnum
        /// setting.
        /// </summary>
        [DispId(0x68030256)]
        public virtual extern uint MaskColor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// The grid-level Picture is a StdPicture interface. PictureMode, scPictureModeEnum, is the
        /// matching setting.
        /// </summary>
        [DispId(0x68030253)]
        public virtual extern stdole.StdPicture Picture {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [DispId(0x68030252)]
        public virtual extern scPictureModeEnum PictureMode {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Redraw is a plain bool property read and written through the runtime like the others.
        /// </summary>
        [DispId(0x68030251)]
        public virtual extern bool Redraw {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030250)]
        public virtual extern scCellsEnum ResizeMode {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ResizingRows is a grid-wide bool. set_RowResize controls a single row.
        /// </summary>
        [DispId(0x6803024f)]
        public virtual extern bool ResizingRows {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030248)]
        public virtual extern short Rows {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// SelLength, SelStart and SelText are non-browsable. The lengths and positions are shorts,
        /// and the text is a BSTR string.
        /// </summary>
        [DispId(0x68030243)]
        public virtual extern short SelLength {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030242)]
        public virtual extern short SelStart {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030241)]
        public virtual extern string SelText {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// ScrollBarSize is a short. ScrollBarStyle uses its own scScrollBarStyleEnum.
        /// </summary>
        [DispId(0x68030240)]
        public virtual extern short ScrollBarSize {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ScrollHBar and ScrollVBar take scScrollEnum values. The non-browsable ScrollHEnabled and
        /// ScrollVEnabled are separate bool properties.
        /// </summary>
        [DispId(0x6803023f)]
        public virtual extern scScrollEnum ScrollHBar {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803023e)]
        public virtual extern bool ScrollHEnabled {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803023d)]
        public virtual extern scScrollEnum ScrollVBar {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803023c)]
        public virtual extern bool ScrollVEnabled {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// SelectMode uses scCellsEnum, the same enum as GridLines and ResizeMode.
        /// </summary>
        [DispId(0x6803023b)]
        public virtual extern scCellsEnum SelectMode {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ShowSplit is a bool. SplitCols is a non-browsable short count.
        /// </summary>
        [DispId(0x6803023a)]
        public virtual extern bool ShowSplit {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x68030235)]
        public virtual extern short SplitCols {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// VirtualMax is an int and VirtualPageSize a short. VirtualOffset, which follows, is also
        /// an int.
        /// </summary>
        [DispId(0x68030230)]
        public virtual extern int VirtualMax {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// VirtualOffset has only a getter, so assigning to it is a compile error.
        /// </summary>
        [DispId(0x6803022f)]
        public virtual extern int VirtualOffset {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        [DispId(0x6803022e)]
        public virtual extern short VirtualPageSize {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(0x6803022d)]
        public virtual extern scMaskModeEnum UseMask {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ComboListCount is read-only and counts the entries addressed by the short Index of
        /// get_ComboList.
        /// </summary>
        [DispId(0x6803022a)]
        public virtual extern short ComboListCount {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// ComboListIndex is a non-browsable short that can be read and assigned.
        /// </summary>
        [DispId(0x68030229)]
        public virtual extern short ComboListIndex {
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(((short)(1024)))]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ComboNewIndex is read-only. No method here takes it as an argument.
        /// </summary>
        [DispId(0x68030228)]
        public virtual extern short ComboNewIndex {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// AdjustLast takes scCellsEnum values, like GridLines and SelectMode.
        /// </summary>
        [DispId(0x6803035d)]
        public virtual extern scCellsEnum AdjustLast {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Opacity is a short with no managed range check. Any short, negative values included,
        /// reaches the COM object as given.
        /// </summary>
        [DispId(0x6803035e)]
        public virtual extern short Opacity {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ScrollBarStyle is read and written like the other enum-typed properties, with values
        /// from scScrollBarStyleEnum.
        /// </summary>
        [DispId(0x6803035f)]
        public virtual extern scScrollBarStyleEnum ScrollBarStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
}
