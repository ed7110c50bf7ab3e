/*
 * Declares a managed proxy class for a COM grid control, so .NET code can create it with new and
 * call it like an ordinary class. Every member is extern with InternalCall, so the runtime
 * supplies the body and sends each call to the COM object under the member's DispId. Plain
 * properties are C# properties. Properties that take an index are pairs of get_X and set_X methods
 * marked SpecialName; each pair shares one DispId because they are the get and put halves of a
 * single dispatch property. The control raises events through the GridEvents source interface
 * named in ComSourceInterfaces, and the add_ and remove_ methods of GridEvents_EventProvider
 * attach managed handlers to that interface's connection point.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSGrid
{
    /// <summary>
    /// ComImport together with the Guid below makes new GridClass() create the COM object with that
    /// CLSID rather than a managed instance. TypeLibType 38 is FControl (32) + FLicensed (4) +
    /// FCanCreate (2). The ComSourceInterfaces string lists the event interface names, each ended
    /// by a null character, with a second null closing the list.
    /// </summary>
    [ComImport()]
    [Guid("A8C3B720-0B5A-101B-B22E-00AA0037B2FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MSGrid.GridEvents\0\0")]
    [TypeLibType((short)38)]
    public class GridClass : IGridCtrl, Grid, GridEvents_Event
    {
        /// <summary>
        /// DispId -552 is the standard OLE stock DISPID_ABOUTBOX. InternalCall on this and every
        /// other extern member here means the runtime provides the body and forwards the call to
        /// the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// ColWidth takes an index, so C# cannot declare it as a named property; it is split into
        /// get_ and set_ methods that share DispId 32. Index is a short, so only indexes up to
        /// 32767 can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(32)]
        public virtual extern int get_ColWidth(short Index);
        /// <summary>
        /// The new value p1 comes after the index, the argument order a dispatch property put
        /// expects; the width itself is an int, so it is wider than the index.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(32)]
        public virtual extern void set_ColWidth(short Index, int p1);
        /// <summary>
        /// Returns a raw short rather than ColAlignmentConstants, so a caller who wants the enum
        /// must cast the result, and set_ColAlignment takes a short the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(33)]
        public virtual extern short get_ColAlignment(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(33)]
        public virtual extern void set_ColAlignment(short Index, short p1);
        /// <summary>
        /// Also a plain short. FixedAlignmentConstants uses the same numbers as
        /// ColAlignmentConstants, so a value read here means the same thing under either cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(34)]
        public virtual extern short get_FixedAlignment(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(34)]
        public virtual extern void set_FixedAlignment(short Index, short p1);
        /// <summary>
        /// RowPos and ColPos (DispIds 35 and 36) return an int while their index stays a short, so
        /// a position can exceed 32767 even though the index cannot.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(35)]
        public virtual extern int get_RowPos(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(35)]
        public virtual extern void set_RowPos(short Index, int p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(36)]
        public virtual extern int get_ColPos(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(36)]
        public virtual extern void set_ColPos(short Index, int p1);
        /// <summary>
        /// RowIsVisible and ColIsVisible (DispIds 37 and 38) follow the same get_/set_ pair pattern
        /// as ColWidth, with a bool value and a short index.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(37)]
        public virtual extern bool get_RowIsVisible(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(37)]
        public virtual extern void set_RowIsVisible(short Index, bool p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(38)]
        public virtual extern bool get_ColIsVisible(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(38)]
        public virtual extern void set_ColIsVisible(short Index, bool p1);
        /// <summary>
        /// Index is an optional object marshaled as a VARIANT (UnmanagedType.Struct), so it may be
        /// left out or given as any numeric type. Item crosses as a BSTR. Like RemoveItem, the
        /// method hands back the control's short result unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern short AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// RemRow is a plain short, unlike AddItem's VARIANT index, so every call must supply it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern short RemoveItem(short RemRow);
        /// <summary>
        /// DispId -550 is the standard OLE stock DISPID_REFRESH.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-550)]
        public virtual extern void Refresh();
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member a dispatch client reaches without naming a
        /// property. It is a separate string property from Text at DispId 1.
        /// </summary>
        [DispId(0)]
        public virtual extern string _Text { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(1)]
        public virtual extern string Text { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// FontName through FontUnderline (DispIds 2 to 7) each read or set one font attribute,
        /// next to the whole-object Font property at the stock DispId -512.
        /// </summary>
        [DispId(2)]
        public virtual extern string FontName { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        public virtual extern float FontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(4)]
        public virtual extern bool FontBold { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        public virtual extern bool FontItalic { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(6)]
        public virtual extern bool FontStrikethru { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(7)]
        public virtual extern bool FontUnderline { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Rows, Cols, FixedRows, FixedCols, Row and Col are all shorts, so counts and positions
        /// given through them range only up to 32767.
        /// </summary>
        [DispId(8)]
        public virtual extern short Rows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(9)]
        public virtual extern short Cols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(10)]
        public virtual extern short FixedRows { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(11)]
        public virtual extern short FixedCols { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(12)]
        public virtual extern short Row { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(13)]
        public virtual extern short Col { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Unlike the alignment accessors, ScrollBars, FillStyle, BorderStyle and MousePointer are
        /// typed with their enums, so the interop layer converts the integer value for the caller.
        /// </summary>
        [DispId(14)]
        public virtual extern ScrollbarsConstants ScrollBars { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(15)]
        public virtual extern bool CellSelected { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Clip is a BSTR string property read and written in one dispatch call, like Text.
        /// </summary>
        [DispId(16)]
        public virtual extern string Clip { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// SelStartRow, SelEndRow, SelStartCol and SelEndCol (DispIds 17 to 20) are four separate
        /// properties, so setting a full selection takes four dispatch calls.
        /// </summary>
        [DispId(17)]
        public virtual extern short SelStartRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(18)]
        public virtual extern short SelEndRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(19)]
        public virtual extern short SelStartCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(20)]
        public virtual extern short SelEndCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Picture and MouseIcon carry OLE picture objects as stdole.IPictureDisp.
        /// </summary>
        [DispId(21)]
        public virtual extern stdole.IPictureDisp Picture { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(22)]
        public virtual extern bool GridLines { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(23)]
        public virtual extern short TopRow { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(24)]
        public virtual extern short LeftCol { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(25)]
        public virtual extern bool HighLight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(26)]
        public virtual extern short GridLineWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispId -501 is the stock DISPID_BACKCOLOR and ForeColor below uses -513. Both are uint,
        /// which holds the 32-bit OLE_COLOR value.
        /// </summary>
        [DispId(-501)]
        public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(-513)]
        public virtual extern uint ForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Enabled (-514) and hWnd (-515) are stock DispIds as well. hWnd is an int, so the window
        /// handle travels as a 32-bit value.
        /// </summary>
        [DispId(-514)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(-515)]
        public virtual extern int hWnd { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Font uses the stock DispId -512 and exchanges a whole stdole.IFontDisp object rather
        /// than single attributes.
        /// </summary>
        [DispId(-512)]
        public virtual extern stdole.IFontDisp Font { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(27)]
        public virtual extern FillStyleConstants FillStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(28)]
        public virtual extern BorderStyleConstants BorderStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(39)]
        public virtual extern MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(40)]
        public virtual extern stdole.IPictureDisp MouseIcon { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// RowHeight follows the same get_/set_ split as ColWidth: a short index, and an int value
        /// passed last on the setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern int get_RowHeight(short Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RowHeight(short Index, int p1);
    }
}
