/*
 * Declares, for .NET, the event interface that a COM grid object raises, as a dispatch-only
 * interface whose methods are identified by DISPID. It also declares one delegate per event with a
 * matching parameter list, so managed code has a type to hold a handler for each. A caller reaches
 * a method only through IDispatch, using the number in its DispIdAttribute, so the numbers and
 * parameter types must match what the COM side sends; the method names and their order do not
 * matter. By-ref parameters carry a value back from the handler to the caller once the handler
 * returns, and by-value ones do not. The warning for missing XML comments on public members is
 * turned off here and restored after the last declaration.
 */
#pragma warning disable 1591

namespace vsFlexLib {
    /// <summary>
    /// Dispatch interface _DvsFlexArrayEvents 
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("8AE029D2-08E3-11D1-BAA2-444553540000")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DvsFlexArrayEvents {
        
        /// <summary>
        /// Dispatch ID 1: a caller reaches this method by that number alone, so renaming SelChange
        /// leaves it working, while changing the 1 would route the call elsewhere. InternalCall on
        /// this and every member below means there is no managed body to edit; the runtime supplies
        /// the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelChange();
        
        /// <summary>
        /// RowColChange (2) and SelChange (1) have identical empty signatures, so a handler cannot
        /// tell from its arguments which of the two fired.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RowColChange();
        
        /// <summary>
        /// EnterCell (3) and LeaveCell (4) take no arguments, so neither says which cell is meant,
        /// unlike AfterEdit and BeforeEdit further down, which pass Row and Col.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnterCell();
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LeaveCell();
        
        /// <summary>
        /// Scroll passes no offset or position; like the four argumentless events above it, it
        /// carries nothing in either direction beyond the call itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Scroll();
        
        /// <summary>
        /// All three parameters are by reference, so Row1 and Row2 go back to the caller as well as
        /// Cmp, carrying whatever the handler left in them. Cmp is a 16-bit short, so any value
        /// written to it must lie in -32768 to 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Compare(
                        ref int Row1, 
                        ref int Row2, 
                        ref short Cmp);
        
        /// <summary>
        /// -600 through -607 are the stock event DISPIDs defined by OLE Automation for Click,
        /// DblClick, KeyDown, KeyPress, KeyUp, MouseDown, MouseMove and MouseUp, so these eight
        /// keep the standard numbers instead of the next positive one. Click sits after Compare (6)
        /// here, but dispatch by number makes that placement irrelevant.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        /// DblClick (-601) is a separate ID from Click (-600); nothing here ties one to the other,
        /// so each needs its own handler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-601)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick();
        
