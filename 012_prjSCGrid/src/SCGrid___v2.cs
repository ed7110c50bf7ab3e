namespace prjSCGrid {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// TypeLibType 16 is TypeLibTypeFlags.FHidden, so object browsers hide this interface. Its GUID
    /// and every DispId below must match the registered type library, or late-bound calls reach the
    /// wrong member or fail.
    /// </summary>
    [TypeLibTypeAttribute(((short)(16)))]
    [GuidAttribute("AC3EC926-7B86-4FCF-B6BA-7FC2EF8AA853")]
    [ComImport()]
    public interface SCGrid___v2 {
        
        /// <summary>
        /// Оболочка для ADOConnection
        /// </summary>
        [DispId(1745027735)]
        string ADOConnection {
            // TypeLibFunc 1024 is FNonBrowsable, so property browsers do not list this member. It
            // is still callable from code. The same flag appears on the other accessors marked
            // 1024.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027735)]
            get;
            // The connection is passed as a BSTR. A null string arrives on the COM side as a null
            // BSTR rather than as an empty one.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027735)]
            set;
        }

        /// <summary>
        /// Оболочка для ADOFilter
        /// </summary>
        [DispId(1745027734)]
        object ADOFilter {
            // Marshalled as UnmanagedType.Struct, which means a VARIANT. Any boxed value or null
            // can be passed, and the getter returns whatever VARIANT the control holds.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027734)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027734)]
            set;
        }

        /// <summary>
        /// Оболочка для ADOUseAsField
        /// </summary>
        /// <param name="eType">Параметр eType</param>
        /// <param name="Col">Параметр Col</param>
        [IndexerName("ADOUseAsField")]
        [DispId(1745027733)]
        short this[scTextOrKey eType, short Col] {
            // IndexerName makes this indexer appear as ADOUseAsField to COM. C# callers reach it
            // with grid[eType, col] syntax, not by that name.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027733)]
            get;
            // Both index arguments must be supplied on a set. The value is a short, so it ranges
            // from -32768 to 32767.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027733)]
            set;
        }

        /// <summary>
        /// Оболочка для ADOSource
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [TypeLibFuncAttribute(((short)(1024)))]
        [DispId(1745027732)]
        string get_ADOSource(short Col);
        
        /// <summary>
        /// This is an indexed COM property exposed as a get_/set_ pair because C# has no named
        /// indexed properties. p1 is the value and Col is the index. The other get_/set_ pairs in
        /// this interface follow the same split.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(1024)))]
        [DispId(1745027732)]
        void set_ADOSource(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Оболочка для BackColor
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(-501)]
        uint BackColor {
            // DispId -501 is the standard DISPID_BACKCOLOR, so containers treat this as the
            // ambient-style BackColor. TypeLibFunc 512 is FUiDefault.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [TypeLibFuncAttribute(((short)(512)))]
            [DispId(-501)]
            get;
            // An OLE_COLOR is carried as a uint in 0x00BBGGRR order. Pure red is 0x000000FF and
            // pure blue is 0x00FF0000. When the high byte is 0x80, the value names a system color
            // index rather than an RGB value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(512)))]
            [DispId(-501)]
            set;
        }

        /// <summary>
        /// Оболочка для BackColorSel
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027731)]
        uint BackColorSel {
            // Same OLE_COLOR layout as BackColor: 0x00BBGGRR, with a high byte of 0x80 meaning a
            // system color.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027731)]
            get;
            // Setting this takes a uint OLE_COLOR. A System.Drawing.Color must be converted first,
            // for example with ColorTranslator.ToOle.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027731)]
            set;
        }

        /// <summary>
        /// Оболочка для BorderStyle
        /// </summary>
        [DispId(-504)]
        scBorderStyleEnum BorderStyle {
            // DispId -504 is the standard DISPID_BORDERSTYLE.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(-504)]
            get;
            // Takes a member of scBorderStyleEnum. The runtime does not reject other integers cast
            // to the enum; the COM side receives them unchanged.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(-504)]
            set;
        }

        /// <summary>
        /// Оболочка для ButtonPressed
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027730)]
        bool get_ButtonPressed(short Row, short Col);
        
        /// <summary>
        /// Row and Col are shorts, so cell coordinates passed here are limited to 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027730)]
        void set_ButtonPressed(short Row, short Col, bool p2);

        /// <summary>
        /// Оболочка для CaptionEnabled
        /// </summary>
        [DispId(1745027729)]
        bool CaptionEnabled {
            // Plain boolean property. It is marshalled as a VARIANT_BOOL by default for this
            // interface.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027729)]
            get;
            // Plain boolean property. It is marshalled as a VARIANT_BOOL by default for this
            // interface.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027729)]
            set;
        }

        /// <summary>
        /// Оболочка для CellBackColor
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027728)]
        uint get_CellBackColor(short Row, short Col);
        
        /// <summary>
        /// The value p2 comes last, after the row and column indices, as in every indexed setter
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027728)]
        void set_CellBackColor(short Row, short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p2);

        /// <summary>
        /// Оболочка для CellForeColor
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027727)]
        uint get_CellForeColor(short Row, short Col);
        
        /// <summary>
        /// Color uses OLE_COLOR layout 0x00BBGGRR. For example, green is 0x0000FF00.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027727)]
        void set_CellForeColor(short Row, short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p2);

        /// <summary>
        /// Оболочка для CellFontBold
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027726)]
        bool get_CellFontBold(short Row, short Col);
        
        /// <summary>
        /// Unlike the sibling font setters, the value is passed by ref. Callers must pass a bool
        /// variable, not a literal, and the control may write back to it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027726)]
        void set_CellFontBold(short Row, short Col, ref bool p2);

        /// <summary>
        /// Оболочка для CellFontItalic
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027725)]
        bool get_CellFontItalic(short Row, short Col);
        
        /// <summary>
        /// Passed by value, unlike set_CellFontBold.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027725)]
        void set_CellFontItalic(short Row, short Col, bool p2);

        /// <summary>
        /// Оболочка для CellFontName
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027724)]
        string get_CellFontName(short Row, short Col);
        
        /// <summary>
        /// The font name travels as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027724)]
        void set_CellFontName(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Оболочка для CellFontUnderline
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027723)]
        bool get_CellFontUnderline(short Row, short Col);
        
        /// <summary>
        /// Plain boolean per-cell setter; the value comes after Row and Col.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027723)]
        void set_CellFontUnderline(short Row, short Col, bool p2);

        /// <summary>
        /// Оболочка для CellFontSize
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027722)]
        short get_CellFontSize(short Row, short Col);
        
        /// <summary>
        /// Size is a short, so it ranges from -32768 to 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027722)]
        void set_CellFontSize(short Row, short Col, short p2);

        /// <summary>
        /// Оболочка для CellFontStrikeThrough
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027721)]
        bool get_CellFontStrikeThrough(short Row, short Col);
        
        /// <summary>
        /// Plain boolean per-cell setter; the value comes after Row and Col.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027721)]
        void set_CellFontStrikeThrough(short Row, short Col, bool p2);

        /// <summary>
        /// Оболочка для CellMode
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027720)]
        scCellModeEnum get_CellMode(short Row, short Col);
        
        /// <summary>
        /// Takes scCellModeEnum. Casting an arbitrary int to the enum is not checked before the
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027720)]
        void set_CellMode(short Row, short Col, scCellModeEnum p2);

        /// <summary>
        /// Оболочка для CellPicture
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1745027719)]
        stdole.StdPicture get_CellPicture(short Row, short Col);
        
        /// <summary>
        /// The picture is passed as a COM interface pointer. Passing null sends a null pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027719)]
        void set_CellPicture(short Row, short Col, [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p2);

        /// <summary>
        /// Оболочка для CellPictureAlignment
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027718)]
        scAlignPictureEnum get_CellPictureAlignment(short Row, short Col);
        
        /// <summary>
        /// Takes scAlignPictureEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027718)]
        void set_CellPictureAlignment(short Row, short Col, scAlignPictureEnum p2);

        /// <summary>
        /// Оболочка для CellsBackColor
        /// </summary>
        /// <param name="Row1">Параметр Row1</param>
        /// <param name="Col1">Параметр Col1</param>
        /// <param name="Row2">Параметр Row2</param>
        /// <param name="Col2">Параметр Col2</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027717)]
        void set_CellsBackColor(short Row1, short Col1, short Row2, short Col2, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p4);

        /// <summary>
        /// Оболочка для CellsFont
        /// </summary>
        /// <param name="Row1">Параметр Row1</param>
        /// <param name="Col1">Параметр Col1</param>
        /// <param name="Row2">Параметр Row2</param>
        /// <param name="Col2">Параметр Col2</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027716)]
        void set_CellsFont(short Row1, short Col1, short Row2, short Col2, [MarshalAs(UnmanagedType.Interface)] stdole.StdFont p4);

        /// <summary>
        /// Оболочка для CellsForeColor
        /// </summary>
        /// <param name="Row1">Параметр Row1</param>
        /// <param name="Col1">Параметр Col1</param>
        /// <param name="Row2">Параметр Row2</param>
        /// <param name="Col2">Параметр Col2</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027715)]
        void set_CellsForeColor(short Row1, short Col1, short Row2, short Col2, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p4);

        /// <summary>
        /// Оболочка для CellStyle
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027714)]
        scCellStyleEnum get_CellStyle(short Row, short Col);
        
        /// <summary>
        /// Takes scCellStyleEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027714)]
        void set_CellStyle(short Row, short Col, scCellStyleEnum p2);

        /// <summary>
        /// Оболочка для CheckEnable
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027713)]
        bool get_CheckEnable(short Row, short Col);
        
        /// <summary>
        /// Plain boolean per-cell setter; the value comes after Row and Col.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027713)]
        void set_CheckEnable(short Row, short Col, bool p2);

        /// <summary>
        /// Оболочка для ColBackColor
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027712)]
        void set_ColBackColor(short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для ColForeColor
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027711)]
        void set_ColForeColor(short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для ColFormat
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027710)]
        string get_ColFormat(short Col);
        
        /// <summary>
        /// The format string travels as a BSTR for the given column.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027710)]
        void set_ColFormat(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Оболочка для ColLineColor
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027709)]
        void set_ColLineColor(short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для ColMode
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027708)]
        void set_ColMode(short Col, scCellModeEnum p1);

        /// <summary>
        /// Оболочка для ColName
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027707)]
        string get_ColName(short Col);
        
        /// <summary>
        /// Column name setter. ColOrder takes a BStr Index, so it may look columns up by such a
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027707)]
        void set_ColName(short Col, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Оболочка для ColPicture
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027706)]
        void set_ColPicture(short Col, [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p1);

        /// <summary>
        /// Оболочка для ColPictureAlignment
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027705)]
        void set_ColPictureAlignment(short Col, scAlignPictureEnum p1);

        /// <summary>
        /// Оболочка для ColResize
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027704)]
        bool get_ColResize(short Col);
        
        /// <summary>
        /// Boolean flag per column.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027704)]
        void set_ColResize(short Col, bool p1);

        /// <summary>
        /// Оболочка для Cols
        /// </summary>
        [DispId(1745027703)]
        short Cols {
            // The column count is a short, so at most 32767 can be reported.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027703)]
            get;
            // The column count is a short, so at most 32767 can be set.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027703)]
            set;
        }

        /// <summary>
        /// Оболочка для ColSelected
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027702)]
        bool get_ColSelected(short Col);
        
        /// <summary>
        /// Boolean selection flag per column.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027702)]
        void set_ColSelected(short Col, bool p1);

        /// <summary>
        /// Оболочка для ColSpan
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027701)]
        short get_ColSpan(short Row, short Col);
        
        /// <summary>
        /// The span value p2 is a short, as are Row and Col.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027701)]
        void set_ColSpan(short Row, short Col, short p2);

        /// <summary>
        /// Оболочка для ColStyle
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027700)]
        void set_ColStyle(short Col, scCellStyleEnum p1);

        /// <summary>
        /// Оболочка для ColTextAlign
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027699)]
        void set_ColTextAlign(short Col, scAlignTextEnum p1);

        /// <summary>
        /// Оболочка для ColWidth
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027698)]
        short get_ColWidth(short Col);
        
        /// <summary>
        /// Width is a short. The unit is whatever the control uses; nothing here converts it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027698)]
        void set_ColWidth(short Col, short p1);

        /// <summary>
        /// Оболочка для ColWidthPercent
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027697)]
        short get_ColWidthPercent(short Col);
        
        /// <summary>
        /// The percentage is a short. Nothing in this declaration clamps it to 0-100.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027697)]
        void set_ColWidthPercent(short Col, short p1);

        /// <summary>
        /// Оболочка для CommonTextAlign
        /// </summary>
        [DispId(1745027696)]
        scAlignTextEnum CommonTextAlign {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027696)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027696)]
            set;
        }

        /// <summary>
        /// Оболочка для CurrentCol
        /// </summary>
        [DispId(1745027695)]
        short CurrentCol {
            // CurrentCol is a short while CurrentRow is an int.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027695)]
            get;
            // CurrentCol is a short while CurrentRow is an int.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027695)]
            set;
        }

        /// <summary>
        /// Оболочка для CurrentRow
        /// </summary>
        [DispId(1745027694)]
        int CurrentRow {
            // CurrentRow is an int and can exceed 32767. Most other Row parameters here are
            // shorts, so such a row cannot be passed to them.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027694)]
            get;
            // Setting this with an int row; see CurrentPos, which takes the same int/short pair.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027694)]
            set;
        }

        /// <summary>
        /// Оболочка для CustomhWnd
        /// </summary>
        [DispId(1745027693)]
        int CustomhWnd {
            // This property is write-only: it has no getter, so the value cannot be read back
            // through this interface.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027693)]
            set;
        }

        /// <summary>
        /// Оболочка для DataMember
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [TypeLibFuncAttribute(((short)(4)))]
        [return: ComAliasNameAttribute("msdatasrc.DataMember")]
        [DispId(1745027692)]
        string get_DataMember();
        
        /// <summary>
        /// TypeLibFunc 4 is FBindable. The value is passed by ref, so callers must supply a string
        /// variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027692)]
        [TypeLibFuncAttribute(((short)(4)))]
        void set_DataMember([MarshalAs(UnmanagedType.BStr)] [ComAliasNameAttribute("msdatasrc.DataMember")] ref string p0);

        /// <summary>
        /// Оболочка для DataSource
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFuncAttribute(((short)(4)))]
        [DispId(1745027691)]
        msdatasrc.DataSource get_DataSource();
        
        /// <summary>
        /// FBindable. The DataSource interface pointer is passed by ref, so callers must pass a
        /// variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027691)]
        [TypeLibFuncAttribute(((short)(4)))]
        void set_DataSource([MarshalAs(UnmanagedType.Interface)] ref msdatasrc.DataSource p0);

        /// <summary>
        /// Оболочка для DefaultBkColor
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027690)]
        uint DefaultBkColor {
            // Default cell back color, in OLE_COLOR format (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027690)]
            get;
            // Default cell back color, in OLE_COLOR format (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027690)]
            set;
        }

        /// <summary>
        /// Оболочка для DefaultForeColor
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027689)]
        uint DefaultForeColor {
            // Default text color, in OLE_COLOR format (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027689)]
            get;
            // Default text color, in OLE_COLOR format (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027689)]
            set;
        }

        /// <summary>
        /// Оболочка для DefaultHeight
        /// </summary>
        [DispId(1745027688)]
        short DefaultHeight {
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027688)]
            get;
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027688)]
            set;
        }

        /// <summary>
        /// Оболочка для DefaultLineColor
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027687)]
        uint DefaultLineColor {
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027687)]
            get;
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027687)]
            set;
        }

        /// <summary>
        /// Оболочка для DefaultTextAlign
        /// </summary>
        [DispId(1745027686)]
        scAlignTextEnum DefaultTextAlign {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027686)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027686)]
            set;
        }

        /// <summary>
        /// Оболочка для DefaultWidth
        /// </summary>
        [DispId(1745027685)]
        short DefaultWidth {
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027685)]
            get;
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027685)]
            set;
        }

        /// <summary>
        /// Оболочка для OLEDragMode
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027684)]
        VBRUN.OLEDragConstants get_OLEDragMode();
        
        /// <summary>
        /// The VBRUN enum is passed by ref, so a variable is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027684)]
        void set_OLEDragMode(ref VBRUN.OLEDragConstants p0);

        /// <summary>
        /// Оболочка для OLEDropMode
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027683)]
        VBRUN.OLEDropConstants get_OLEDropMode();
        
        /// <summary>
        /// The VBRUN enum is passed by ref, so a variable is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027683)]
        void set_OLEDropMode(ref VBRUN.OLEDropConstants p0);

        /// <summary>
        /// Оболочка для FirstCol
        /// </summary>
        [DispId(1745027682)]
        short FirstCol {
            // FirstCol is a short, whereas CurrentRow is an int.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027682)]
            get;
            // FirstCol is a short, whereas CurrentRow is an int.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027682)]
            set;
        }

        /// <summary>
        /// Оболочка для FirstRow
        /// </summary>
        [DispId(1745027681)]
        short FirstRow {
            // FirstRow is a short, whereas CurrentRow is an int. A row above 32767 cannot be
            // expressed here.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027681)]
            get;
            // FirstRow is a short, whereas CurrentRow is an int. A row above 32767 cannot be
            // expressed here.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027681)]
            set;
        }

        /// <summary>
        /// Оболочка для FixedCols
        /// </summary>
        [DispId(1745027680)]
        short FixedCols {
            // Count of fixed columns, as a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027680)]
            get;
            // Count of fixed columns, as a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027680)]
            set;
        }

        /// <summary>
        /// Оболочка для FixedRows
        /// </summary>
        [DispId(1745027679)]
        short FixedRows {
            // Count of fixed rows, as a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027679)]
            get;
            // Count of fixed rows, as a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027679)]
            set;
        }

        /// <summary>
        /// Оболочка для FocusRect
        /// </summary>
        [DispId(1745027678)]
        scFocusEnum FocusRect {
            // Takes scFocusEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027678)]
            get;
            // Takes scFocusEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027678)]
            set;
        }

        /// <summary>
        /// Оболочка для Font
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1745027677)]
        stdole.StdFont get_Font();
        
        /// <summary>
        /// The StdFont is passed by ref, so a variable is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027677)]
        void set_Font([MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont p0);

        /// <summary>
        /// Оболочка для ForeColorSel
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027676)]
        uint ForeColorSel {
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027676)]
            get;
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027676)]
            set;
        }

        /// <summary>
        /// Оболочка для GridLines
        /// </summary>
        [DispId(1745027675)]
        scCellsEnum GridLines {
            // Uses scCellsEnum, the same enum as ResizeMode, SelectMode and AdjustLast.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027675)]
            get;
            // Uses scCellsEnum, the same enum as ResizeMode, SelectMode and AdjustLast.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027675)]
            set;
        }

        /// <summary>
        /// Оболочка для GridLineWidth
        /// </summary>
        [DispId(1745027674)]
        short GridLineWidth {
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027674)]
            get;
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027674)]
            set;
        }

        /// <summary>
        /// Оболочка для Key
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027673)]
        string get_Key(short Row, short Col);
        
        /// <summary>
        /// Key is a per-cell string separate from Text. SearchCol, SearchRow and ADOUseAsField
        /// choose between the two through scTextOrKey.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027673)]
        void set_Key(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Оболочка для LastCol
        /// </summary>
        [DispId(1745027672)]
        short LastCol {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027672)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027672)]
            set;
        }

        /// <summary>
        /// Оболочка для LastRow
        /// </summary>
        [DispId(1745027671)]
        short LastRow {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027671)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027671)]
            set;
        }

        /// <summary>
        /// Оболочка для MaskColor
        /// </summary>
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027670)]
        uint MaskColor {
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            [DispId(1745027670)]
            get;
            // OLE_COLOR (0x00BBGGRR).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027670)]
            set;
        }

        /// <summary>
        /// Оболочка для ParentCol
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027669)]
        short get_ParentCol(short Row, short Col);

        /// <summary>
        /// Оболочка для ParentRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027668)]
        short get_ParentRow(short Row, short Col);

        /// <summary>
        /// Управляет свойствами Picture
        /// </summary>
        [DispId(1745027667)]
        stdole.StdPicture Picture {
            // Returns the StdPicture as an interface pointer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027667)]
            get;
            // The param attribute marshals the value as an interface pointer, so null sends a null
            // pointer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027667)]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Управляет свойствами PictureMode
        /// </summary>
        [DispId(1745027666)]
        scPictureModeEnum PictureMode {
            // Takes scPictureModeEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027666)]
            get;
            // Takes scPictureModeEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027666)]
            set;
        }

        /// <summary>
        /// Управляет свойствами Redraw
        /// </summary>
        [DispId(1745027665)]
        bool Redraw {
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027665)]
            get;
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027665)]
            set;
        }

        /// <summary>
        /// Управляет свойствами ResizeMode
        /// </summary>
        [DispId(1745027664)]
        scCellsEnum ResizeMode {
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027664)]
            get;
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027664)]
            set;
        }

        /// <summary>
        /// Управляет свойствами ResizingRows
        /// </summary>
        [DispId(1745027663)]
        bool ResizingRows {
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027663)]
            get;
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027663)]
            set;
        }

        /// <summary>
        /// Оболочка для RowBackColor
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027662)]
        void set_RowBackColor(short Row, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для RowForeColor
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027661)]
        void set_RowForeColor(short Row, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для RowHeight
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027660)]
        short get_RowHeight(short Row);
        
        /// <summary>
        /// Height is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027660)]
        void set_RowHeight(short Row, short p1);

        /// <summary>
        /// Оболочка для RowLineColor
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027659)]
        void set_RowLineColor(short Row, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Оболочка для RowMode
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027658)]
        void set_RowMode(short Row, scCellModeEnum p1);

        /// <summary>
        /// Оболочка для RowResize
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027657)]
        bool get_RowResize(short Row);
        
        /// <summary>
        /// Boolean per-row flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027657)]
        void set_RowResize(short Row, bool p1);

        /// <summary>
        /// Оболочка для Rows
        /// </summary>
        [DispId(1745027656)]
        short Rows {
            // Rows is a short, so it cannot exceed 32767 even though CurrentRow and VirtualMax are
            // ints.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027656)]
            get;
            // Rows is a short, so it cannot exceed 32767 even though CurrentRow and VirtualMax are
            // ints.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027656)]
            set;
        }

        /// <summary>
        /// Оболочка для RowSelected
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027655)]
        bool get_RowSelected(short Row);
        
        /// <summary>
        /// Boolean per-row flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027655)]
        void set_RowSelected(short Row, bool p1);

        /// <summary>
        /// Оболочка для RowSpan
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027654)]
        short get_RowSpan(short Row, short Col);
        
        /// <summary>
        /// The span is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027654)]
        void set_RowSpan(short Row, short Col, short p2);

        /// <summary>
        /// Оболочка для RowStyle
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027653)]
        void set_RowStyle(short Row, scCellStyleEnum p1);

        /// <summary>
        /// Оболочка для RowTextAlign
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027652)]
        void set_RowTextAlign(short Row, scAlignTextEnum p1);

        /// <summary>
        /// Оболочка для SelLength
        /// </summary>
        [DispId(1745027651)]
        short SelLength {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027651)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027651)]
            set;
        }

        /// <summary>
        /// Оболочка для SelStart
        /// </summary>
        [DispId(1745027650)]
        short SelStart {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027650)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027650)]
            set;
        }

        /// <summary>
        /// Оболочка для SelText
        /// </summary>
        [DispId(1745027649)]
        string SelText {
            // Returned as a BSTR. Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027649)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027649)]
            set;
        }

        /// <summary>
        /// Оболочка для ScrollBarSize
        /// </summary>
        [DispId(1745027648)]
        short ScrollBarSize {
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027648)]
            get;
            // A short value.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027648)]
            set;
        }

        /// <summary>
        /// Оболочка для ScrollHBar
        /// </summary>
        [DispId(1745027647)]
        scScrollEnum ScrollHBar {
            // Takes scScrollEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027647)]
            get;
            // Takes scScrollEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027647)]
            set;
        }

        /// <summary>
        /// Оболочка для ScrollHEnabled
        /// </summary>
        [DispId(1745027646)]
        bool ScrollHEnabled {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027646)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027646)]
            set;
        }

        /// <summary>
        /// Оболочка для ScrollVBar
        /// </summary>
        [DispId(1745027645)]
        scScrollEnum ScrollVBar {
            // Takes scScrollEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027645)]
            get;
            // Takes scScrollEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027645)]
            set;
        }

        /// <summary>
        /// Оболочка для ScrollVEnabled
        /// </summary>
        [DispId(1745027644)]
        bool ScrollVEnabled {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027644)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027644)]
            set;
        }

        /// <summary>
        /// Оболочка для SelectMode
        /// </summary>
        [DispId(1745027643)]
        scCellsEnum SelectMode {
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027643)]
            get;
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027643)]
            set;
        }

        /// <summary>
        /// Оболочка для ShowSplit
        /// </summary>
        [DispId(1745027642)]
        bool ShowSplit {
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027642)]
            get;
            // Boolean property.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027642)]
            set;
        }

        /// <summary>
        /// Оболочка для SortOrder
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027641)]
        short get_SortOrder(short Col);
        
        /// <summary>
        /// Order value per column, as a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027641)]
        void set_SortOrder(short Col, short p1);

        /// <summary>
        /// Оболочка для SortCriteria
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027640)]
        scOrderEnum get_SortCriteria(short Col);
        
        /// <summary>
        /// Takes scOrderEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027640)]
        void set_SortCriteria(short Col, scOrderEnum p1);

        /// <summary>
        /// Оболочка для SortType
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027639)]
        scTypeColEnum get_SortType(short Col);
        
        /// <summary>
        /// Takes scTypeColEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027639)]
        void set_SortType(short Col, scTypeColEnum p1);

        /// <summary>
        /// Оболочка для SortUseKey
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027638)]
        bool get_SortUseKey(short Col);
        
        /// <summary>
        /// Boolean per-column flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027638)]
        void set_SortUseKey(short Col, bool p1);

        /// <summary>
        /// Оболочка для SplitCols
        /// </summary>
        [DispId(1745027637)]
        short SplitCols {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027637)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027637)]
            set;
        }

        /// <summary>
        /// Оболочка для Text
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027636)]
        string get_Text(short Row, short Col);
        
        /// <summary>
        /// The text travels as a BSTR. The Row and Col shorts cap addressable cells at 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027636)]
        void set_Text(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Оболочка для TextAlignment
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027635)]
        scAlignTextEnum get_TextAlignment(short Row, short Col);
        
        /// <summary>
        /// Takes scAlignTextEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027635)]
        void set_TextAlignment(short Row, short Col, scAlignTextEnum p2);

        /// <summary>
        /// Оболочка для TextMarginLeft
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027634)]
        short get_TextMarginLeft(short Row, short Col);
        
        /// <summary>
        /// Margin is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027634)]
        void set_TextMarginLeft(short Row, short Col, short p2);

        /// <summary>
        /// Оболочка для TextMarginRight
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027633)]
        short get_TextMarginRight(short Row, short Col);
        
        /// <summary>
        /// Margin is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027633)]
        void set_TextMarginRight(short Row, short Col, short p2);

        /// <summary>
        /// Оболочка для VirtualMax
        /// </summary>
        [DispId(1745027632)]
        int VirtualMax {
            // VirtualMax is an int, wider than Rows. Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027632)]
            get;
            // VirtualMax is an int, wider than Rows. Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027632)]
            set;
        }

        /// <summary>
        /// Оболочка для VirtualOffset
        /// </summary>
        [DispId(1745027631)]
        int VirtualOffset {
            // Read-only: there is no setter, so the offset can only be observed.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027631)]
            get;
        }

        /// <summary>
        /// Оболочка для VirtualPageSize
        /// </summary>
        [DispId(1745027630)]
        short VirtualPageSize {
            // The page size is a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027630)]
            get;
            // The page size is a short.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027630)]
            set;
        }

        /// <summary>
        /// Оболочка для UseMask
        /// </summary>
        [DispId(1745027629)]
        scMaskModeEnum UseMask {
            // Takes scMaskModeEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027629)]
            get;
            // Takes scMaskModeEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027629)]
            set;
        }

        /// <summary>
        /// Оболочка для ADODelete
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810071)]
        ADODB.RecordStatusEnum ADODelete(int Row);

        /// <summary>
        /// Оболочка для ADOGetRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810072)]
        ADODB.RecordStatusEnum ADOGetRow(int Row);
        
        /// <summary>
        /// Оболочка для ADOInsert
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810073)]
        ADODB.RecordStatusEnum ADOInsert(int Row);

        /// <summary>
        /// Оболочка для ADORefresh
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810074)]
        void ADORefresh();
        
        /// <summary>
        /// Оболочка для ADOUpdate
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810076)]
        ADODB.RecordStatusEnum ADOUpdate(int Row);

        /// <summary>
        /// Оболочка для AdjustHeight
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="AlsoWidth">Параметр AlsoWidth</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810077)]
        void AdjustHeight(short Row, [Optional] [DefaultParameterValue((short)-32767)] short Col, [Optional] [DefaultParameterValue(false)] bool AlsoWidth);

        /// <summary>
        /// Оболочка для AdjustWidth
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810078)]
        void AdjustWidth(short Col, [Optional] [DefaultParameterValue((short)-32767)] short Row);

        /// <summary>
        /// Оболочка для AutoSizeRows
        /// </summary>
        /// <param name="Lines">Параметр Lines</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810079)]
        void AutoSizeRows(short Lines);

        /// <summary>
        /// Оболочка для CopyCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="ToCol">Параметр ToCol</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810080)]
        void CopyCol(short Col, short ToCol);

        /// <summary>
        /// Оболочка для CopyRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="ToRow">Параметр ToRow</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810081)]
        void CopyRow(short Row, short ToRow);

        /// <summary>
        /// Оболочка для ClearCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="AlsoFixedCells">Параметр AlsoFixedCells</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810082)]
        void ClearCol(short Col, [Optional] bool AlsoFixedCells);

        /// <summary>
        /// Оболочка для ClearRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="AlsoFixedCells">Параметр AlsoFixedCells</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810083)]
        void ClearRow(short Row, [Optional] bool AlsoFixedCells);

        /// <summary>
        /// Оболочка для ColOrder
        /// </summary>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810084)]
        short ColOrder([MarshalAs(UnmanagedType.BStr)] string Index);

        /// <summary>
        /// Оболочка для CurrentPos
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810085)]
        void CurrentPos(int Row, short Col);

        /// <summary>
        /// Оболочка для DeleteCols
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Cols">Параметр Cols</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810086)]
        void DeleteCols(short Col, [Optional] [DefaultParameterValue((short)1)] short Cols);

        /// <summary>
        /// Оболочка для DeleteRows
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Rows">Параметр Rows</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810087)]
        void DeleteRows(short Row, [Optional] [DefaultParameterValue((short)1)] short Rows);

        /// <summary>
        /// Оболочка для DeselectAll
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810088)]
        void DeselectAll();

        /// <summary>
        /// Оболочка для EnterEdit
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810089)]
        void EnterEdit();
        
        /// <summary>
        /// Оболочка для ExitEdit
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810090)]
        void ExitEdit();
        /// <summary>
        /// Оболочка для GetCellAtPos
        /// </summary>
        /// <param name="x">Параметр x</param>
        /// <param name="y">Параметр y</param>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810091)]
        bool GetCellAtPos(short x, short y, ref short Row, ref short Col);
        
        /// <summary>
        /// Оболочка для GetPositionCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="x">Параметр x</param>
        /// <param name="y">Параметр y</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810092)]
        void GetPositionCell(short Row, short Col, ref short x, ref short y);
        
        /// <summary>
        /// Оболочка для GetPictureCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="PictureHdc">Параметр PictureHdc</param>
        /// <param name="dwRop">Параметр dwRop</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810093)]
        void GetPictureCell(short Row, short Col, int PictureHdc, [Optional] [DefaultParameterValue(13369376)] int dwRop);
        
        /// <summary>
        /// Оболочка для GetPictureGrid
        /// </summary>
        /// <param name="x">Параметр x</param>
        /// <param name="y">Параметр y</param>
        /// <param name="Width">Параметр Width</param>
        /// <param name="Height">Параметр Height</param>
        /// <param name="PictureHdc">Параметр PictureHdc</param>
        /// <param name="dwRop">Параметр dwRop</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810094)]
        void GetPictureGrid(short x, short y, short Width, short Height, int PictureHdc, [Optional] [DefaultParameterValue(13369376)] int dwRop);
        
        /// <summary>
        /// Оболочка для GetSizeCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Width">Параметр Width</param>
        /// <param name="Height">Параметр Height</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810095)]
        void GetSizeCell(short Row, short Col, ref short Width, ref short Height);
        
        /// <summary>
        /// Оболочка для HideCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Cols">Параметр Cols</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810096)]
        void HideCol(short Col, [Optional] [DefaultParameterValue((short)1)] short Cols);

        /// <summary>
        /// Оболочка для HideRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Rows">Параметр Rows</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810097)]
        void HideRow(short Row, [Optional] [DefaultParameterValue((short)1)] short Rows);

        /// <summary>
        /// Оболочка для InsertCols
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Cols">Параметр Cols</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810098)]
        void InsertCols(short Col, [Optional] [DefaultParameterValue((short)1)] short Cols);

        /// <summary>
        /// Оболочка для InsertRows
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Rows">Параметр Rows</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810099)]
        void InsertRows(short Row, [Optional] [DefaultParameterValue((short)1)] short Rows);

        /// <summary>
        /// Оболочка для InvertSelect
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810100)]
        short InvertSelect();

        /// <summary>
        /// Оболочка для IsCurrent
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810101)]
        bool IsCurrent(short Row, short Col);

        /// <summary>
        /// Оболочка для IsParent
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="ParentRow">Параметр ParentRow</param>
        /// <param name="ParentCol">Параметр ParentCol</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810102)]
        bool IsParent(short Row, short Col, short ParentRow, short ParentCol);

        /// <summary>
        /// Оболочка для IsEditMode
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810103)]
        bool IsEditMode();

        /// <summary>
        /// Оболочка для IsSizingMode
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810104)]
        bool IsSizingMode();

        /// <summary>
        /// Оболочка для IsVisibleCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810105)]
        bool IsVisibleCell(short Row, short Col);

        /// <summary>
        /// Оболочка для IsVisibleCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810106)]
        bool IsVisibleCol(short Col);

        /// <summary>
        /// Оболочка для IsVisibleRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810107)]
        bool IsVisibleRow(short Row);

        /// <summary>
        /// Оболочка для IsVisibleScrollH
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810108)]
        bool IsVisibleScrollH();

        /// <summary>
        /// Оболочка для IsVisibleScrollV
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810109)]
        bool IsVisibleScrollV();

        /// <summary>
        /// Оболочка для MoveCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="ToCol">Параметр ToCol</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810110)]
        void MoveCol(short Col, short ToCol);

        /// <summary>
        /// Оболочка для MoveRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="ToRow">Параметр ToRow</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810111)]
        void MoveRow(short Row, short ToRow);

        /// <summary>
        /// Оболочка для OLEDrag
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810112)]
        void OLEDrag();

        /// <summary>
        /// Оболочка для Refresh
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-550)]
        void Refresh();

        /// <summary>
        /// Оболочка для RefreshCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810113)]
        void RefreshCell(short Row, short Col);

        /// <summary>
        /// Оболочка для ReOrderCols
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810114)]
        void ReOrderCols();

        /// <summary>
        /// Оболочка для ResetGrid
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810115)]
        void ResetGrid();

        /// <summary>
        /// Оболочка для SearchCol
        /// </summary>
        /// <param name="eType">Параметр eType</param>
        /// <param name="Row">Параметр Row</param>
        /// <param name="SearchString">Параметр SearchString</param>
        /// <param name="IdSearch">Параметр IdSearch</param>
        /// <param name="bWord">Параметр bWord</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810116)]
        short SearchCol(scTextOrKey eType, short Row, [MarshalAs(UnmanagedType.BStr)] string SearchString, short IdSearch, [Optional] [DefaultParameterValue(true)] bool bWord);

        /// <summary>
        /// Оболочка для SearchRow
        /// </summary>
        /// <param name="eType">Параметр eType</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="SearchString">Параметр SearchString</param>
        /// <param name="IdSearch">Параметр IdSearch</param>
        /// <param name="bWord">Параметр bWord</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810117)]
        short SearchRow(scTextOrKey eType, short Col, [MarshalAs(UnmanagedType.BStr)] string SearchString, short IdSearch, [Optional] [DefaultParameterValue(true)] bool bWord);

        /// <summary>
        /// Оболочка для SelectCountCol
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810118)]
        short SelectCountCol();

        /// <summary>
        /// Оболочка для SelectCountRow
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810119)]
        short SelectCountRow();

        /// <summary>
        /// Оболочка для SelectItem
        /// </summary>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810120)]
        short SelectItem(short Index);
        
        /// <summary>
        /// Оболочка для SetPictureCell
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        /// <param name="PictureHdc">Параметр PictureHdc</param>
        /// <param name="dwRop">Параметр dwRop</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810121)]
        void SetPictureCell(short Row, short Col, int PictureHdc, [Optional] [DefaultParameterValue(13369376)] int dwRop);

        /// <summary>
        /// Оболочка для ShowCol
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="Cols">Параметр Cols</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810122)]
        void ShowCol(short Col, [Optional] [DefaultParameterValue((short)1)] short Cols);
        
        /// <summary>
        /// Оболочка для ShowRow
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Rows">Параметр Rows</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810123)]
        void ShowRow(short Row, [Optional] [DefaultParameterValue((short)1)] short Rows);

        /// <summary>
        /// Оболочка для ShowAbout
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void ShowAbout();

        /// <summary>
        /// Оболочка для Sort
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810124)]
        void Sort();

        /// <summary>
        /// Оболочка для SwapCols
        /// </summary>
        /// <param name="Col1">Параметр Col1</param>
        /// <param name="Col2">Параметр Col2</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810125)]
        void SwapCols(short Col1, short Col2);

        /// <summary>
        /// Оболочка для SwapRows
        /// </summary>
        /// <param name="Row1">Параметр Row1</param>
        /// <param name="Row2">Параметр Row2</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810126)]
        void SwapRows(short Row1, short Row2);

        /// <summary>
        /// Оболочка для ComboAddItem
        /// </summary>
        /// <param name="Item">Параметр Item</param>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810202)]
        void ComboAddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional] [MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Оболочка для ComboClear
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810203)]
        void ComboClear();

        /// <summary>
        /// Оболочка для ComboItemData
        /// </summary>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027628)]
        int get_ComboItemData(short Index);
        
        /// <summary>
        /// Item data is an int per combo index. Index is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027628)]
        void set_ComboItemData(short Index, int p1);

        /// <summary>
        /// Оболочка для ComboList
        /// </summary>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1745027627)]
        string get_ComboList(short Index);
        
        /// <summary>
        /// The list entry travels as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027627)]
        void set_ComboList(short Index, [MarshalAs(UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Управляет свойствами ComboListCount
        /// </summary>
        [DispId(1745027626)]
        short ComboListCount {
            // Read-only count, with no setter.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027626)]
            get;
        }

        /// <summary>
        /// Управляет свойствами ComboListIndex
        /// </summary>
        [DispId(1745027625)]
        short ComboListIndex {
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027625)]
            get;
            // Marked FNonBrowsable (1024).
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(1024)))]
            [DispId(1745027625)]
            set;
        }

        /// <summary>
        /// Управляет свойствами ComboNewIndex
        /// </summary>
        [DispId(1745027624)]
        short ComboNewIndex {
            // Read-only, with no setter.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027624)]
            get;
        }

        /// <summary>
        /// Оболочка для ComboRemoveItem
        /// </summary>
        /// <param name="Index">Параметр Index</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810204)]
        void ComboRemoveItem(short Index);

        /// <summary>
        /// Управляет свойствами AdjustLast
        /// </summary>
        [DispId(1745027933)]
        scCellsEnum AdjustLast {
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027933)]
            get;
            // Uses scCellsEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027933)]
            set;
        }

        /// <summary>
        /// Управляет свойствами Opacity
        /// </summary>
        [DispId(1745027934)]
        short Opacity {
            // A short value. No range is enforced by this declaration.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027934)]
            get;
            // A short value. No range is enforced by this declaration.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027934)]
            set;
        }

        /// <summary>
        /// Управляет свойствами BoxBorder
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
        [DispId(1745027939)]
        uint get_BoxBorder(short Row, short Col);
        
        /// <summary>
        /// The border is an OLE_COLOR (0x00BBGGRR) per cell.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027939)]
        void set_BoxBorder(short Row, short Col, [ComAliasNameAttribute("stdole.OLE_COLOR")] uint p2);

        /// <summary>
        /// Управляет свойствами CellEnabled
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027938)]
        bool get_CellEnabled(short Row, short Col);
        
        /// <summary>
        /// Boolean per-cell flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027938)]
        void set_CellEnabled(short Row, short Col, bool p2);

        /// <summary>
        /// Управляет свойствами ColEnabled
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027937)]
        void set_ColEnabled(short Col, bool p1);

        /// <summary>
        /// Управляет свойствами RowEnabled
        /// </summary>
        /// <param name="Row">Параметр Row</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027936)]
        void set_RowEnabled(short Row, bool p1);

        /// <summary>
        /// Управляет свойствами ScrollBarStyle
        /// </summary>
        [DispId(1745027935)]
        scScrollBarStyleEnum ScrollBarStyle {
            // Takes scScrollBarStyleEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027935)]
            get;
            // Takes scScrollBarStyleEnum.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027935)]
            set;
        }

        /// <summary>
        /// Оболочка для SpanRows
        /// </summary>
        /// <param name="Col">Параметр Col</param>
        /// <param name="bUseKey">Параметр bUseKey</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810286)]
        void SpanRows(short Col, [In] [Out] [Optional] ref bool bUseKey);

        /// <summary>
        /// Оболочка для GetCellFromXY
        /// </summary>
        /// <param name="x">Параметр x</param>
        /// <param name="y">Параметр y</param>
        /// <param name="Row">Параметр Row</param>
        /// <param name="Col">Параметр Col</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810306)]
        bool GetCellFromXY(short x, short y, ref short Row, ref short Col);
    }
}
