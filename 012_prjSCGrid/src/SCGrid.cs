namespace prjSCGrid
{
    /// <summary>Supports access to a Class defined in a Type Library</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("05FBB85B-9081-45e9-9FFB-FB1E7F697D34")]
    public interface SCGrid
    {
        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027735)]
        string ADOConnection
        {
            // The interface is ComImport with no InterfaceType attribute, so it binds as a dual
            // interface. Each member's place in the declaration fixes its vtable slot after the
            // IDispatch slots. Inserting, removing or reordering any member, accessors included,
            // sends early-bound calls to the wrong slot. The Guid above must equal the control's
            // interface ID, or the cast from the control object fails. This getter receives a
            // BSTR, which the marshaler copies into a new managed string and then frees.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027735)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [return: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;

            // A null string passes as a null BSTR. Both accessors repeat the property's DispId
            // because late-bound callers reach get and put through that one ID. Changing the ID on
            // only one accessor splits the property for IDispatch callers.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027735)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.BStr)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027734)]
        object ADOFilter
        {
            // ADOFilter marshals as a VARIANT (UnmanagedType.Struct). The getter therefore returns
            // a boxed value whose CLR type depends on the VARIANT type stored: a string for
            // VT_BSTR, an int for VT_I4, null for VT_EMPTY. Check the runtime type before casting.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027734)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [return: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;

            // Any value the marshaler can turn into a VARIANT is accepted. A string goes as
            // VT_BSTR, an int as VT_I4, and null as VT_EMPTY. The In attribute makes the value
            // one-way, so changes the control makes to it are not copied back.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027734)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.Struct)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.CompilerServices.IndexerName("ADOUseAsField")]
        [System.Runtime.InteropServices.DispIdAttribute(1745027733)]
        short this[prjSCGrid.scTextOrKey eType, short Col]
        {
            // IndexerName publishes this C# indexer under the name ADOUseAsField. C# code writes
            // grid[eType, col], while late-bound callers use ADOUseAsField(eType, Col) through the
            // shared DispId. C# requires every indexer in one type to share a single name, so any
            // further indexer declared here would also be ADOUseAsField and would need a different
            // parameter list.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027733)]
            get;

            // The setter takes the same two indexes as the getter, plus a short value. An integer
            // cast to scTextOrKey compiles even if it matches no defined member, and it reaches
            // the control unchanged.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027733)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027732)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ADOSource(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027732)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
        void set_ADOSource(short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        [System.Runtime.InteropServices.DispIdAttribute(-501)]
        uint BackColor
        {
            // -501 is the standard OLE DispId for a control's background colour, so hosts treat
            // this as the stock BackColor property. FUiDefault marks it as the member a user
            // interface shows first for the control.
            [System.Runtime.InteropServices.
            DispIdAttribute(-501)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FUiDefault)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            // OLE_COLOR is carried as a uint. For an RGB colour the low three bytes are red, green
            // and blue, starting from the least significant byte. So 0x0000FF (255) is pure red
            // and 0xFF0000 (16711680) is pure blue. A high byte of 0x80 selects a system colour
            // index instead; 0x80000005 is the system window colour. A uint keeps such values
            // positive. ColorTranslator.ToOle returns an int, so convert its result with
            // unchecked((uint)value).
            [System.Runtime.InteropServices.
            DispIdAttribute(-501)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FUiDefault)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027731)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColorSel
        {
            // BackColorSel uses the same OLE_COLOR encoding as BackColor. It has an ordinary
            // DispId, so hosts see it only as a custom property, not a stock one.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027731)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            // The same byte layout as BackColor applies here. A system colour index such as
            // 0x80000005 is as valid as an RGB value, because the whole uint range passes through.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027731)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(-504)]
        prjSCGrid.scBorderStyleEnum BorderStyle
        {
            // -504 is the standard OLE DispId for BorderStyle. The scBorderStyleEnum value crosses
            // as a 32-bit integer.
            [System.Runtime.InteropServices.
            DispIdAttribute(-504)]
            get;

            // C# allows any integer to be cast to scBorderStyleEnum. Interop does not check the
            // value against the enum's members, so an undefined value reaches the control as it
            // is.
            [System.Runtime.InteropServices.
            DispIdAttribute(-504)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027730)]
        bool get_ButtonPressed(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027730)]
        void set_ButtonPressed(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027729)]
        bool CaptionEnabled
        {
            // On a COM interface, bool marshals as VARIANT_BOOL by default. True crosses as -1 and
            // false as 0, never the CLR's one-byte layout. This holds for every bool property and
            // parameter in this interface.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027729)]
            get;

            // The setter converts the managed bool to VARIANT_BOOL in the same way. Any nonzero
            // value read back from the control arrives as true.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027729)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027728)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_CellBackColor(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027728)]
        void set_CellBackColor(short Row, short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027727)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_CellForeColor(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027727)]
        void set_CellForeColor(short Row, short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027726)]
        bool get_CellFontBold(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027726)]
        void set_CellFontBold(short Row, short Col, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027725)]
        bool get_CellFontItalic(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027725)]
        void set_CellFontItalic(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027724)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CellFontName(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027724)]
        void set_CellFontName(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027723)]
        bool get_CellFontUnderline(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027723)]
        void set_CellFontUnderline(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027722)]
        short get_CellFontSize(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027722)]
        void set_CellFontSize(short Row, short Col, short p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027721)]
        bool get_CellFontStrikeThrough(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027721)]
        void set_CellFontStrikeThrough(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027720)]
        prjSCGrid.scCellModeEnum get_CellMode(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027720)]
        void set_CellMode(short Row, short Col, prjSCGrid.scCellModeEnum p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027719)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.Interface)]
        stdole.StdPicture get_CellPicture(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027719)]
        void set_CellPicture(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In()] stdole.StdPicture p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027718)]
        prjSCGrid.scAlignPictureEnum get_CellPictureAlignment(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027718)]
        void set_CellPictureAlignment(short Row, short Col, prjSCGrid.scAlignPictureEnum p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027717)]
        void set_CellsBackColor(short Row1, short Col1, short Row2, short Col2, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p4);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027716)]
        void set_CellsFont(short Row1, short Col1, short Row2, short Col2, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In()] stdole.StdFont p4);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027715)]
        void set_CellsForeColor(short Row1, short Col1, short Row2, short Col2, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p4);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027714)]
        prjSCGrid.scCellStyleEnum get_CellStyle(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027714)]
        void set_CellStyle(short Row, short Col, prjSCGrid.scCellStyleEnum p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027713)]
        bool get_CheckEnable(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027713)]
        void set_CheckEnable(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027712)]
        void set_ColBackColor(short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027711)]
        void set_ColForeColor(short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027710)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ColFormat(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027710)]
        void set_ColFormat(short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027709)]
        void set_ColLineColor(short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027708)]
        void set_ColMode(short Col, prjSCGrid.scCellModeEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027707)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ColName(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027707)]
        void set_ColName(short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027706)]
        void set_ColPicture(short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In()] stdole.StdPicture p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027705)]
        void set_ColPictureAlignment(short Col, prjSCGrid.scAlignPictureEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027704)]
        bool get_ColResize(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027704)]
        void set_ColResize(short Col, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027703)]
        short Cols
        {
            // Cols is a short, so this signature cannot state more than 32767 columns. Every Col
            // parameter shares that range, as do CurrentCol, FirstCol, LastCol, FixedCols and
            // SplitCols.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027703)]
            get;

            // A negative or zero count compiles and is passed as is. Interop performs no range
            // check on the short.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027703)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027702)]
        bool get_ColSelected(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027702)]
        void set_ColSelected(short Col, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027701)]
        short get_ColSpan(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027701)]
        void set_ColSpan(short Row, short Col, short p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027700)]
        void set_ColStyle(short Col, prjSCGrid.scCellStyleEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027699)]
        void set_ColTextAlign(short Col, prjSCGrid.scAlignTextEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027698)]
        short get_ColWidth(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027698)]
        void set_ColWidth(short Col, short p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027697)]
        short get_ColWidthPercent(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027697)]
        void set_ColWidthPercent(short Col, short p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027696)]
        prjSCGrid.scAlignTextEnum CommonTextAlign
        {
            // FNonBrowsable hides CommonTextAlign from property browsers, but code can still get
            // and set it. DefaultTextAlign carries the same flag and the same scAlignTextEnum
            // type.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027696)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            // An integer cast to scAlignTextEnum that matches no defined member still compiles and
            // reaches the control.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027696)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027695)]
        short CurrentCol
        {
            // CurrentCol is a short while CurrentRow is an int, so the two halves of the current
            // position use different ranges. FNonBrowsable hides it only from browsers, not from
            // code.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027695)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            // To move row and column in one call, CurrentPos takes the same pair of types: an int
            // row and a short column.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027695)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027694)]
        int CurrentRow
        {
            // CurrentRow is an int. Rows, FirstRow, LastRow and every Row index on the cell
            // members are short. A row above 32767 fits here, in CurrentPos and in the ADO row
            // methods, but not in any short Row parameter. For example, an unchecked cast of 40000
            // to short yields -25536, and a checked cast throws OverflowException.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027694)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            // The setter takes the same int range as the getter. CurrentPos(int Row, short Col)
            // takes this row type together with the short column type, so it can set both in one
            // call.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027694)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027693)]
        int CustomhWnd
        {
            // CustomhWnd is write-only. There is no getter, so reading it from C# does not
            // compile. The handle crosses as a 32-bit int, so an IntPtr handle must be narrowed
            // with ToInt32 first. In a 64-bit process, ToInt32 throws OverflowException when the
            // value does not fit in 32 bits.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027693)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027692)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("msdatasrc.DataMember")]
        string get_DataMember();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027692)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        void set_DataMember([System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.ComAliasNameAttribute("msdatasrc.DataMember")] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref string p0);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027691)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.Interface)]
        msdatasrc.DataSource get_DataSource();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027691)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(
            System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        void set_DataSource([System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref msdatasrc.DataSource p0);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027690)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint DefaultBkColor
        {
            // DefaultBkColor uses the OLE_COLOR encoding described for BackColor, including system
            // colour indexes with a high byte of 0x80.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027690)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027690)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027689)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint DefaultForeColor
        {
            // DefaultForeColor uses the same uint OLE_COLOR layout, with red in the lowest byte.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027689)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027689)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027688)]
        short DefaultHeight
        {
            // DefaultHeight is a short. The interface states no unit, so compare it with
            // get_RowHeight, which uses the same short type, before mixing values from elsewhere.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027688)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027688)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027687)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint DefaultLineColor
        {
            // DefaultLineColor is also an OLE_COLOR. set_ColLineColor and set_RowLineColor take
            // the same type per column and per row.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027687)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027687)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027686)]
        prjSCGrid.scAlignTextEnum DefaultTextAlign
        {
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027686)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027686)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027685)]
        short DefaultWidth
        {
            // DefaultWidth is a short like get_ColWidth. get_ColWidthPercent is a separate member,
            // also a short.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027685)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027685)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027684)]
        VBRUN.OLEDragConstants get_OLEDragMode();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027684)]
        void set_OLEDragMode([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref VBRUN.OLEDragConstants p0);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027683)]
        VBRUN.OLEDropConstants get_OLEDropMode();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027683)]
        void set_OLEDropMode([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref VBRUN.OLEDropConstants p0);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027682)]
        short FirstCol
        {
            // FirstCol is FNonBrowsable and has both a getter and a setter, so code can assign it
            // as well as read it.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027682)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027682)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027681)]
        short FirstRow
        {
            // FirstRow is a short even though CurrentRow is an int, so it stays within
            // -32768..32767.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027681)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027681)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027680)]
        short FixedCols
        {
            // FixedCols is a short and is browsable, unlike FirstCol and LastCol.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027680)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027680)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027679)]
        short FixedRows
        {
            // FixedRows is a short, and ClearRow and ClearCol take a separate AlsoFixedCells flag.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027679)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027679)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027678)]
        prjSCGrid.scFocusEnum FocusRect
        {
            // FocusRect takes scFocusEnum as a 32-bit integer. Undefined values are not filtered
            // by interop.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027678)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027678)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027677)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.Interface)]
        stdole.StdFont get_Font();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027677)]
        void set_Font([System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref stdole.StdFont p0);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027676)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColorSel
        {
            // ForeColorSel pairs with BackColorSel and uses the same encoding. 0x000000 (0) is
            // black and 0xFFFFFF (16777215) is white.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027676)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027676)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027675)]
        prjSCGrid.scCellsEnum GridLines
        {
            // GridLines, ResizeMode, SelectMode and AdjustLast all use scCellsEnum. A value valid
            // for one property's type is valid for the others at compile time. The shown code does
            // not say that it has the same effect on each.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027675)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027675)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027674)]
        short GridLineWidth
        {
            // GridLineWidth is a short. Negative values compile and cross unchanged.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027674)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027674)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027673)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_Key(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027673)]
        void set_Key(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027672)]
        short LastCol
        {
            // LastCol has a setter as well as a getter, so it is writable from code and not only
            // reported. It is FNonBrowsable.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027672)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027672)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027671)]
        short LastRow
        {
            // LastRow is a short, unlike CurrentRow. FNonBrowsable hides it from browsers only.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027671)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027671)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027670)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint MaskColor
        {
            // MaskColor is an OLE_COLOR and is separate from UseMask, whose scMaskModeEnum type is
            // set independently.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027670)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027670)]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027669)]
        short get_ParentCol(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027668)]
        short get_ParentRow(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027667)]
        stdole.StdPicture Picture
        {
            // The getter wraps the returned picture in a runtime callable wrapper. The wrapper
            // holds a COM reference until it is garbage-collected or released with
            // Marshal.ReleaseComObject. A null interface pointer comes back as null.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027667)]
            [return: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;

            // Null sends a null interface pointer. A System.Drawing image is not a StdPicture and
            // must be converted before it can be assigned.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027667)]
            [param: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.Interface)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027666)]
        prjSCGrid.scPictureModeEnum PictureMode
        {
            // PictureMode is an scPictureModeEnum, separate from the Picture object it sits
            // beside.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027666)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027666)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027665)]
        bool Redraw
        {
            // Redraw is a bool marshaled as VARIANT_BOOL, so true crosses as -1.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027665)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027665)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027664)]
        prjSCGrid.scCellsEnum ResizeMode
        {
            // ResizeMode is separate from ResizingRows and from the per-row and per-column
            // RowResize and ColResize members. All of these can be set independently.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027664)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027664)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027663)]
        bool ResizingRows
        {
            // ResizingRows is a bool marshaled as VARIANT_BOOL, independent of the scCellsEnum
            // value held in ResizeMode.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027663)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027663)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027662)]
        void set_RowBackColor(short Row, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027661)]
        void set_RowForeColor(short Row, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027660)]
        short get_RowHeight(short Row);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027660)]
        void set_RowHeight(short Row, short p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027659)]
        void set_RowLineColor(short Row, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027658)]
        void set_RowMode(short Row, prjSCGrid.scCellModeEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027657)]
        bool get_RowResize(short Row);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027657)]
        void set_RowResize(short Row, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027656)]
        short Rows
        {
            // Rows is a short, capping the row count this signature can state at 32767. That cap
            // holds even though CurrentRow, CurrentPos and the ADO row methods take an int.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027656)]
            get;

            // A value passed here crosses unchecked. Any row number later handed to a short Row
            // parameter must also fit in -32768..32767.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027656)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027655)]
        bool get_RowSelected(short Row);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027655)]
        void set_RowSelected(short Row, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027654)]
        short get_RowSpan(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027654)]
        void set_RowSpan(short Row, short Col, short p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027653)]
        void set_RowStyle(short Row, prjSCGrid.scCellStyleEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027652)]
        void set_RowTextAlign(short Row, prjSCGrid.scAlignTextEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027651)]
        short SelLength
        {
            // SelLength, SelStart and SelText are all FNonBrowsable. The length and start are
            // shorts, so a selection offset or length above 32767 cannot be expressed.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027651)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027651)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027650)]
        short SelStart
        {
            // SelStart is a short like SelLength. Values are passed unchecked, so a start plus a
            // length that exceeds the text length is not caught by interop.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027650)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027650)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027649)]
        string SelText
        {
            // SelText is returned as a BSTR copied into a new managed string on each call, so two
            // reads give two separate string objects. FNonBrowsable keeps it out of browsers only.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027649)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [return: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;

            // The string is one-way because of the In attribute. A null value crosses as a null
            // BSTR.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027649)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.MarshalAs(
                System.Runtime.InteropServices.UnmanagedType.BStr)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027648)]
        short ScrollBarSize
        {
            // ScrollBarSize is a short. The interface states no unit or range, and negative values
            // are passed unchecked.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027648)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027648)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027647)]
        prjSCGrid.scScrollEnum ScrollHBar
        {
            // ScrollHBar (scScrollEnum) and ScrollHEnabled (bool) are separate properties with
            // separate DispIds. Setting one does not write the other through this interface. The
            // vertical pair follows the same pattern.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027647)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027647)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027646)]
        bool ScrollHEnabled
        {
            // ScrollHEnabled is FNonBrowsable, while ScrollHBar is browsable. Property browsers
            // show only the enum.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027646)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027646)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027645)]
        prjSCGrid.scScrollEnum ScrollVBar
        {
            // ScrollVBar mirrors ScrollHBar, with its own DispId and the same scScrollEnum type.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027645)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027645)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027644)]
        bool ScrollVEnabled
        {
            // ScrollVEnabled is FNonBrowsable like its horizontal counterpart.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027644)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027644)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027643)]
        prjSCGrid.scCellsEnum SelectMode
        {
            // SelectMode shares scCellsEnum with GridLines and ResizeMode. Its setter passes the
            // raw integer value of the enum.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027643)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027643)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027642)]
        bool ShowSplit
        {
            // ShowSplit is a bool, kept separate from the short count in SplitCols.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027642)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027642)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027641)]
        short get_SortOrder(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027641)]
        void set_SortOrder(short Col, short p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027640)]
        prjSCGrid.scOrderEnum get_SortCriteria(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027640)]
        void set_SortCriteria(short Col, prjSCGrid.scOrderEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027639)]
        prjSCGrid.scTypeColEnum get_SortType(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027639)]
        void set_SortType(short Col, prjSCGrid.scTypeColEnum p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027638)]
        bool get_SortUseKey(short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027638)]
        void set_SortUseKey(short Col, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027637)]
        short SplitCols
        {
            // SplitCols is FNonBrowsable and a short, in the same range as the other column
            // members.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027637)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027637)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027636)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_Text(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027636)]
        void set_Text(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027635)]
        prjSCGrid.scAlignTextEnum get_TextAlignment(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027635)]
        void set_TextAlignment(short Row, short Col, prjSCGrid.scAlignTextEnum p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027634)]
        short get_TextMarginLeft(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027634)]
        void set_TextMarginLeft(short Row, short Col, short p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027633)]
        short get_TextMarginRight(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027633)]
        void set_TextMarginRight(short Row, short Col, short p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027632)]
        int VirtualMax
        {
            // VirtualMax is an int while VirtualPageSize is a short, so the maximum can go past
            // 32767 but the page size cannot. FNonBrowsable only keeps it out of property
            // browsers; code can still get and set it.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027632)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            // The setter takes an int, so it accepts values above the short limit that applies to
            // Rows.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027632)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027631)]
        int VirtualOffset
        {
            // VirtualOffset has only a getter. Managed code can read it but never assign it, and
            // any change to it comes from the control side. It is an int like VirtualMax, so it is
            // not limited to the short range of the Row parameters.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027631)]
            get;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027630)]
        short VirtualPageSize
        {
            // VirtualPageSize is a short, so a page larger than 32767 cannot be expressed. A
            // negative value still compiles and crosses unchecked by interop.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027630)]
            get;

            // The setter takes a short. Values outside the range the control expects are not
            // rejected by interop.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027630)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027629)]
        prjSCGrid.scMaskModeEnum UseMask
        {
            // UseMask takes scMaskModeEnum. Its raw integer value crosses unchecked, like every
            // enum in this interface.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027629)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027629)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810071)]
        ADODB.RecordStatusEnum ADODelete(int Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810072)]
        ADODB.RecordStatusEnum ADOGetRow(int Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810073)]
        ADODB.RecordStatusEnum ADOInsert(int Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810074)]
        void ADORefresh();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810076)]
        ADODB.RecordStatusEnum ADOUpdate(int Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810077)]
        void AdjustHeight(short Row, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)-32767)] short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(false)] bool AlsoWidth);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810078)]
        void AdjustWidth(short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)-32767)] short Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810079)]
        void AutoSizeRows(short Lines);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810080)]
        void CopyCol(short Col, short ToCol);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810081)]
        void CopyRow(short Row, short ToRow);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810082)]
        void ClearCol(short Col, [System.Runtime.InteropServices.Optional()] bool AlsoFixedCells);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810083)]
        void ClearRow(short Row, [System.Runtime.InteropServices.Optional()] bool AlsoFixedCells);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810084)]
        short ColOrder([System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string Index);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810085)]
        void CurrentPos(int Row, short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810086)]
        void DeleteCols(short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Cols);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810087)]
        void DeleteRows(short Row, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Rows);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810088)]
        void DeselectAll();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810089)]
        void EnterEdit();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810090)]
        void ExitEdit();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810091)]
        bool GetCellAtPos(short x, short y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Row, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810092)]
        void GetPositionCell(short Row, short Col, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short x, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short y);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810093)]
        void GetPictureCell(short Row, short Col, int PictureHdc, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(13369376)] int dwRop);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810094)]
        void GetPictureGrid(short x, short y, short Width, short Height, int PictureHdc, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(13369376)] int dwRop);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810095)]
        void GetSizeCell(short Row, short Col, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Height);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810096)]
        void HideCol(short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Cols);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810097)]
        void HideRow(short Row, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Rows);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810098)]
        void InsertCols(short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Cols);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810099)]
        void InsertRows(short Row, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Rows);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810100)]
        short InvertSelect();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810101)]
        bool IsCurrent(short Row, short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810102)]
        bool IsParent(short Row, short Col, short ParentRow, short ParentCol);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810103)]
        bool IsEditMode();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810104)]
        bool IsSizingMode();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810105)]
        bool IsVisibleCell(short Row, short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810106)]
        bool IsVisibleCol(short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810107)]
        bool IsVisibleRow(short Row);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810108)]
        bool IsVisibleScrollH();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810109)]
        bool IsVisibleScrollV();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810110)]
        void MoveCol(short Col, short ToCol);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810111)]
        void MoveRow(short Row, short ToRow);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810112)]
        void OLEDrag();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        void Refresh();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810113)]
        void RefreshCell(short Row, short Col);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810114)]
        void ReOrderCols();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810115)]
        void ResetGrid();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810116)]
        short SearchCol(prjSCGrid.scTextOrKey eType, short Row, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string SearchString, short IdSearch, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] bool bWord);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810117)]
        short SearchRow(prjSCGrid.scTextOrKey eType, short Col, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string SearchString, short IdSearch, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] bool bWord);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810118)]
        short SelectCountCol();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810119)]
        short SelectCountRow();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810120)]
        short SelectItem(short Index);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810121)]
        void SetPictureCell(short Row, short Col, int PictureHdc, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(13369376)] int dwRop);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810122)]
        void ShowCol(short Col, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Cols);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810123)]
        void ShowRow(short Row, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue((short)1)] short Rows);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void ShowAbout();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810124)]
        void Sort();

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810125)]
        void SwapCols(short Col1, short Col2);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810126)]
        void SwapRows(short Row1, short Row2);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810202)]
        void ComboAddItem([System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string Item, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] object Index);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810203)]
        void ComboClear();

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027628)]
        int get_ComboItemData(short Index);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027628)]
        void set_ComboItemData(short Index, int p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027627)]
        [return: System.Runtime.InteropServices.MarshalAs(
            System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ComboList(short Index);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027627)]
        void set_ComboList(short Index, [System.Runtime.InteropServices.MarshalAs(
                    System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027626)]
        short ComboListCount
        {
            // ComboListCount has only a getter. get_ComboList, get_ComboItemData and
            // ComboRemoveItem take a short Index, so at most 32767 distinct non-negative indexes
            // can be addressed.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027626)]
            get;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027625)]
        short ComboListIndex
        {
            // ComboListIndex is readable and writable but FNonBrowsable. It is a short like every
            // other combo index.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027625)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027625)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(
                System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027624)]
        short ComboNewIndex
        {
            // ComboNewIndex has only a getter, so code can read it after ComboAddItem but never
            // assign it.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027624)]
            get;
        }

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810204)]
        void ComboRemoveItem(short Index);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027933)]
        prjSCGrid.scCellsEnum AdjustLast
        {
            // DispId numbers do not follow declaration order here. AdjustLast jumps to a higher
            // number after the combo members. The vtable slot comes from where a member is
            // declared, and the DispId only steers late-bound calls, so keep both the position and
            // the number as they stand. scCellsEnum is the same type used by GridLines, ResizeMode
            // and SelectMode.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027933)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027933)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027934)]
        short Opacity
        {
            // Opacity is a short. No range is stated by the interface, and values outside whatever
            // the control uses are not rejected by interop.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027934)]
            get;

            // The setter takes the short one-way because of the In attribute.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027934)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027939)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_BoxBorder(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027939)]
        void set_BoxBorder(short Row, short Col, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [System.Runtime.InteropServices.In()] uint p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027938)]
        bool get_CellEnabled(short Row, short Col);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027938)]
        void set_CellEnabled(short Row, short Col, bool p2);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027937)]
        void set_ColEnabled(short Col, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027936)]
        void set_RowEnabled(short Row, bool p1);

        /// <summary>Provides access to the COM definition of a member</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027935)]
        prjSCGrid.scScrollBarStyleEnum ScrollBarStyle
        {
            // ScrollBarStyle uses its own scScrollBarStyleEnum, distinct from the scScrollEnum
            // used by ScrollHBar and ScrollVBar.
            [System.Runtime.InteropServices.
            DispIdAttribute(1745027935)]
            get;

            [System.Runtime.InteropServices.
            DispIdAttribute(1745027935)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810286)]
        void SpanRows(short Col, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.Optional()] ref bool bUseKey);

        /// <summary>Provides access to the COM definition of a method</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610810306)]
        bool GetCellFromXY(short x, short y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Row, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Col);
    }
}