        /// <summary>
        /// KeyCode is by reference and Shift by value: a handler may overwrite the key code and the
        /// new value is returned, but a change to Shift stays inside the handler. Both are 16-bit
        /// shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-602)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown(
                        ref short KeyCode, 
                        short Shift);
        
        /// <summary>
        /// KeyAscii is the only parameter and it is by reference, so the character code a handler
        /// leaves in it is what the caller reads back; KeyPressEdit (11) repeats this with Row and
        /// Col placed in front.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-603)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        
        /// <summary>
        /// KeyUp (-604) has the same shape as KeyDown (-602); only the dispatch ID tells them
        /// apart, so swapping the two DispIdAttribute values would swap which handler runs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-604)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp(
                        ref short KeyCode, 
                        short Shift);
        
        /// <summary>
        /// All four arguments arrive by value, so MouseDown, MouseMove and MouseUp are one-way and
        /// nothing a handler assigns is returned. The ComAliasName attributes record X and Y as the
        /// stdole types OLE_XPOS_PIXELS and OLE_YPOS_PIXELS, which are pixel positions carried as
        /// 32-bit ints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown(
                        short Button, 
                        short Shift, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// MouseMove has the same four parameters and aliases as MouseDown; its delegate below
        /// repeats them, so an edit to one signature must be made in both places.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove(
                        short Button, 
                        short Shift, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// MouseUp (-607) closes the stock range; the next method returns to the positive run at 7.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp(
                        short Button, 
                        short Shift, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// Row and Col are by-value 32-bit ints, unlike the 16-bit key and button values above; the
        /// handler receives both but can return neither.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UserResized(
                        int Row, 
                        int Col);
        
        /// <summary>
        /// Collapsed (8) takes no arguments, so, like SelChange, it only signals that the call
        /// happened.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Collapsed();
        
        /// <summary>
        /// AfterEdit (9) and BeforeEdit (10) share Row and Col, but only BeforeEdit adds a by-ref
        /// bool that a handler can set and return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterEdit(
                        int Row, 
                        int Col);
        
        /// <summary>
        /// Cancel arrives with whatever value the caller put in it and goes back with whatever the
        /// handler left there; a handler that does not touch it returns the incoming value
        /// unchanged. The same holds for Cancel in Validate (12) and BeforeDataRefresh (13).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeEdit(
                        int Row, 
                        int Col, 
                        ref bool Cancel);
        
        /// <summary>
        /// Row and Col are by value ahead of the by-ref KeyAscii, so only the character code can be
        /// changed and returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPressEdit(
                        int Row, 
                        int Col, 
                        ref short KeyAscii);
        
        /// <summary>
        /// Validate (12) and BeforeEdit (10) have identical parameter lists (int, int, ref bool)
        /// and differ only in ID. A method fits either delegate type, so the compiler will not
        /// catch a handler attached to the wrong event.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Validate(
                        int Row, 
                        int Col, 
                        ref bool Cancel);
        
        /// <summary>
        /// BeforeDataRefresh takes only the by-ref Cancel; its partner AfterDataRefresh (14) takes
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeDataRefresh(ref bool Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterDataRefresh();
        
        /// <summary>
        /// Of the eight parameters, only Done is by reference, so it is the one value a handler can
        /// send back; the seven ints are copies.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawCell(
                        int hDC, 
                        int Row, 
                        int Col, 
                        int Left, 
                        int Top, 
                        int Right, 
                        int Bottom, 
                        ref bool Done);
        
        /// <summary>
        /// Data is passed by reference and marshalled as a COM interface pointer, so a handler may
        /// replace the object itself and the caller receives the replacement. AllowedEffects is
        /// returned in the same way.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEStartDrag(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                        ref int AllowedEffects);
        
        /// <summary>
        /// OLEGiveFeedback passes no data object; Effect and DefaultCursors are both by reference
        /// and return whatever the handler leaves in them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEGiveFeedback(
                        ref int Effect, 
                        ref bool DefaultCursors);
        
        /// <summary>
        /// DataFormat is a by-ref short, so the handler sees the format number the caller passes
        /// and can change it; Data is again an interface reference that the handler may swap for
        /// another.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLESetData(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                        ref short DataFormat);
        
        /// <summary>
        /// Effect is the only parameter and is by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLECompleteDrag(ref int Effect);
        
        /// <summary>
        /// Every parameter of OLEDragOver is by reference, including Button, Shift, X and Y, so any
        /// of them a handler assigns goes back. Unlike the stock mouse events, X and Y here are
        /// floats with no pixel alias, so this declaration does not fix their unit. State is the
        /// one parameter that OLEDragDrop lacks.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDragOver(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                        ref int Effect, 
                        ref short Button, 
                        ref short Shift, 
                        ref float X, 
                        ref float Y, 
                        ref short State);
        
        /// <summary>
        /// OLEDragDrop is OLEDragOver without the trailing State. The six shared parameters keep
        /// the same order, since dispatch arguments are bound to parameters by position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDragDrop(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                        ref int Effect, 
                        ref short Button, 
                        ref short Shift, 
                        ref float X, 
                        ref float Y);
        
        /// <summary>
        /// KeyDownEdit (22) and KeyUpEdit (23) are KeyDown and KeyUp with Row and Col in front; as
        /// there, only KeyCode is by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDownEdit(
                        int Row, 
                        int Col, 
                        ref short KeyCode, 
                        short Shift);
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUpEdit(
                        int Row, 
                        int Col, 
                        ref short KeyCode, 
                        short Shift);
        
        /// <summary>
        /// BeforePageBreak passes Row by value and returns BreakOK by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforePageBreak(
                        int Row, 
                        ref bool BreakOK);
        
        /// <summary>
        /// Row goes in by value and HeaderRow comes back by reference, so the handler answers by
        /// assigning HeaderRow; if it leaves HeaderRow alone, the caller gets back its own incoming
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetHeaderRow(
                        int Row, 
                        ref int HeaderRow);
        
        /// <summary>
        /// Error (26) is the highest positive ID. The handler can only read ErrorCode, while
        /// ShowMsgBox is returned. A new event needs both a method here with a DISPID not yet taken
        /// and a matching delegate below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error(
                        int ErrorCode, 
                        ref bool ShowMsgBox);
    }

    /// <summary>
    /// ComVisible(false) hides this delegate and the ones after it from COM, so only managed code
    /// sees them. Each repeats the parameter list, ref markers and attributes of the interface
    /// method whose name follows the underscore.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_SelChangeEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_RowColChangeEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_EnterCellEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_LeaveCellEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_ScrollEventHandler();

    /// <summary>
    /// The ref markers here must match Compare in the interface; without one, a handler attached
    /// through this delegate could not return that value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_CompareEventHandler(
                    ref int Row1, 
                    ref int Row2, 
                    ref short Cmp);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_DblClickEventHandler();

    /// <summary>
    /// KeyCode stays by ref and Shift by value, exactly as in the interface method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyDownEventHandler(
                    ref short KeyCode, 
                    short Shift);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyPressEventHandler(ref short KeyAscii);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyUpEventHandler(
                    ref short KeyCode, 
                    short Shift);

    /// <summary>
    /// The ComAliasName attributes are repeated on the delegate parameters, so the mouse delegates
    /// carry the same pixel-type metadata as the interface methods.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_MouseDownEventHandler(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_MouseMoveEventHandler(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_MouseUpEventHandler(
                    short Button, 
                    short Shift, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_UserResizedEventHandler(
                    int Row, 
                    int Col);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_CollapsedEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_AfterEditEventHandler(
                    int Row, 
                    int Col);

    /// <summary>
    /// This delegate and ValidateEventHandler further down have the same shape, so one method can
    /// be assigned to either type.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_BeforeEditEventHandler(
                    int Row, 
                    int Col, 
                    ref bool Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyPressEditEventHandler(
                    int Row, 
                    int Col, 
                    ref short KeyAscii);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_ValidateEventHandler(
                    int Row, 
                    int Col, 
                    ref bool Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_BeforeDataRefreshEventHandler(ref bool Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_AfterDataRefreshEventHandler();

    /// <summary>
    /// The same eight parameters as DrawCell, in the same order; Done remains the only by-ref one.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_DrawCellEventHandler(
                    int hDC, 
                    int Row, 
                    int Col, 
                    int Left, 
                    int Top, 
                    int Right, 
                    int Bottom, 
                    ref bool Done);

    /// <summary>
    /// The MarshalAs on Data is repeated here, so the delegate describes the parameter as an
    /// interface pointer, as OLEStartDrag does.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLEStartDragEventHandler(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                    ref int AllowedEffects);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLEGiveFeedbackEventHandler(
                    ref int Effect, 
                    ref bool DefaultCursors);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLESetDataEventHandler(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                    ref short DataFormat);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLECompleteDragEventHandler(ref int Effect);

    /// <summary>
    /// Seven parameters, all by reference, matching OLEDragOver one for one.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLEDragOverEventHandler(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                    ref int Effect, 
                    ref short Button, 
                    ref short Shift, 
                    ref float X, 
                    ref float Y, 
                    ref short State);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_OLEDragDropEventHandler(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vsFlexLib.DataObject Data, 
                    ref int Effect, 
                    ref short Button, 
                    ref short Shift, 
                    ref float X, 
                    ref float Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyDownEditEventHandler(
                    int Row, 
                    int Col, 
                    ref short KeyCode, 
                    short Shift);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_KeyUpEditEventHandler(
                    int Row, 
                    int Col, 
                    ref short KeyCode, 
                    short Shift);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_BeforePageBreakEventHandler(
                    int Row, 
                    ref bool BreakOK);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_GetHeaderRowEventHandler(
                    int Row, 
                    ref int HeaderRow);

    /// <summary>
    /// The last delegate, matching Error; after it comes the empty DataObject interface, which the
    /// drag methods and delegates use as the type of Data.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DvsFlexArrayEvents_ErrorEventHandler(
                    int ErrorCode, 
                    ref bool ShowMsgBox);

    /// <summary>
    /// The OLE data object that the drag events pass. Declared by name only: nothing here calls a
    /// member of it.
    /// </summary>
    public interface DataObject {
    }
}
#pragma warning restore 1591
