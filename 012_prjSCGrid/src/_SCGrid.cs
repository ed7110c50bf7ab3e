/*
 * Declares the managed view of a native grid control's COM dual interface, so .NET code can call
 * the component through stubs the runtime generates rather than through managed method bodies.
 * Each COM property appears as a get_/set_ method pair that shares one DispId. Row and column
 * indexes come first, and in a setter the new value comes last. Members that have only a setter
 * are write-only, and the few that have only a getter are read-only. Declaration order fixes the
 * vtable slots, so early-bound calls reach the right native entry only while the members keep
 * their current sequence.
 */
namespace prjSCGrid
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Guid is the interface identifier the runtime asks the COM object for when a reference is
    /// cast to this type, so a mismatch with the native type library makes the cast fail with
    /// InvalidCastException. FDual allows binding either through the vtable or through IDispatch by
    /// DispId. FNonExtensible declares that the dispatch surface is limited to these members, and
    /// FHidden keeps the interface out of object browsers. Because of ComImport and InternalCall,
    /// no managed code implements any member here.
    /// </summary>
    [Guid("9D0BDAD1-1126-4529-8330-5AFD02B8B2BF"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _SCGrid
    {
        
        /// <summary>
        /// Indexed by column alone, unlike most per-cell properties here. FNonBrowsable only hides
        /// it from property browsers and does not stop callers from using it. The value crosses as
        /// a BSTR that the marshaller turns into a managed string.
        /// </summary>
        [DispId(1745027732)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ADOSource(short Col);
        
        /// <summary>
        /// Sharing DispId 1745027732 with the getter is what makes IDispatch treat both methods as
        /// one parameterised property. The column index leads and the string value trails, matching
        /// COM's argument order for an indexed property put.
        /// </summary>
        [DispId(1745027732)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ADOSource(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// Without a MarshalAs attribute, bool crosses a COM interface as VARIANT_BOOL. True
        /// therefore travels as -1, and any nonzero value read back becomes true.
        /// </summary>
        [DispId(1745027730)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_ButtonPressed(short Row, short Col);
        
        [DispId(1745027730)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ButtonPressed(short Row, short Col, bool p2);
        
        /// <summary>
        /// The colour comes back as a raw 32-bit OLE_COLOR, not as a System.Drawing.Color. Convert
        /// with ColorTranslator.FromOle after casting to int, and go the other way with
        /// ColorTranslator.ToOle and a cast to uint before calling the setter.
        /// </summary>
        [DispId(1745027728)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_CellBackColor(short Row, short Col);
        
        /// <summary>
        /// Takes the row, then the column, then the colour. Swapping Row and Col compiles silently
        /// because both are short.
        /// </summary>
        [DispId(1745027728)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellBackColor(short Row, short Col, [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        [DispId(1745027727)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_CellForeColor(short Row, short Col);
        
        [DispId(1745027727)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellForeColor(short Row, short Col, [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        [DispId(1745027726)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CellFontBold(short Row, short Col);
        
        /// <summary>
        /// Unlike its neighbouring setters, this one passes the new value by reference with [In,
        /// Out]. Anything the native side writes into it lands in the caller's variable after the
        /// call.
        /// </summary>
        [DispId(1745027726)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontBold(short Row, short Col, [In, Out] ref bool p2);
        
        [DispId(1745027725)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CellFontItalic(short Row, short Col);
        
        [DispId(1745027725)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontItalic(short Row, short Col, bool p2);
        
        /// <summary>
        /// Returns the face name of a single cell's font as a BSTR. The separate bold, italic,
        /// underline, size and strike-through properties each address one attribute of the same
        /// cell.
        /// </summary>
        [DispId(1745027724)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CellFontName(short Row, short Col);
        
        [DispId(1745027724)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontName(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);
        
        [DispId(1745027723)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CellFontUnderline(short Row, short Col);
        
        [DispId(1745027723)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontUnderline(short Row, short Col, bool p2);
        
        /// <summary>
        /// The size is a 16-bit integer, so only whole point values can be read or written through
        /// this pair. Fractional sizes need the StdFont passed to set_CellsFont or set_Font.
        /// </summary>
        [DispId(1745027722)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_CellFontSize(short Row, short Col);
        
        [DispId(1745027722)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontSize(short Row, short Col, short p2);
        
        [DispId(1745027721)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CellFontStrikeThrough(short Row, short Col);
        
        [DispId(1745027721)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellFontStrikeThrough(short Row, short Col, bool p2);
        
        /// <summary>
        /// Enums cross as their underlying integer. A value that is not one of the enum's declared
        /// members is passed through unchanged, with no marshalling check.
        /// </summary>
        [DispId(1745027720)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scCellModeEnum get_CellMode(short Row, short Col);
        
        [DispId(1745027720)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellMode(short Row, short Col, scCellModeEnum p2);
        
        /// <summary>
        /// Marshalled as an interface pointer, so the caller receives a runtime callable wrapper
        /// around the native picture object rather than a managed image.
        /// </summary>
        [DispId(1745027719)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture get_CellPicture(short Row, short Col);
        
        /// <summary>
        /// The picture is handed over as an interface pointer. The native side receives a reference
        /// to the caller's StdPicture object itself.
        /// </summary>
        [DispId(1745027719)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellPicture(short Row, short Col, [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p2);
        
        [DispId(1745027718)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scAlignPictureEnum get_CellPictureAlignment(short Row, short Col);
        
        [DispId(1745027718)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellPictureAlignment(short Row, short Col, scAlignPictureEnum p2);
        
        /// <summary>
        /// Write-only block operation. The four indexes name two corner cells and the colour is the
        /// fifth argument. There is no matching getter on this interface, so per-cell reads go
        /// through get_CellBackColor.
        /// </summary>
        [DispId(1745027717)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellsBackColor(short Row1, short Col1, short Row2, short Col2, [ComAliasName("stdole.OLE_COLOR")] uint p4);
        
        /// <summary>
        /// Applies one StdFont, as an interface pointer, to the block given by the two corner
        /// cells. It has no getter. Per-cell font attributes are read through the individual
        /// CellFont* getters.
        /// </summary>
        [DispId(1745027716)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellsFont(short Row1, short Col1, short Row2, short Col2, [MarshalAs(UnmanagedType.Interface)] stdole.StdFont p4);
        
        [DispId(1745027715)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellsForeColor(short Row1, short Col1, short Row2, short Col2, [ComAliasName("stdole.OLE_COLOR")] uint p4);
        
        /// <summary>
        /// Per-cell style, typed as scCellStyleEnum. Whole columns and rows take the same enum
        /// through the write-only set_ColStyle and set_RowStyle.
        /// </summary>
        [DispId(1745027714)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scCellStyleEnum get_CellStyle(short Row, short Col);
        
        [DispId(1745027714)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellStyle(short Row, short Col, scCellStyleEnum p2);
        
        /// <summary>
        /// A per-cell boolean with its own getter and setter, crossing as VARIANT_BOOL like the
        /// other bool members.
        /// </summary>
        [DispId(1745027713)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CheckEnable(short Row, short Col);
        
        [DispId(1745027713)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CheckEnable(short Row, short Col, bool p2);
        
        /// <summary>
        /// Column-wide colour setter with no getter. Reading the colour back is only possible per
        /// cell, through get_CellBackColor.
        /// </summary>
        [DispId(1745027712)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColBackColor(short Col, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        [DispId(1745027711)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColForeColor(short Col, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// The only column-level formatting property here with both a getter and a setter. The
        /// format is a free string that the native side interprets.
        /// </summary>
        [DispId(1745027710)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColFormat(short Col);
        
        [DispId(1745027710)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColFormat(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// Write-only, like the other column colour setters. It takes the same raw OLE_COLOR value
        /// as the cell colour members.
        /// </summary>
        [DispId(1745027709)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColLineColor(short Col, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// Column-wide counterpart of set_CellMode, using the same scCellModeEnum. Only the
        /// per-cell form can be read back.
        /// </summary>
        [DispId(1745027708)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColMode(short Col, scCellModeEnum p1);
        
        /// <summary>
        /// Column name as a BSTR, with a getter and a setter keyed by column index.
        /// </summary>
        [DispId(1745027707)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColName(short Col);
        
        [DispId(1745027707)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColName(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);
        
        /// <summary>
        /// Column-wide picture setter. Only get_CellPicture exists to read a picture back, and it
        /// reads per cell.
        /// </summary>
        [DispId(1745027706)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColPicture(short Col, [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p1);
        
        [DispId(1745027705)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColPictureAlignment(short Col, scAlignPictureEnum p1);
        
        /// <summary>
        /// ColResize and RowResize are separate boolean properties with their own DispIds.
        /// </summary>
        [DispId(1745027704)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_ColResize(short Col);
        
        [DispId(1745027704)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColResize(short Col, bool p1);
        
        /// <summary>
        /// Per-column selection flag. The totals over all columns come from SelectCountCol.
        /// </summary>
        [DispId(1745027702)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_ColSelected(short Col);
        
        [DispId(1745027702)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColSelected(short Col, bool p1);
        
        /// <summary>
        /// ColSpan and RowSpan are stored per cell, so they take both a row and a column even
        /// though each describes extent in a single direction.
        /// </summary>
        [DispId(1745027701)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_ColSpan(short Row, short Col);
        
        [DispId(1745027701)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColSpan(short Row, short Col, short p2);
        
        [DispId(1745027700)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColStyle(short Col, scCellStyleEnum p1);
        
        [DispId(1745027699)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColTextAlign(short Col, scAlignTextEnum p1);
        
        /// <summary>
        /// ColWidth and ColWidthPercent are separate properties with distinct DispIds. Both are
        /// 16-bit and are indexed by column alone.
        /// </summary>
        [DispId(1745027698)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_ColWidth(short Col);
        
        [DispId(1745027698)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColWidth(short Col, short p1);
        
        [DispId(1745027697)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_ColWidthPercent(short Col);
        
        [DispId(1745027697)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColWidthPercent(short Col, short p1);
        
        /// <summary>
        /// FBindable marks this as a bindable property in the type library. The
        /// msdatasrc.DataMember alias still reaches managed code as a plain BSTR string.
        /// </summary>
        [DispId(1745027692)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [return: ComAliasName("msdatasrc.DataMember")]
        string get_DataMember();
        
        /// <summary>
        /// The setter takes its string by reference with [In, Out]. Any value the native side
        /// stores back replaces the caller's variable after the call.
        /// </summary>
        [DispId(1745027692)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMember([In, Out, MarshalAs(UnmanagedType.BStr), ComAliasName("msdatasrc.DataMember")] ref string p0);
        
        /// <summary>
        /// Returns the bound data source as an msdatasrc.DataSource interface wrapper. It is paired
        /// with the by-reference setter below.
        /// </summary>
        [DispId(1745027691)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        msdatasrc.DataSource get_DataSource();
        
        [DispId(1745027691)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataSource([In, Out, MarshalAs(UnmanagedType.Interface)] ref msdatasrc.DataSource p0);
        
        /// <summary>
        /// OLEDragMode and OLEDropMode use the VBRUN OLE drag and drop enums. Their setters take
        /// the new value by reference, like set_Font and the data binding setters.
        /// </summary>
        [DispId(1745027684)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        VBRUN.OLEDragConstants get_OLEDragMode();
        
        [DispId(1745027684)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_OLEDragMode([In, Out] ref VBRUN.OLEDragConstants p0);
        
        [DispId(1745027683)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        VBRUN.OLEDropConstants get_OLEDropMode();
        
        [DispId(1745027683)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_OLEDropMode([In, Out] ref VBRUN.OLEDropConstants p0);
        
        /// <summary>
        /// Grid-wide font as a StdFont interface wrapper. Per-cell font settings are reached
        /// through the CellFont* members instead.
        /// </summary>
        [DispId(1745027677)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdFont get_Font();
        
        [DispId(1745027677)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Font([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont p0);
        
        /// <summary>
        /// Per-cell string that is stored separately from get_Text, with its own DispId 1745027673.
        /// </summary>
        [DispId(1745027673)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Key(short Row, short Col);
        
        [DispId(1745027673)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Key(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);
        
        /// <summary>
        /// ParentCol and ParentRow have getters only, so they are read-only on this interface. Each
        /// takes a cell and returns one 16-bit index.
        /// </summary>
        [DispId(1745027669)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_ParentCol(short Row, short Col);
        
        [DispId(1745027668)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_ParentRow(short Row, short Col);
        
        /// <summary>
        /// Row-wide colour setters mirror the column ones. They are write-only, and reading back
        /// happens per cell.
        /// </summary>
        [DispId(1745027662)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowBackColor(short Row, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        [DispId(1745027661)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowForeColor(short Row, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// Row height is a 16-bit value with both a getter and a setter. AdjustHeight and
        /// AutoSizeRows further down are separate methods that also concern row height.
        /// </summary>
        [DispId(1745027660)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_RowHeight(short Row);
        
        [DispId(1745027660)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowHeight(short Row, short p1);
        
        [DispId(1745027659)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowLineColor(short Row, [ComAliasName("stdole.OLE_COLOR")] uint p1);
        
        /// <summary>
        /// Row-wide counterpart of set_ColMode. It takes the same scCellModeEnum as the per-cell
        /// mode.
        /// </summary>
        [DispId(1745027658)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowMode(short Row, scCellModeEnum p1);
        
        [DispId(1745027657)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_RowResize(short Row);
        
        [DispId(1745027657)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowResize(short Row, bool p1);
        
        [DispId(1745027655)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_RowSelected(short Row);
        
        [DispId(1745027655)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowSelected(short Row, bool p1);
        
        [DispId(1745027654)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_RowSpan(short Row, short Col);
        
        [DispId(1745027654)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowSpan(short Row, short Col, short p2);
        
        [DispId(1745027653)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowStyle(short Row, scCellStyleEnum p1);
        
        [DispId(1745027652)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowTextAlign(short Row, scAlignTextEnum p1);
        
        /// <summary>
        /// SortOrder, SortCriteria, SortType and SortUseKey are all held per column. Sort itself
        /// takes no arguments, so any ordering it applies has to come from state the control
        /// already holds, such as these settings.
        /// </summary>
        [DispId(1745027641)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_SortOrder(short Col);
        
        [DispId(1745027641)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SortOrder(short Col, short p1);
        
        [DispId(1745027640)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scOrderEnum get_SortCriteria(short Col);
        
        [DispId(1745027640)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SortCriteria(short Col, scOrderEnum p1);
        
        [DispId(1745027639)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scTypeColEnum get_SortType(short Col);
        
        [DispId(1745027639)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SortType(short Col, scTypeColEnum p1);
        
        [DispId(1745027638)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_SortUseKey(short Col);
        
        [DispId(1745027638)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SortUseKey(short Col, bool p1);
        
        /// <summary>
        /// Cell text crosses as a BSTR in both directions. A null managed string goes across as a
        /// null BSTR.
        /// </summary>
        [DispId(1745027636)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Text(short Row, short Col);
        
        [DispId(1745027636)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Text(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);
        
        /// <summary>
        /// Per-cell alignment using scAlignTextEnum. Whole columns and rows take the same enum
        /// through set_ColTextAlign and set_RowTextAlign.
        /// </summary>
        [DispId(1745027635)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        scAlignTextEnum get_TextAlignment(short Row, short Col);
        
        [DispId(1745027635)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TextAlignment(short Row, short Col, scAlignTextEnum p2);
        
        /// <summary>
        /// Left and right margins are separate per-cell 16-bit properties with their own DispIds.
        /// </summary>
        [DispId(1745027634)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_TextMarginLeft(short Row, short Col);
        
        [DispId(1745027634)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TextMarginLeft(short Row, short Col, short p2);
        
        [DispId(1745027633)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short get_TextMarginRight(short Row, short Col);
        
        [DispId(1745027633)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TextMarginRight(short Row, short Col, short p2);
        
        /// <summary>
        /// These ADO members take a 32-bit Row, unlike the 16-bit property indexes. Their argument
        /// can therefore carry row numbers beyond 32767. Each returns an ADODB.RecordStatusEnum
        /// value straight from the native call.
        /// </summary>
        [DispId(1610810071)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ADODB.RecordStatusEnum ADODelete(int Row);
        
        [DispId(1610810072)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ADODB.RecordStatusEnum ADOGetRow(int Row);
        
        [DispId(1610810073)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ADODB.RecordStatusEnum ADOInsert(int Row);
        
        /// <summary>
        /// Takes no arguments and returns nothing, unlike the per-row ADO calls around it that
        /// report a RecordStatusEnum.
        /// </summary>
        [DispId(1610810074)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ADORefresh();
        
        [DispId(1610810076)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ADODB.RecordStatusEnum ADOUpdate(int Row);
        
        /// <summary>
        /// Because the parameters are marked Optional with DefaultParameterValue, a C# caller that
        /// omits Col and AlsoWidth has the compiler supply -32767 and false. Calling
        /// AdjustHeight(2) therefore sends Row 2, Col -32767 and AlsoWidth false.
        /// </summary>
        [DispId(1610810077)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AdjustHeight(short Row, [Optional, DefaultParameterValue((short)-32767)] short Col, [In()] [Optional, DefaultParameterValue(false)] bool AlsoWidth);
        
        /// <summary>
        /// Mirrors AdjustHeight with the roles swapped. Omitting Row makes the compiler pass -32767
        /// in its place.
        /// </summary>
        [DispId(1610810078)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AdjustWidth(short Col, [Optional, DefaultParameterValue((short)-32767)] short Row);
        
        /// <summary>
        /// Takes a 16-bit line count and no row index.
        /// </summary>
        [DispId(1610810079)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AutoSizeRows(short Lines);
        
        /// <summary>
        /// CopyCol and CopyRow each take a source index and a target index, both 16-bit.
        /// </summary>
        [DispId(1610810080)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyCol(short Col, short ToCol);
        
        [DispId(1610810081)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyRow(short Row, short ToRow);
        
        /// <summary>
        /// AlsoFixedCells is Optional but has no DefaultParameterValue, so a C# caller that leaves
        /// it out passes default(bool), which is false.
        /// </summary>
        [DispId(1610810082)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearCol(short Col, [Optional] bool AlsoFixedCells);
        
        [DispId(1610810083)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearRow(short Row, [Optional] bool AlsoFixedCells);
        
        /// <summary>
        /// The only column lookup here that takes a string argument. It returns a 16-bit result.
        /// </summary>
        [DispId(1610810084)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short ColOrder([MarshalAs(UnmanagedType.BStr)] string Index);
        
        /// <summary>
        /// Row is 32-bit here while Col stays 16-bit.
        /// </summary>
        [DispId(1610810085)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CurrentPos(int Row, short Col);
        
        /// <summary>
        /// The count defaults to 1 when omitted, so DeleteCols(3) sends Col 3 with Cols 1.
        /// DeleteRows, HideCol, HideRow, InsertCols, InsertRows, ShowCol and ShowRow share the same
        /// default.
        /// </summary>
        [DispId(1610810086)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteCols(short Col, [Optional, DefaultParameterValue((short)1)] short Cols);
        
        [DispId(1610810087)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteRows(short Row, [Optional, DefaultParameterValue((short)1)] short Rows);
        
        [DispId(1610810088)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeselectAll();
        
        /// <summary>
        /// EnterEdit, ExitEdit and IsEditMode form a set, and IsEditMode returns a plain bool.
        /// </summary>
        [DispId(1610810089)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnterEdit();
        
        [DispId(1610810090)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExitEdit();
        
        /// <summary>
        /// Row and Col are [In, Out] by-reference arguments that carry the results back. Their
        /// current values are also sent in, so give them a definite value before the call. After a
        /// false return, they hold whatever the native side left in them.
        /// </summary>
        [DispId(1610810091)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetCellAtPos(short x, short y, [In, Out] ref short Row, [In, Out] ref short Col);
        
        /// <summary>
        /// Reverse of the lookup above. A cell goes in, and x and y come back through by-reference
        /// arguments that are also sent in on entry.
        /// </summary>
        [DispId(1610810092)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPositionCell(short Row, short Col, [In, Out] ref short x, [In, Out] ref short y);
        
        /// <summary>
        /// The device context handle is passed as a 32-bit int. When dwRop is omitted, the compiler
        /// supplies 13369376.
        /// </summary>
        [DispId(1610810093)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPictureCell(short Row, short Col, int PictureHdc, [Optional, DefaultParameterValue(13369376)] int dwRop);
        
        [DispId(1610810094)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPictureGrid(short x, short y, short Width, short Height, int PictureHdc, [Optional, DefaultParameterValue(13369376)] int dwRop);
        
        /// <summary>
        /// Width and Height are [In, Out] by-reference results for the given cell and should be
        /// initialised before the call.
        /// </summary>
        [DispId(1610810095)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetSizeCell(short Row, short Col, [In, Out] ref short Width, [In, Out] ref short Height);
        
        [DispId(1610810096)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void HideCol(short Col, [Optional, DefaultParameterValue((short)1)] short Cols);
        
        [DispId(1610810097)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void HideRow(short Row, [Optional, DefaultParameterValue((short)1)] short Rows);
        
        [DispId(1610810098)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertCols(short Col, [Optional, DefaultParameterValue((short)1)] short Cols);
        
        [DispId(1610810099)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertRows(short Row, [Optional, DefaultParameterValue((short)1)] short Rows);
        
        /// <summary>
        /// Takes no arguments and returns a 16-bit value.
        /// </summary>
        [DispId(1610810100)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short InvertSelect();
        
        [DispId(1610810101)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsCurrent(short Row, short Col);
        
        /// <summary>
        /// Takes a cell and a candidate parent cell, and returns a plain bool for the pair.
        /// </summary>
        [DispId(1610810102)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsParent(short Row, short Col, short ParentRow, short ParentCol);
        
        [DispId(1610810103)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsEditMode();
        
        [DispId(1610810104)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSizingMode();
        
        [DispId(1610810105)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsVisibleCell(short Row, short Col);
        
        [DispId(1610810106)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsVisibleCol(short Col);
        
        [DispId(1610810107)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsVisibleRow(short Row);
        
        /// <summary>
        /// IsVisibleScrollH and IsVisibleScrollV are argument-free queries, each returning its own
        /// bool.
        /// </summary>
        [DispId(1610810108)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsVisibleScrollH();
        
        [DispId(1610810109)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsVisibleScrollV();
        
        /// <summary>
        /// MoveCol and MoveRow take a source index and a target index. SwapCols and SwapRows take
        /// two indexes and have their own DispIds.
        /// </summary>
        [DispId(1610810110)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MoveCol(short Col, short ToCol);
        
        [DispId(1610810111)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MoveRow(short Row, short ToRow);
        
        [DispId(1610810112)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEDrag();
        
        /// <summary>
        /// DispId -550 is the standard OLE DISPID_REFRESH, which lets generic containers call this
        /// method without knowing the control's own DispIds.
        /// </summary>
        [DispId(-550)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        
        /// <summary>
        /// Takes a single cell, as opposed to Refresh, which takes no arguments.
        /// </summary>
        [DispId(1610810113)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshCell(short Row, short Col);
        
        [DispId(1610810114)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReOrderCols();
        
        [DispId(1610810115)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetGrid();
        
        /// <summary>
        /// bWord defaults to true when omitted. The result is 16-bit, so it can express at most
        /// 32767. SearchRow has the same shape with a column in place of the row.
        /// </summary>
        [DispId(1610810116)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short SearchCol(scTextOrKey eType, short Row, [MarshalAs(UnmanagedType.BStr)] string SearchString, short IdSearch, [Optional, DefaultParameterValue(true)] bool bWord);
        
        [DispId(1610810117)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short SearchRow(scTextOrKey eType, short Col, [MarshalAs(UnmanagedType.BStr)] string SearchString, short IdSearch, [Optional, DefaultParameterValue(true)] bool bWord);
        
        /// <summary>
        /// The selection counts are 16-bit return values, so they can report at most 32767.
        /// </summary>
        [DispId(1610810118)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short SelectCountCol();
        
        [DispId(1610810119)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short SelectCountRow();
        
        [DispId(1610810120)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short SelectItem(short Index);
        
        /// <summary>
        /// Same argument shape and dwRop default as GetPictureCell, but with a separate DispId and
        /// vtable slot.
        /// </summary>
        [DispId(1610810121)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPictureCell(short Row, short Col, int PictureHdc, [Optional, DefaultParameterValue(13369376)] int dwRop);
        
        [DispId(1610810122)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowCol(short Col, [Optional, DefaultParameterValue((short)1)] short Cols);
        
        [DispId(1610810123)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowRow(short Row, [Optional, DefaultParameterValue((short)1)] short Rows);
        
        /// <summary>
        /// DispId -552 is the standard OLE DISPID_ABOUTBOX, so a container's generic About command
        /// reaches this method.
        /// </summary>
        [DispId(-552)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowAbout();
        
        [DispId(1610810124)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Sort();
        
        [DispId(1610810125)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SwapCols(short Col1, short Col2);
        
        [DispId(1610810126)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SwapRows(short Row1, short Row2);
        
        /// <summary>
        /// Index is an object marshalled as a VARIANT. Leaving it out makes the C# compiler pass
        /// Type.Missing, which COM receives as the not-supplied VARIANT, so the native side can
        /// tell it apart from an explicit index.
        /// </summary>
        [DispId(1610810202)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ComboAddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispId(1610810203)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ComboClear();
        
        /// <summary>
        /// ComboItemData stores a 32-bit integer per combo entry, indexed by a 16-bit position,
        /// alongside the ComboList text for the same index.
        /// </summary>
        [DispId(1745027628)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int get_ComboItemData(short Index);
        
        [DispId(1745027628)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ComboItemData(short Index, int p1);
        
        [DispId(1745027627)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ComboList(short Index);
        
        [DispId(1745027627)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ComboList(short Index, [MarshalAs(UnmanagedType.BStr)] string p1);
        
        [DispId(1610810204)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ComboRemoveItem(short Index);
        
        /// <summary>
        /// Per-cell OLE_COLOR, read and written as a raw uint like the other colour members.
        /// </summary>
        [DispId(1745027939)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BoxBorder(short Row, short Col);
        
        [DispId(1745027939)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_BoxBorder(short Row, short Col, [ComAliasName("stdole.OLE_COLOR")] uint p2);
        
        /// <summary>
        /// CellEnabled is readable per cell. The column and row forms below are write-only.
        /// </summary>
        [DispId(1745027938)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_CellEnabled(short Row, short Col);
        
        [DispId(1745027938)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_CellEnabled(short Row, short Col, bool p2);
        
        [DispId(1745027937)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ColEnabled(short Col, bool p1);
        
        [DispId(1745027936)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_RowEnabled(short Row, bool p1);
        
        /// <summary>
        /// bUseKey is both Optional and [In, Out] by reference, so a value passed in can be changed
        /// by the call.
        /// </summary>
        [DispId(1610810286)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SpanRows(short Col, [In, Out, Optional] ref bool bUseKey);
        
        /// <summary>
        /// Has the same signature as GetCellAtPos but its own DispId and vtable slot, so the two
        /// are separate native entry points and cannot stand in for each other in early-bound
        /// calls.
        /// </summary>
        [DispId(1610810306)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetCellFromXY(short x, short y, [In, Out] ref short Row, [In, Out] ref short Col);
    }
}
