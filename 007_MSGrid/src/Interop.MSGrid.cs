/*
 * Declares the managed view of an OLE grid control: IGridCtrl is the dispatch interface the caller
 * drives, GridEvents is the source interface the control calls back on, and the delegates mirror
 * those events one to one. Grid joins the control interface with GridEvents_Event, so one Grid
 * reference gives both members and events, while CoClass makes new Grid() build a GridClass. Every
 * call travels through IDispatch by the DispId on each member, so those ids, not the C# names,
 * must match the control. The enums give named values for the properties typed by them.
 */
using System;
using System.Runtime.InteropServices;

namespace MSGrid
{

    /// <summary>
    /// Source dispinterface: the control invokes these members by DispId to raise events, so a sink
    /// must answer each id listed here.
    /// </summary>
    [Guid("F4392541-0CFE-101B-B22E-00AA0037B2FC")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface GridEvents
    {
        /// <summary>
        /// Ids 1 and 2 are the grid's own events; they carry no arguments, so any detail a handler
        /// needs must be read back through IGridCtrl.
        /// </summary>
        [DispId(1)]
        void RowColChange();

        [DispId(2)]
        void SelChange();

        /// <summary>
        /// The ids from -600 to -607 are the OLE stock event ids for click, key and mouse events,
        /// so they stay fixed whatever the member names say.
        /// </summary>
        [DispId(-600)]
        void Click();

        [DispId(-601)]
        void DblClick();

        /// <summary>
        /// KeyCode and Shift are passed by reference, so a value the sink writes goes back to the
        /// control within the same call.
        /// </summary>
        [DispId(-602)]
        void KeyDown(ref short KeyCode, ref short Shift);

        /// <summary>
        /// KeyAscii is also by reference, so a character code the sink writes is returned to the
        /// control.
        /// </summary>
        [DispId(-603)]
        void KeyPress(ref short KeyAscii);

        [DispId(-604)]
        void KeyUp(ref short KeyCode, ref short Shift);

        /// <summary>
        /// X and Y are aliased to the stdole pixel coordinate types, so they arrive as pixel
        /// positions.
        /// </summary>
        [DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
    }
}
namespace MSGrid
{

    /// <summary>
    /// Each delegate copies the parameter list of the GridEvents method with the same suffix, which
    /// is how a handler lines up with its event; ComVisible(false) keeps them out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void GridEvents_RowColChangeEventHandler();

    [ComVisible(false)]
    public delegate void GridEvents_SelChangeEventHandler();

    [ComVisible(false)]
    public delegate void GridEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void GridEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void GridEvents_KeyDownEventHandler(ref short KeyCode, ref short Shift);

    [ComVisible(false)]
    public delegate void GridEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void GridEvents_KeyUpEventHandler(ref short KeyCode, ref short Shift);

    [ComVisible(false)]
    public delegate void GridEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void GridEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void GridEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
}
namespace MSGrid
{

    /// <summary>
    /// Although flagged dual, it is declared dispatch-only, so calls go through IDispatch::Invoke
    /// by the DispId on each member rather than by vtable order; members may be reordered, but ids
    /// must not change.
    /// </summary>
    [Guid("F4392540-0CFE-101B-B22E-00AA0037B2FC")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    [ComImport]
    public interface IGridCtrl
    {
        /// <summary>
        /// Negative ids such as -552 here and -550 for Refresh are OLE stock dispatch ids.
        /// </summary>
        [DispId(-552)]
        void AboutBox();

        /// <summary>
        /// Indexed properties appear as get_ and set_ pairs sharing one DispId, with the index as
        /// first argument; being short, no index can exceed 32767.
        /// </summary>
        [DispId(32)]
        int get_ColWidth(short Index);

        [DispId(32)]
        void set_ColWidth(short Index, int p1);

        [DispId(33)]
        short get_ColAlignment(short Index);

        [DispId(33)]
        void set_ColAlignment(short Index, short p1);

        [DispId(34)]
        short get_FixedAlignment(short Index);

        [DispId(34)]
        void set_FixedAlignment(short Index, short p1);

        [DispId(35)]
        int get_RowPos(short Index);

        [DispId(35)]
        void set_RowPos(short Index, int p1);

        [DispId(36)]
        int get_ColPos(short Index);

        [DispId(36)]
        void set_ColPos(short Index, int p1);

        [DispId(37)]
        bool get_RowIsVisible(short Index);

        [DispId(37)]
        void set_RowIsVisible(short Index, bool p1);

        [DispId(38)]
        bool get_ColIsVisible(short Index);

        [DispId(38)]
        void set_ColIsVisible(short Index, bool p1);

        /// <summary>
        /// Index is marshalled as a VARIANT and marked Optional, so a caller may leave it out; Item
        /// is sent as a BSTR.
        /// </summary>
        [DispId(29)]
        short AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Index);

        [DispId(30)]
        short RemoveItem(short RemRow);

        [DispId(-550)]
        void Refresh();

        /// <summary>
        /// DispId 0 is the default member, so _Text is what a late-bound caller reaches when it
        /// uses the grid object as a plain value.
        /// </summary>
        [DispId(0)]
        string _Text { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1)]
        string Text { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(2)]
        string FontName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(3)]
        float FontSize { get; set; }

        [DispId(4)]
        bool FontBold { get; set; }

        [DispId(5)]
        bool FontItalic { get; set; }

        [DispId(6)]
        bool FontStrikethru { get; set; }

        [DispId(7)]
        bool FontUnderline { get; set; }

        /// <summary>
        /// Rows and Cols are short, so neither count can exceed 32767, the same ceiling as every
        /// Index argument.
        /// </summary>
        [DispId(8)]
        short Rows { get; set; }

        [DispId(9)]
        short Cols { get; set; }

        [DispId(10)]
        short FixedRows { get; set; }

        [DispId(11)]
        short FixedCols { get; set; }

        [DispId(12)]
        short Row { get; set; }

        [DispId(13)]
        short Col { get; set; }

        [DispId(14)]
        ScrollbarsConstants ScrollBars { get; set; }

        [DispId(15)]
        bool CellSelected { get; set; }

        [DispId(16)]
        string Clip { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(17)]
        short SelStartRow { get; set; }

        [DispId(18)]
        short SelEndRow { get; set; }

        [DispId(19)]
        short SelStartCol { get; set; }

        [DispId(20)]
        short SelEndCol { get; set; }

        [DispId(21)]
        stdole.IPictureDisp Picture { get; set; }

        [DispId(22)]
        bool GridLines { get; set; }

        [DispId(23)]
        short TopRow { get; set; }

        [DispId(24)]
        short LeftCol { get; set; }

        [DispId(25)]
        bool HighLight { get; set; }

        [DispId(26)]
        short GridLineWidth { get; set; }

        /// <summary>
        /// OLE colors are unsigned 32-bit values, hence uint rather than int.
        /// </summary>
        [DispId(-501)]
        uint BackColor { get; set; }

        [DispId(-513)]
        uint ForeColor { get; set; }

        [DispId(-514)]
        bool Enabled { get; set; }

        [DispId(-515)]
        int hWnd { get; set; }

        [DispId(-512)]
        stdole.IFontDisp Font { get; set; }

        [DispId(27)]
        FillStyleConstants FillStyle { get; set; }

        [DispId(28)]
        BorderStyleConstants BorderStyle { get; set; }

        [DispId(39)]
        MousePointerConstants MousePointer { get; set; }

        [DispId(40)]
        stdole.IPictureDisp MouseIcon { get; set; }

        int get_RowHeight(short Index);

        void set_RowHeight(short Index, int p1);
    }

