/*
 * Declares the COM interop surface of the grid control. __ubGrid lists the events the control
 * raises, and each delegate below mirrors one of those event signatures. __ubGrid_Event ties that
 * source interface to __ubGrid_EventProvider through ComEventInterface. _ubGrid is the default
 * interface. ubGrid joins the default and event interfaces and names ubGridClass as its coclass.
 */
namespace ubGridControl {
    using System.Runtime.InteropServices;

    /// <summary>
    /// The grid's event source interface. Its IID is the one __ubGrid_EventProvider.Init asks the
    /// connection point container for; __ubGrid_SinkHelper and AxubGridEventMulticaster implement it.
    /// </summary>
    [ComImport()]
    [Guid("FEE63F7A-847E-4144-90A5-0ECC2929D873")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __ubGrid {
        void RowColChange([In()] int Row, [In()] int Col);
        void Click();
        void DblClick();
        void KeyDown([In()] short KeyCode, [In()] short Shift);
        void KeyPress([In()] short KeyAscii);
        void KeyUp([In()] short KeyCode, [In()] short Shift);
        void MouseDown([In()] short Button, [In()] short Shift, [In()] float x, [In()] float y);
        void MouseMove([In()] short Button, [In()] short Shift, [In()] float x, [In()] float y);
        void MouseUp([In()] short Button, [In()] short Shift, [In()] float x, [In()] float y);
        void Scroll();
        /// <summary>
        /// Cancel is marshaled in and out by reference, so a value the sink writes goes back to the
        /// control once the call returns.
        /// </summary>
        void BeforeEdit([In()] int Row, [In()] int Col, [In()] [Out()] ref bool Cancel);
        /// <summary>
        /// The edited value arrives as a BStr and is passed in only, so nothing a handler assigns
        /// to it reaches the control.
        /// </summary>
        void AfterEdit([In()] int Row, [In()] int Col, [In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        void BeforeAddRow([In()] [Out()] ref bool Cancel);
        void AfterAddRow([In()] int Row);
        void BeforeDeleteRow([In()] int Row, [In()] [Out()] ref bool Cancel);
        void AfterDeleteRow([In()] int Row);
        void Resize();
        void BtnClick([In()] int Row, [In()] int Col);
    }

    /// <summary>
    /// The delegate parameters match the __ubGrid methods one for one, and the ref Cancel
    /// parameters stay ref so a handler's assignment can flow back through the event.
    /// </summary>
    public delegate void __ubGrid_RowColChangeEventHandler(int Row, int Col);
    public delegate void __ubGrid_ClickEventHandler();
    public delegate void __ubGrid_DblClickEventHandler();
    public delegate void __ubGrid_KeyDownEventHandler(short KeyCode, short Shift);
    public delegate void __ubGrid_KeyPressEventHandler(short KeyAscii);
    public delegate void __ubGrid_KeyUpEventHandler(short KeyCode, short Shift);
    public delegate void __ubGrid_MouseDownEventHandler(short Button, short Shift, float x, float y);
    public delegate void __ubGrid_MouseMoveEventHandler(short Button, short Shift, float x, float y);
    public delegate void __ubGrid_MouseUpEventHandler(short Button, short Shift, float x, float y);
    public delegate void __ubGrid_ScrollEventHandler();
    public delegate void __ubGrid_BeforeEditEventHandler(int Row, int Col, ref bool Cancel);
    public delegate void __ubGrid_AfterEditEventHandler(int Row, int Col, string Value);
    public delegate void __ubGrid_BeforeAddRowEventHandler(ref bool Cancel);
    public delegate void __ubGrid_AfterAddRowEventHandler(int Row);
    public delegate void __ubGrid_BeforeDeleteRowEventHandler(int Row, ref bool Cancel);
    public delegate void __ubGrid_AfterDeleteRowEventHandler(int Row);
    public delegate void __ubGrid_ResizeEventHandler();
    public delegate void __ubGrid_BtnClickEventHandler(int Row, int Col);

    /// <summary>
    /// Event interface of the coclass. The provider's add_/remove_ methods are plain methods, so no
    /// event member is declared here.
    /// </summary>
    [ComEventInterface(typeof(__ubGrid), typeof(__ubGrid_EventProvider))]
    public interface __ubGrid_Event {
    }

    /// <summary>
    /// The grid's default interface: the members that AxubGrid forwards.
    /// </summary>
    public interface _ubGrid {
        int Rows { get; set; }
        int Cols { get; set; }
        int Row { get; set; }
        int Col { get; set; }
        string Text { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The DispId is the same one used by ubGridClass.get_ColAllowEdit and set_ColAllowEdit, so
        /// calls made through this interface reach the same dispatch member.
        /// </summary>
        [DispId(1745027076)]
        bool get_ColAllowEdit([In()] int Col);

        [DispId(1745027076)]
        void set_ColAllowEdit([In()] int Col, [In()] bool p1);
    }

    /// <summary>
    /// Because of CoClass, C# code can write new ubGrid(); the compiler turns that into creating a
    /// ubGridClass and returns it as this interface.
    /// </summary>
    [CoClass(typeof(ubGridClass))]
    public interface ubGrid : _ubGrid, __ubGrid_Event {
    }
}
