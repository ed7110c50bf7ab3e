/*
 * Declares a COM interface for managed callers. A native object implements it, and calls reach
 * that object through a runtime-callable wrapper; no member has a managed body. With no
 * InterfaceType attribute the interface defaults to dual, so early-bound calls use vtable slot
 * order and late-bound calls use the DispIds, and a property's getter and setter share one DispId.
 * Properties that take arguments cannot be C# properties, so they appear as get_/set_ method
 * pairs, and the setter takes the new value as its last argument. Most members address cells by
 * 16-bit row and column values, and several parameter and return types come from VBRUN, ADODB,
 * stdole and msdatasrc.
 */
using VBRUN;
using ADODB;
using stdole;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace prjSCGrid
{
    /// <summary>
    /// The runtime finds this interface on a COM object by calling QueryInterface with this GUID;
    /// casting a wrapper whose object does not return it throws InvalidCastException. TypeLibType
    /// 0x10 is the hidden flag, so object browsers leave the interface out but code can still call
    /// it. Members must stay in declaration order, because for early-bound calls each member's
    /// position is its vtable slot.
    /// </summary>
    [ComImport]
    [Guid("2BB617BA-CD6F-4991-BC97-E3013157C26B")]
    [TypeLibType((short)0x10)]
    public interface SCGrid___v0
    {
        /// <summary>
        /// The runtime treats a method named _VtblGap as a placeholder: the number after the last
        /// underscore, 482, is the count of vtable slots skipped before the next member.
        /// ADOConnection's getter therefore lands at the slot the native object uses. Inserting,
        /// removing or reordering any member below moves every later slot and breaks early-bound
        /// calls, even though late-bound calls by DispId would still work.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();
        /// <summary>
        /// Both accessors carry TypeLibFunc 0x400, the non-browsable flag, so property browsers
        /// hide the property while code can still read and write it. The string crosses the
        /// boundary as a BSTR in both directions, and a null managed string marshals as a null
        /// BSTR.
        /// </summary>
        [DispId(1745027735)]
        string ADOConnection
        {
            // InternalCall here means the method has no IL body, so the runtime sends each call
            // through the COM wrapper to the native implementation.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027735)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027735)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [param: In]
            set;
        }
        /// <summary>
        /// Struct marshaling carries the value as a VARIANT, so the setter takes any object the
        /// marshaler can convert. For example, a boxed int becomes VT_I4 and a string becomes
        /// VT_BSTR. The getter returns the VARIANT unboxed as a managed object, and an empty
        /// VARIANT comes back as null.
        /// </summary>
        [DispId(1745027734)]
        object ADOFilter
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027734)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027734)]
            [param: MarshalAs(UnmanagedType.Struct)]
            [param: In]
            set;
        }
        /// <summary>
        /// IndexerName gives this two-argument indexer the metadata name ADOUseAsField in place of
        /// Item, and the shared DispId binds it. C# callers write grid[eType, col]; for example,
        /// grid[eType, 3] = 1 calls the setter with Col 3 and value 1. Both arguments are passed in
        /// only.
        /// </summary>
        [IndexerName("ADOUseAsField")]
        [DispId(1745027733)]
        short this[[In] scTextOrKey eType, [In] short Col] { [MethodImpl(MethodImplOptions.InternalCall)][DispId(1745027733)] get; [MethodImpl(MethodImplOptions.InternalCall)][DispId(1745027733)][param: In] set; }
        /// <summary>
        /// This getter and the setter below form one parameterized property with a single DispId.
        /// C# reaches it only through these methods, not through property syntax.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x400)]
        [DispId(1745027732)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ADOSource([In] short Col);
        /// <summary>
        /// The new value p1 comes after the column index, following the COM property-put rule.
        /// set_ADOSource(2, s) is the C# form of the VB assignment ADOSource(2) = s.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x400)]
        [DispId(1745027732)]
        void set_ADOSource([In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p1);
        /// <summary>
        /// DispId -501 is the standard BackColor DispId, so containers and property pages can find
        /// this property without knowing the interface. TypeLibFunc 0x200 marks it as the default
        /// user-interface member. As uint, OLE_COLOR values with the top bit set stay positive,
        /// where a signed int would read them as negative.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x200)]
            [DispId(-501)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x200)]
            [DispId(-501)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Unlike BackColor this property has a custom DispId and no TypeLibFunc flags, so it is
        /// browsable. It shares the uint OLE_COLOR convention.
        /// </summary>
        [DispId(1745027731)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColorSel
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027731)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027731)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// DispId -504 is the standard BorderStyle DispId, so the container's stock property
        /// handling can address it. The value type is an enum declared elsewhere in the assembly.
        /// </summary>
        [DispId(-504)]
        scBorderStyleEnum BorderStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(-504)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(-504)]
            [param: In]
            set;
        }
        /// <summary>
        /// Row and Col are short, which limits them to -32768 through 32767. A C# int variable
        /// needs an explicit cast here, and the cast wraps in an unchecked context instead of
        /// failing.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027730)]
        bool get_ButtonPressed([In] short Row, [In] short Col);
        /// <summary>
        /// The bool crosses the boundary as a VARIANT_BOOL by default on an automation-compatible
        /// interface: true becomes -1 and false becomes 0.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027730)]
        void set_ButtonPressed([In] short Row, [In] short Col, [In] bool p2);
        [DispId(1745027729)]
        bool CaptionEnabled
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027729)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027729)]
            [param: In]
            set;
        }
        /// <summary>
        /// Returns the color stored for a single cell as a uint OLE_COLOR. The setter below writes
        /// one cell with the same row and column arguments.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027728)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_CellBackColor([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027728)]
        void set_CellBackColor([In] short Row, [In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027727)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_CellForeColor([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027727)]
        void set_CellForeColor([In] short Row, [In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027726)]
        bool get_CellFontBold([In] short Row, [In] short Col);
        /// <summary>
        /// Unlike the other cell setters, this one takes the value by reference with In and Out, so
        /// the native side receives a pointer. Any value it writes through that pointer is copied
        /// back into the caller's variable. Because the interface is ComImport, C# lets a caller
        /// omit ref and pass a literal, and the compiler then uses a hidden temporary.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027726)]
        void set_CellFontBold([In] short Row, [In] short Col, [In][Out] ref bool p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027725)]
        bool get_CellFontItalic([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027725)]
        void set_CellFontItalic([In] short Row, [In] short Col, [In] bool p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027724)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CellFontName([In] short Row, [In] short Col);
        /// <summary>
        /// The font name is sent as a BSTR; a null string arrives as a null BSTR, not an empty one.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027724)]
        void set_CellFontName([In] short Row, [In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027723)]
        bool get_CellFontUnderline([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027723)]
        void set_CellFontUnderline([In] short Row, [In] short Col, [In] bool p2);
        /// <summary>
        /// The size travels as a short, so fractional point sizes cannot be expressed through this
        /// member.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027722)]
        short get_CellFontSize([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027722)]
        void set_CellFontSize([In] short Row, [In] short Col, [In] short p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027721)]
        bool get_CellFontStrikeThrough([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027721)]
        void set_CellFontStrikeThrough([In] short Row, [In] short Col, [In] bool p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027720)]
        scCellModeEnum get_CellMode([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027720)]
        void set_CellMode([In] short Row, [In] short Col, [In] scCellModeEnum p2);
        /// <summary>
        /// The picture comes back as a COM interface pointer wrapped in a runtime-callable wrapper.
        /// A null pointer becomes null.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027719)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_CellPicture([In] short Row, [In] short Col);
        /// <summary>
        /// The picture is passed as an interface pointer; passing null sends a null pointer to the
        /// native side.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027719)]
        void set_CellPicture([In] short Row, [In] short Col, [MarshalAs(UnmanagedType.Interface)][In] StdPicture p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027718)]
        scAlignPictureEnum get_CellPictureAlignment([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027718)]
        void set_CellPictureAlignment([In] short Row, [In] short Col, [In] scAlignPictureEnum p2);
        /// <summary>
        /// This setter is write-only and addresses a block of cells with two corner coordinates.
        /// For example, set_CellsBackColor(1, 1, 3, 2, c) passes Row1 1, Col1 1, Row2 3, Col2 2 and
        /// the color c as p4. The interface declares no getter, so the block's color cannot be read
        /// back through it.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027717)]
        void set_CellsBackColor([In] short Row1, [In] short Col1, [In] short Row2, [In] short Col2, [In][ComAliasName("stdole.OLE_COLOR")] uint p4);
        /// <summary>
        /// The font travels as an interface pointer, and this setter is also write-only. The
        /// arguments follow the same two-corner, value-last order as set_CellsBackColor.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027716)]
        void set_CellsFont([In] short Row1, [In] short Col1, [In] short Row2, [In] short Col2, [MarshalAs(UnmanagedType.Interface)][In] StdFont p4);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027715)]
        void set_CellsForeColor([In] short Row1, [In] short Col1, [In] short Row2, [In] short Col2, [In][ComAliasName("stdole.OLE_COLOR")] uint p4);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027714)]
        scCellStyleEnum get_CellStyle([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027714)]
        void set_CellStyle([In] short Row, [In] short Col, [In] scCellStyleEnum p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027713)]
        bool get_CheckEnable([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027713)]
        void set_CheckEnable([In] short Row, [In] short Col, [In] bool p2);
        /// <summary>
        /// Write-only: the interface declares no get_ColBackColor, so callers must keep their own
        /// copy if they need the value later. set_ColForeColor and set_ColLineColor follow the same
        /// rule.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027712)]
        void set_ColBackColor([In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027711)]
        void set_ColForeColor([In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        /// <summary>
        /// Read and write share DispId 1745027710. The string crosses in both directions as a BSTR.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027710)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColFormat([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027710)]
        void set_ColFormat([In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027709)]
        void set_ColLineColor([In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        /// <summary>
        /// Write-only per column, using the same enum type as the per-cell get_CellMode and
        /// set_CellMode.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027708)]
        void set_ColMode([In] short Col, [In] scCellModeEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027707)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColName([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027707)]
        void set_ColName([In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027706)]
        void set_ColPicture([In] short Col, [MarshalAs(UnmanagedType.Interface)][In] StdPicture p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027705)]
        void set_ColPictureAlignment([In] short Col, [In] scAlignPictureEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027704)]
        bool get_ColResize([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027704)]
        void set_ColResize([In] short Col, [In] bool p1);
        /// <summary>
        /// The count is a short, so it cannot exceed 32767. Every column index parameter in this
        /// interface is a short as well.
        /// </summary>
        [DispId(1745027703)]
        short Cols
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027703)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027703)]
            [param: In]
            set;
        }
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027702)]
        bool get_ColSelected([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027702)]
        void set_ColSelected([In] short Col, [In] bool p1);
        /// <summary>
        /// Returns the column span stored for one cell. The setter below writes it with the value
        /// last.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027701)]
        short get_ColSpan([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027701)]
        void set_ColSpan([In] short Row, [In] short Col, [In] short p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027700)]
        void set_ColStyle([In] short Col, [In] scCellStyleEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027699)]
        void set_ColTextAlign([In] short Col, [In] scAlignTextEnum p1);
        /// <summary>
        /// The width is a short. get_ColWidthPercent below has its own DispId and its own accessor
        /// pair.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027698)]
        short get_ColWidth([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027698)]
        void set_ColWidth([In] short Col, [In] short p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027697)]
        short get_ColWidthPercent([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027697)]
        void set_ColWidthPercent([In] short Col, [In] short p1);
        /// <summary>
        /// Non-browsable like the other 0x400 members, and its value uses the same alignment enum
        /// as set_ColTextAlign.
        /// </summary>
        [DispId(1745027696)]
        scAlignTextEnum CommonTextAlign
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027696)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027696)]
            [param: In]
            set;
        }
        /// <summary>
        /// Non-browsable. The column is a short while CurrentRow below is an int.
        /// </summary>
        [DispId(1745027695)]
        short CurrentCol
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027695)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027695)]
            [param: In]
            set;
        }
        /// <summary>
        /// This row is an int while every cell accessor takes a short row. A row above 32767 fits
        /// here but cannot be passed to get_Text directly: in an unchecked context (short)40000
        /// wraps to -25536.
        /// </summary>
        [DispId(1745027694)]
        int CurrentRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027694)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027694)]
            [param: In]
            set;
        }
        /// <summary>
        /// Write-only with no getter, and the value is a 32-bit int regardless of process bitness.
        /// </summary>
        [DispId(1745027693)]
        int CustomhWnd
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027693)]
            [param: In]
            set;
        }
        /// <summary>
        /// TypeLibFunc 4 is the bindable flag on both accessors, and ComAliasName records that the
        /// string is the msdatasrc DataMember alias.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)4)]
        [DispId(1745027692)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [return: ComAliasName("msdatasrc.DataMember")]
        string get_DataMember();
        /// <summary>
        /// The setter takes the string by reference with In and Out, so plain property-assignment
        /// syntax is not available. C# callers call set_DataMember(ref s), or omit ref because the
        /// interface is ComImport.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)4)]
        [DispId(1745027692)]
        void set_DataMember(
            [MarshalAs(UnmanagedType.BStr)][In][Out][ComAliasName("msdatasrc.DataMember")] ref string p0);
        /// <summary>
        /// The data source returns as an interface pointer from the msdatasrc type library, named
        /// with its full namespace because no using brings it in.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)4)]
        [DispId(1745027691)]
        [return: MarshalAs(UnmanagedType.Interface)]
        msdatasrc.DataSource get_DataSource();
        /// <summary>
        /// Takes the source by reference, so whatever the native side stores through the pointer is
        /// copied back into the caller's variable after the call.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)4)]
        [DispId(1745027691)]
        void set_DataSource(
            [MarshalAs(UnmanagedType.Interface)][In][Out] ref msdatasrc.DataSource p0);
        /// <summary>
        /// Shares the uint OLE_COLOR convention. DefaultForeColor and DefaultLineColor below use
        /// the same shape with their own DispIds.
        /// </summary>
        [DispId(1745027690)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DefaultBkColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027690)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027690)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(1745027689)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DefaultForeColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027689)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027689)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// A short like DefaultWidth below, so values are limited to -32768 through 32767.
        /// </summary>
        [DispId(1745027688)]
        short DefaultHeight
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027688)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027688)]
            [param: In]
            set;
        }
        [DispId(1745027687)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DefaultLineColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027687)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027687)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Non-browsable, and of the same alignment enum as CommonTextAlign.
        /// </summary>
        [DispId(1745027686)]
        scAlignTextEnum DefaultTextAlign
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027686)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027686)]
            [param: In]
            set;
        }
        [DispId(1745027685)]
        short DefaultWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027685)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027685)]
            [param: In]
            set;
        }
        /// <summary>
        /// The drag mode uses the enum from VBRUN. The setter below takes it by reference.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027684)]
        OLEDragConstants get_OLEDragMode();
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027684)]
        void set_OLEDragMode([In][Out] ref OLEDragConstants p0);
        /// <summary>
        /// The drop mode also comes from VBRUN, and its setter also takes the value by reference.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027683)]
        OLEDropConstants get_OLEDropMode();
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027683)]
        void set_OLEDropMode([In][Out] ref OLEDropConstants p0);
        /// <summary>
        /// FirstCol, FirstRow, LastCol and LastRow are all non-browsable shorts that can be both
        /// read and written.
        /// </summary>
        [DispId(1745027682)]
        short FirstCol
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027682)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027682)]
            [param: In]
            set;
        }
        [DispId(1745027681)]
        short FirstRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027681)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027681)]
            [param: In]
            set;
        }
        [DispId(1745027680)]
        short FixedCols
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027680)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027680)]
            [param: In]
            set;
        }
        [DispId(1745027679)]
        short FixedRows
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027679)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027679)]
            [param: In]
            set;
        }
        [DispId(1745027678)]
        scFocusEnum FocusRect
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027678)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027678)]
            [param: In]
            set;
        }
        /// <summary>
        /// Returns the font as a stdole StdFont interface pointer. Because the setter takes a ref
        /// parameter, the pair cannot be expressed as a C# property.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027677)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdFont get_Font();
        /// <summary>
        /// Callers pass the font by reference; any interface pointer the native side writes back
        /// replaces the caller's variable.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027677)]
        void set_Font([MarshalAs(UnmanagedType.Interface)][In][Out] ref StdFont p0);
        [DispId(1745027676)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ForeColorSel
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027676)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027676)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(1745027675)]
        scCellsEnum GridLines
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027675)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027675)]
            [param: In]
            set;
        }
        [DispId(1745027674)]
        short GridLineWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027674)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027674)]
            [param: In]
            set;
        }
        /// <summary>
        /// Each cell's key is a BSTR separate from its text. SearchCol and SearchRow take an
        /// scTextOrKey argument to choose between the two.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027673)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Key([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027673)]
        void set_Key([In] short Row, [In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p2);
        [DispId(1745027672)]
        short LastCol
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027672)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027672)]
            [param: In]
            set;
        }
        [DispId(1745027671)]
        short LastRow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027671)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027671)]
            [param: In]
            set;
        }
        /// <summary>
        /// The color uses the same uint OLE_COLOR convention. UseMask near the end of the interface
        /// is a separate enum property.
        /// </summary>
        [DispId(1745027670)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027670)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027670)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Read-only with no setter, and its DispId differs from get_ParentRow's. Both take the
        /// cell's row and column and return a short.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027669)]
        short get_ParentCol([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027668)]
        short get_ParentRow([In] short Row, [In] short Col);
        /// <summary>
        /// A plain two-accessor property holding a StdPicture interface pointer; assigning null
        /// sends a null pointer.
        /// </summary>
        [DispId(1745027667)]
        StdPicture Picture
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027667)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027667)]
            [param: MarshalAs(UnmanagedType.Interface)]
            [param: In]
            set;
        }
        [DispId(1745027666)]
        scPictureModeEnum PictureMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027666)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027666)]
            [param: In]
            set;
        }
        /// <summary>
        /// A bool property that marshals as VARIANT_BOOL, like every other bool here.
        /// </summary>
        [DispId(1745027665)]
        bool Redraw
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027665)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027665)]
            [param: In]
            set;
        }
        /// <summary>
        /// ResizeMode, GridLines, SelectMode and AdjustLast share the scCellsEnum type.
        /// </summary>
        [DispId(1745027664)]
        scCellsEnum ResizeMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027664)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027664)]
            [param: In]
            set;
        }
        [DispId(1745027663)]
        bool ResizingRows
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027663)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027663)]
            [param: In]
            set;
        }
        /// <summary>
        /// Row-level setters are write-only, mirroring the column-level ones. The row index is a
        /// short, so rows past 32767 cannot be addressed.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027662)]
        void set_RowBackColor([In] short Row, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027661)]
        void set_RowForeColor([In] short Row, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        /// <summary>
        /// The height is a short for both get and set. The same setter shape also carries per-row
        /// color, mode, style and alignment.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027660)]
        short get_RowHeight([In] short Row);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027660)]
        void set_RowHeight([In] short Row, [In] short p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027659)]
        void set_RowLineColor([In] short Row, [In][ComAliasName("stdole.OLE_COLOR")] uint p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027658)]
        void set_RowMode([In] short Row, [In] scCellModeEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027657)]
        bool get_RowResize([In] short Row);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027657)]
        void set_RowResize([In] short Row, [In] bool p1);
        /// <summary>
        /// A short count, limited to 32767, while CurrentRow and VirtualMax are ints.
        /// </summary>
        [DispId(1745027656)]
        short Rows
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027656)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027656)]
            [param: In]
            set;
        }
        /// <summary>
        /// Reads one row's selected flag; writing it goes through set_RowSelected below.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027655)]
        bool get_RowSelected([In] short Row);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027655)]
        void set_RowSelected([In] short Row, [In] bool p1);
        /// <summary>
        /// Like get_ColSpan, it takes a cell position and returns a short; the setter puts the
        /// value last.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027654)]
        short get_RowSpan([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027654)]
        void set_RowSpan([In] short Row, [In] short Col, [In] short p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027653)]
        void set_RowStyle([In] short Row, [In] scCellStyleEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027652)]
        void set_RowTextAlign([In] short Row, [In] scAlignTextEnum p1);
        /// <summary>
        /// SelLength, SelStart and SelText are non-browsable. SelText's string marshals as a BSTR
        /// both ways.
        /// </summary>
        [DispId(1745027651)]
        short SelLength
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027651)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027651)]
            [param: In]
            set;
        }
        [DispId(1745027650)]
        short SelStart
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027650)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027650)]
            [param: In]
            set;
        }
        [DispId(1745027649)]
        string SelText
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027649)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027649)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Scroll bar size is a short. ScrollHBar and ScrollVBar share the scScrollEnum type.
        /// </summary>
        [DispId(1745027648)]
        short ScrollBarSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027648)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027648)]
            [param: In]
            set;
        }
        [DispId(1745027647)]
        scScrollEnum ScrollHBar
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027647)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027647)]
            [param: In]
            set;
        }
        /// <summary>
        /// ScrollHEnabled and ScrollVEnabled are non-browsable bools.
        /// </summary>
        [DispId(1745027646)]
        bool ScrollHEnabled
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027646)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027646)]
            [param: In]
            set;
        }
        [DispId(1745027645)]
        scScrollEnum ScrollVBar
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027645)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027645)]
            [param: In]
            set;
        }
        [DispId(1745027644)]
        bool ScrollVEnabled
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027644)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027644)]
            [param: In]
            set;
        }
        [DispId(1745027643)]
        scCellsEnum SelectMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027643)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027643)]
            [param: In]
            set;
        }
        [DispId(1745027642)]
        bool ShowSplit
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027642)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027642)]
            [param: In]
            set;
        }
        /// <summary>
        /// The sort settings below are all per column: order as a short, criteria, type and a key
        /// flag. Sort() takes no arguments.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027641)]
        short get_SortOrder([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027641)]
        void set_SortOrder([In] short Col, [In] short p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027640)]
        scOrderEnum get_SortCriteria([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027640)]
        void set_SortCriteria([In] short Col, [In] scOrderEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027639)]
        scTypeColEnum get_SortType([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027639)]
        void set_SortType([In] short Col, [In] scTypeColEnum p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027638)]
        bool get_SortUseKey([In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027638)]
        void set_SortUseKey([In] short Col, [In] bool p1);
        [DispId(1745027637)]
        short SplitCols
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027637)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027637)]
            [param: In]
            set;
        }
        /// <summary>
        /// Reads one cell's text as a BSTR; the row and column limits described at
        /// get_ButtonPressed apply here.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027636)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Text([In] short Row, [In] short Col);
        /// <summary>
        /// set_Text(r, c, s) is the C# form of the VB assignment Text(r, c) = s, with the value
        /// last.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027636)]
        void set_Text([In] short Row, [In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027635)]
        scAlignTextEnum get_TextAlignment([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027635)]
        void set_TextAlignment([In] short Row, [In] short Col, [In] scAlignTextEnum p2);
        /// <summary>
        /// The left and right margins are separate per-cell short properties with their own
        /// DispIds.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027634)]
        short get_TextMarginLeft([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027634)]
        void set_TextMarginLeft([In] short Row, [In] short Col, [In] short p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027633)]
        short get_TextMarginRight([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027633)]
        void set_TextMarginRight([In] short Row, [In] short Col, [In] short p2);
        /// <summary>
        /// An int, so it can exceed the 32767 limit of Rows. VirtualOffset below is an int too, but
        /// read-only.
        /// </summary>
        [DispId(1745027632)]
        int VirtualMax
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027632)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027632)]
            [param: In]
            set;
        }
        /// <summary>
        /// No setter is declared, so C# reports assignment as a compile error.
        /// </summary>
        [DispId(1745027631)]
        int VirtualOffset
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027631)]
            get;
        }
        /// <summary>
        /// Readable and writable, but a short while VirtualMax is an int.
        /// </summary>
        [DispId(1745027630)]
        short VirtualPageSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027630)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027630)]
            [param: In]
            set;
        }
        [DispId(1745027629)]
        scMaskModeEnum UseMask
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027629)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027629)]
            [param: In]
            set;
        }
        /// <summary>
        /// The row is an int here, unlike the cell accessors. The result is ADODB's
        /// RecordStatusEnum, a flags enum, so one returned value can hold several bits.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810071)]
        ADODB.RecordStatusEnum ADODelete([In] int Row);
        /// <summary>
        /// Same int row and ADODB status return as ADODelete; ADOInsert and ADOUpdate below share
        /// this shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810072)]
        ADODB.RecordStatusEnum ADOGetRow([In] int Row);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810073)]
        ADODB.RecordStatusEnum ADOInsert([In] int Row);
        /// <summary>
        /// Takes no arguments and returns nothing, so no status comes back the way it does from the
        /// row methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810074)]
        void ADORefresh();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810076)]
        ADODB.RecordStatusEnum ADOUpdate([In] int Row);
        /// <summary>
        /// Col and AlsoWidth are optional, so C# may call AdjustHeight(2), which passes Row 2, Col
        /// -32767 and AlsoWidth false. The default is -32767, not short.MinValue, which is -32768.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810077)]
        void AdjustHeight([In] short Row, [In][Optional][DefaultParameterValue((short)-32767)] short Col, [In][Optional][DefaultParameterValue(false)] bool AlsoWidth);
        /// <summary>
        /// Row is optional with the same -32767 default as AdjustHeight's Col, so AdjustWidth(4)
        /// passes Col 4 and Row -32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810078)]
        void AdjustWidth([In] short Col, [In][Optional][DefaultParameterValue((short)-32767)] short Row);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810079)]
        void AutoSizeRows([In] short Lines);
        /// <summary>
        /// Both indexes are shorts, and the arguments go source first, then target.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810080)]
        void CopyCol([In] short Col, [In] short ToCol);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810081)]
        void CopyRow([In] short Row, [In] short ToRow);
        /// <summary>
        /// AlsoFixedCells is Optional but has no DefaultParameterValue, so C# fills in
        /// default(bool), which is false. ClearRow follows the same rule.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810082)]
        void ClearCol([In] short Col, [In][Optional] bool AlsoFixedCells);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810083)]
        void ClearRow([In] short Row, [In][Optional] bool AlsoFixedCells);
        /// <summary>
        /// Takes a BSTR argument and returns a short. The argument is a string even though it is
        /// named Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810084)]
        short ColOrder([MarshalAs(UnmanagedType.BStr)][In] string Index);
        /// <summary>
        /// Row is an int and Col a short, matching CurrentRow and CurrentCol.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810085)]
        void CurrentPos([In] int Row, [In] short Col);
        /// <summary>
        /// The count defaults to 1, so DeleteCols(5) passes Col 5 and Cols 1. DeleteRows, HideCol,
        /// HideRow, InsertCols, InsertRows, ShowCol and ShowRow have the same default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810086)]
        void DeleteCols([In] short Col, [In][Optional][DefaultParameterValue((short)1)] short Cols);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810087)]
        void DeleteRows([In] short Row, [In][Optional][DefaultParameterValue((short)1)] short Rows);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810088)]
        void DeselectAll();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810089)]
        void EnterEdit();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810090)]
        void ExitEdit();
        /// <summary>
        /// Row and Col are In/Out by reference: their starting values go to the native side, and
        /// whatever it writes comes back in the caller's variables. The bool result is a separate
        /// return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810091)]
        bool GetCellAtPos([In] short x, [In] short y, [In][Out] ref short Row, [In][Out] ref short Col);
        /// <summary>
        /// The coordinates come back through the two by-reference shorts, and the method returns
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810092)]
        void GetPositionCell([In] short Row, [In] short Col, [In][Out] ref short x, [In][Out] ref short y);
        /// <summary>
        /// The device context travels as a 32-bit int. dwRop defaults to 13369376 when omitted, so
        /// GetPictureCell(r, c, hdc) passes that value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810093)]
        void GetPictureCell([In] short Row, [In] short Col, [In] int PictureHdc, [In][Optional][DefaultParameterValue(13369376)] int dwRop);
        /// <summary>
        /// Five positional arguments come before the optional dwRop, which has the same 13369376
        /// default as GetPictureCell.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810094)]
        void GetPictureGrid([In] short x, [In] short y, [In] short Width, [In] short Height, [In] int PictureHdc, [In][Optional][DefaultParameterValue(13369376)] int dwRop);
        /// <summary>
        /// Width and Height are filled through by-reference shorts; the caller must supply
        /// variables or let C# make temporaries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810095)]
        void GetSizeCell([In] short Row, [In] short Col, [In][Out] ref short Width, [In][Out] ref short Height);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810096)]
        void HideCol([In] short Col, [In][Optional][DefaultParameterValue((short)1)] short Cols);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810097)]
        void HideRow([In] short Row, [In][Optional][DefaultParameterValue((short)1)] short Rows);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810098)]
        void InsertCols([In] short Col, [In][Optional][DefaultParameterValue((short)1)] short Cols);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810099)]
        void InsertRows([In] short Row, [In][Optional][DefaultParameterValue((short)1)] short Rows);
        /// <summary>
        /// Returns a short and takes no arguments; SelectCountCol and SelectCountRow below also
        /// return shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810100)]
        short InvertSelect();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810101)]
        bool IsCurrent([In] short Row, [In] short Col);
        /// <summary>
        /// Takes a cell and a candidate parent cell as four shorts and returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810102)]
        bool IsParent([In] short Row, [In] short Col, [In] short ParentRow, [In] short ParentCol);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810103)]
        bool IsEditMode();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810104)]
        bool IsSizingMode();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810105)]
        bool IsVisibleCell([In] short Row, [In] short Col);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810106)]
        bool IsVisibleCol([In] short Col);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810107)]
        bool IsVisibleRow([In] short Row);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810108)]
        bool IsVisibleScrollH();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810109)]
        bool IsVisibleScrollV();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810110)]
        void MoveCol([In] short Col, [In] short ToCol);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810111)]
        void MoveRow([In] short Row, [In] short ToRow);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810112)]
        void OLEDrag();
        /// <summary>
        /// DispId -550 is the standard Refresh DispId, so containers can call it without knowing
        /// this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-550)]
        void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810113)]
        void RefreshCell([In] short Row, [In] short Col);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810114)]
        void ReOrderCols();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810115)]
        void ResetGrid();
        /// <summary>
        /// bWord defaults to true, so SearchCol(t, r, s, id) passes it as true. The scTextOrKey
        /// argument selects what is searched, and SearchRow mirrors this signature with a column.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810116)]
        short SearchCol([In] scTextOrKey eType, [In] short Row, [MarshalAs(UnmanagedType.BStr)][In] string SearchString, [In] short IdSearch, [In][Optional][DefaultParameterValue(true)] bool bWord);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810117)]
        short SearchRow([In] scTextOrKey eType, [In] short Col, [MarshalAs(UnmanagedType.BStr)][In] string SearchString, [In] short IdSearch, [In][Optional][DefaultParameterValue(true)] bool bWord);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810118)]
        short SelectCountCol();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810119)]
        short SelectCountRow();
        /// <summary>
        /// Takes a short index and returns a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810120)]
        short SelectItem([In] short Index);
        /// <summary>
        /// Mirrors GetPictureCell's arguments, including the 13369376 default for dwRop.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810121)]
        void SetPictureCell([In] short Row, [In] short Col, [In] int PictureHdc, [In][Optional][DefaultParameterValue(13369376)] int dwRop);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810122)]
        void ShowCol([In] short Col, [In][Optional][DefaultParameterValue((short)1)] short Cols);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810123)]
        void ShowRow([In] short Row, [In][Optional][DefaultParameterValue((short)1)] short Rows);
        /// <summary>
        /// DispId -552 is the standard AboutBox DispId, which containers use for their About
        /// command.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void ShowAbout();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810124)]
        void Sort();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810125)]
        void SwapCols([In] short Col1, [In] short Col2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810126)]
        void SwapRows([In] short Row1, [In] short Row2);
        /// <summary>
        /// Index is an optional object with no default, so when a C# caller omits it the compiler
        /// passes Type.Missing. The marshaler sends that as a VARIANT marked missing, not as an
        /// empty value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810202)]
        void ComboAddItem([MarshalAs(UnmanagedType.BStr)][In] string Item, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810203)]
        void ComboClear();
        /// <summary>
        /// Item data is an int per list entry; the setter puts the value after the index.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027628)]
        int get_ComboItemData([In] short Index);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027628)]
        void set_ComboItemData([In] short Index, [In] int p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027627)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ComboList([In] short Index);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027627)]
        void set_ComboList([In] short Index, [MarshalAs(UnmanagedType.BStr)][In] string p1);
        /// <summary>
        /// Read-only; ComboNewIndex below is also get-only.
        /// </summary>
        [DispId(1745027626)]
        short ComboListCount
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027626)]
            get;
        }
        /// <summary>
        /// Non-browsable, and it can be both read and written.
        /// </summary>
        [DispId(1745027625)]
        short ComboListIndex
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027625)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)0x400)]
            [DispId(1745027625)]
            [param: In]
            set;
        }
        [DispId(1745027624)]
        short ComboNewIndex
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027624)]
            get;
        }
        /// <summary>
        /// Takes a short list index; it has no optional arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810204)]
        void ComboRemoveItem([In] short Index);
        /// <summary>
        /// AdjustLast and Opacity use a separate, higher DispId range from the earlier properties.
        /// Only the DispId value matters for late-bound calls.
        /// </summary>
        [DispId(1745027933)]
        scCellsEnum AdjustLast
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027933)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027933)]
            [param: In]
            set;
        }
        [DispId(1745027934)]
        short Opacity
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027934)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027934)]
            [param: In]
            set;
        }
        /// <summary>
        /// A per-cell color with the usual uint OLE_COLOR convention, which can be both read and
        /// written.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027939)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BoxBorder([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027939)]
        void set_BoxBorder([In] short Row, [In] short Col, [In][ComAliasName("stdole.OLE_COLOR")] uint p2);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027938)]
        bool get_CellEnabled([In] short Row, [In] short Col);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027938)]
        void set_CellEnabled([In] short Row, [In] short Col, [In] bool p2);
        /// <summary>
        /// Column and row enabled flags are write-only; only the per-cell form above declares a
        /// getter.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027937)]
        void set_ColEnabled([In] short Col, [In] bool p1);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027936)]
        void set_RowEnabled([In] short Row, [In] bool p1);
        /// <summary>
        /// Readable and writable, using its own scroll bar style enum.
        /// </summary>
        [DispId(1745027935)]
        scScrollBarStyleEnum ScrollBarStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027935)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027935)]
            [param: In]
            set;
        }
        /// <summary>
        /// bUseKey is optional and passed by reference. Since the interface is ComImport, C#
        /// callers may write SpanRows(col) and let the compiler supply a temporary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810286)]
        void SpanRows([In] short Col, [In][Out][Optional] ref bool bUseKey);
        /// <summary>
        /// Has the same signature as GetCellAtPos but its own DispId, so late-bound callers must
        /// use the right member name. Row and Col are written back through by-reference shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610810306)]
        bool GetCellFromXY([In] short x, [In] short y, [In][Out] ref short Row, [In][Out] ref short Col);
    }
}