    /// <summary>
    /// The coclass interface: it carries the default interface's id, and new on it creates a
    /// GridClass.
    /// </summary>
    [Guid("F4392540-0CFE-101B-B22E-00AA0037B2FC")]
    [CoClass(typeof(GridClass))]
    [ComImport]
    public interface Grid : IGridCtrl, GridEvents_Event
    {
    }

    /// <summary>
    /// Empty: the provider's add_ and remove_ methods stand for its events.
    /// </summary>
    [ComEventInterface(typeof(GridEvents), typeof(GridEvents_EventProvider))]
    public interface GridEvents_Event
    {
    }
}
namespace MSGrid
{

    /// <summary>
    /// The Guid ties this enum to its type library entry; the ScrollBars property reads and writes
    /// it.
    /// </summary>
    [Guid("27A57E80-771A-101B-B22E-00AA0037B2FC")]
    public enum ScrollbarsConstants
    {
        grdNone = 0,
        grdHorizontal = 1,
        grdVertical = 2,
        /// <summary>
        /// grdBoth equals grdHorizontal | grdVertical, since 1 | 2 = 3, so each value can be tested
        /// as a pair of bit flags.
        /// </summary>
        grdBoth = 3
    }

    /// <summary>
    /// Values for the MousePointer property; 0 to 15 run in sequence, and grdCustom stands apart at
    /// 99.
    /// </summary>
    public enum MousePointerConstants
    {
        grdDefault = 0,
        grdArrow = 1,
        grdCross = 2,
        grdIBeam = 3,
        grdIcon = 4,
        grdSize = 5,
        grdSizeNESW = 6,
        grdSizeNS = 7,
        grdSizeNWSE = 8,
        grdSizeEW = 9,
        grdUpArrow = 10,
        grdHourglass = 11,
        grdNoDrop = 12,
        grdArrowHourglass = 13,
        grdArrowQuestion = 14,
        grdSizeAll = 15,
        grdCustom = 99
    }
}
