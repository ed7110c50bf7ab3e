/*
 * Forwards each grid event, raised by calling one of the __SCGrid interface methods, to a delegate
 * held in a matching public field. Every event method follows the same pattern: if its field holds
 * a delegate, the method calls it with the same arguments in the same order. Otherwise it returns
 * at once and leaves any ref arguments as the caller passed them. The internal constructor starts
 * every field at null, so no event reaches a handler until code in the assembly assigns one.
 * Handlers run on the caller's thread with no try/catch, so any exception a handler throws goes
 * straight back to whoever raised the event.
 */
using System;

namespace prjSCGrid 
{
 /// <summary>
 /// ClassInterfaceType.None tells COM interop not to generate a class interface. COM callers
 /// therefore reach this object only through the interfaces it implements, here __SCGrid.
 /// </summary>
 [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
 internal sealed class __SCGrid_SinkHelper : prjSCGrid.__SCGrid 
   {
    /// <summary>
    /// Each field backs exactly one event method below. Assigning a delegate replaces the previous
    /// one. A combined multicast delegate runs each target in turn, and ref values written by one
    /// target are what the next target receives.
    /// </summary>
    public prjSCGrid.__SCGrid_SearchResultEventHandler m_SearchResultDelegate;
    public prjSCGrid.__SCGrid_PopulateGridEventHandler m_PopulateGridDelegate;
    public prjSCGrid.__SCGrid_ValidateRowEventHandler m_ValidateRowDelegate;
    public prjSCGrid.__SCGrid_TextChangeEventHandler m_TextChangeDelegate;
    public prjSCGrid.__SCGrid_SplitColsEventHandler m_SplitColsDelegate;
    public prjSCGrid.__SCGrid_ScrollTrackColEventHandler m_ScrollTrackColDelegate;
    public prjSCGrid.__SCGrid_ScrollTrackRowEventHandler m_ScrollTrackRowDelegate;
    public prjSCGrid.__SCGrid_ScrollEventHandler m_ScrollDelegate;
    public prjSCGrid.__SCGrid_ResizeRowEventHandler m_ResizeRowDelegate;
    public prjSCGrid.__SCGrid_ResizeColEventHandler m_ResizeColDelegate;
    public prjSCGrid.__SCGrid_MouseUpEventHandler m_MouseUpDelegate;
    public prjSCGrid.__SCGrid_MouseMoveEventHandler m_MouseMoveDelegate;
    public prjSCGrid.__SCGrid_MouseDownEventHandler m_MouseDownDelegate;
    public prjSCGrid.__SCGrid_OLEStartDragEventHandler m_OLEStartDragDelegate;
    public prjSCGrid.__SCGrid_OLESetDataEventHandler m_OLESetDataDelegate;
    public prjSCGrid.__SCGrid_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
    public prjSCGrid.__SCGrid_OLEDragOverEventHandler m_OLEDragOverDelegate;
    public prjSCGrid.__SCGrid_OLEDragDropEventHandler m_OLEDragDropDelegate;
    public prjSCGrid.__SCGrid_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
    public prjSCGrid.__SCGrid_KeyUpEventHandler m_KeyUpDelegate;
    public prjSCGrid.__SCGrid_KeyPressEventHandler m_KeyPressDelegate;
    public prjSCGrid.__SCGrid_KeyDownEventHandler m_KeyDownDelegate;
    public prjSCGrid.__SCGrid_DblClickEventHandler m_DblClickDelegate;
    public prjSCGrid.__SCGrid_ClickEventHandler m_ClickDelegate;
    public prjSCGrid.__SCGrid_CellDblClickEventHandler m_CellDblClickDelegate;
    public prjSCGrid.__SCGrid_CellClickEventHandler m_CellClickDelegate;
    public prjSCGrid.__SCGrid_CellChangeEventHandler m_CellChangeDelegate;
    public prjSCGrid.__SCGrid_CellOutEventHandler m_CellOutDelegate;
    public prjSCGrid.__SCGrid_CellOverEventHandler m_CellOverDelegate;
    public prjSCGrid.__SCGrid_BeforeCustomEventHandler m_BeforeCustomDelegate;
    public prjSCGrid.__SCGrid_BeforeEditEventHandler m_BeforeEditDelegate;
    public prjSCGrid.__SCGrid_AfterEditEventHandler m_AfterEditDelegate;
    public prjSCGrid.__SCGrid_ADOInProgressEventHandler m_ADOInProgressDelegate;
    /// <summary>
    /// Set to 0 by the constructor; none of the event methods read or change it.
    /// </summary>
    public int m_dwCookie;
    
    /// <summary>
    /// IdSearch goes in by value and Pos by reference. For example, if the caller passes Pos = 0
    /// and the handler sets it to 5, the caller sees 5. With no handler, Pos stays 0.
    /// </summary>
    public void SearchResult(short IdSearch, ref short Pos)
    {
        if (m_SearchResultDelegate != null) m_SearchResultDelegate(IdSearch, ref Pos);
        else 
            return;
    }
    
    /// <summary>
    /// All three arguments are passed through by value with no range check, so a StartRow greater
    /// than EndRow reaches the handler unchanged. The handler cannot send anything back.
    /// </summary>
    public void PopulateGrid(int Offset, short StartRow, short EndRow)
    {
        if (m_PopulateGridDelegate != null) m_PopulateGridDelegate(Offset, StartRow, EndRow);
        else 
            return;
    }
    
    /// <summary>
    /// Takes no arguments and returns nothing, so a handler can react but cannot report a result
    /// through this call.
    /// </summary>
    public void ValidateRow()
    {
        if (m_ValidateRowDelegate != null) m_ValidateRowDelegate();
        else 
            return;
    }
    
    public void TextChange(short Row, short Col)
    {
        if (m_TextChangeDelegate != null) m_TextChangeDelegate(Row, Col);
        else 
            return;
    }
    
    public void SplitCols(short Cols)
    {
        if (m_SplitColsDelegate != null) m_SplitColsDelegate(Cols);
        else 
            return;
    }
    
    public void ScrollTrackCol(short Col)
    {
        if (m_ScrollTrackColDelegate != null) m_ScrollTrackColDelegate(Col);
        else 
            return;
    }
    
    public void ScrollTrackRow(short Row)
    {
        if (m_ScrollTrackRowDelegate != null) m_ScrollTrackRowDelegate(Row);
        else 
            return;
    }
    
    /// <summary>
    /// Like ValidateRow, this carries no data, and a handler learns only that the event occurred.
    /// </summary>
    public void Scroll()
    {
        if (m_ScrollDelegate != null) m_ScrollDelegate();
        else 
            return;
    }
    
    public void ResizeRow(short Row, ref short NewHeight)
    {
        // A handler can write to NewHeight, and the new value goes back through this method's
        // ref parameter.
        if (m_ResizeRowDelegate != null) m_ResizeRowDelegate(Row, ref NewHeight);
        else 
            return;
    }
    
    /// <summary>
    /// Works like ResizeRow, but for width. If the caller passes NewWidth = 1200 and the handler
    /// writes 0, the caller reads back 0.
    /// </summary>
    public void ResizeCol(short Col, ref short NewWidth)
    {
        if (m_ResizeColDelegate != null) m_ResizeColDelegate(Col, ref NewWidth);
        else 
            return;
    }
    
    /// <summary>
    /// Button, Shift and the float coordinates are copies, so changes a handler makes to them are
    /// not seen by the caller. The same holds for MouseMove and MouseDown below.
    /// </summary>
    public void MouseUp(short Button, short Shift, float x, float y)
    {
        if (m_MouseUpDelegate != null) m_MouseUpDelegate(Button, Shift, x, y);
        else 
            return;
    }
    
    public void MouseMove(short Button, short Shift, float x, float y)
    {
        if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(Button, Shift, x, y);
        else 
            return;
    }
    
    public void MouseDown(short Button, short Shift, float x, float y)
    {
        if (m_MouseDownDelegate != null) m_MouseDownDelegate(Button, Shift, x, y);
        else 
            return;
    }
    
    /// <summary>
    /// Both parameters are ref. A handler can therefore replace the Data reference itself, not only
    /// modify the object it points to, and the caller receives the replacement.
    /// </summary>
    public void OLEStartDrag(ref VBRUN.DataObject Data, ref int AllowedEffects)
    {
        if (m_OLEStartDragDelegate != null) m_OLEStartDragDelegate(ref Data, ref AllowedEffects);
        else 
            return;
    }
    
    /// <summary>
    /// If no handler is set, Data and DataFormat come back exactly as passed.
    /// </summary>
    public void OLESetData(ref VBRUN.DataObject Data, ref short DataFormat)
    {
        if (m_OLESetDataDelegate != null) m_OLESetDataDelegate(ref Data, ref DataFormat);
        else 
        {
            return;
        }
    }
    
    /// <summary>
    /// Effect and DefaultCursors both return to the caller. For example, a handler that sets
    /// DefaultCursors to false sends false back.
    /// </summary>
    public void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors)
    {
        if (m_OLEGiveFeedbackDelegate != null) m_OLEGiveFeedbackDelegate(ref Effect, ref DefaultCursors);
        else 
            return;
    }
    
    /// <summary>
    /// Every one of the seven parameters is ref, including the coordinates and State. A handler's
    /// write to any of them is visible to the caller after the call.
    /// </summary>
    public void OLEDragOver(ref VBRUN.DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float 
        y, ref short State)
    {
        if (m_OLEDragOverDelegate != null) m_OLEDragOverDelegate(ref Data, ref Effect, ref Button, ref Shift, ref x, ref y, ref State);
        else 
            return;
    }
    
    /// <summary>
    /// Same pattern as OLEDragOver, without State. All six values can be changed by a handler and
    /// returned.
    /// </summary>
    public void OLEDragDrop(ref VBRUN.DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float 
        y)
    {
        if (m_OLEDragDropDelegate != null) m_OLEDragDropDelegate(ref Data, ref Effect, ref Button, ref Shift, ref x, ref y);
        else 
            return;
    }
    
    /// <summary>
    /// Effect is the only value here, and it can be changed by the handler and read back by the
    /// caller.
    /// </summary>
    public void OLECompleteDrag(ref int Effect)
    {
        if (m_OLECompleteDragDelegate != null) m_OLECompleteDragDelegate(ref Effect);
        else 
            return;
    }
    
    /// <summary>
    /// KeyCode and Shift are ref, so a handler can alter them before the caller continues. KeyDown
    /// below works the same way.
    /// </summary>
    public void KeyUp(ref short KeyCode, ref short Shift)
    {
        if (m_KeyUpDelegate != null) m_KeyUpDelegate(ref KeyCode, ref Shift);
        else 
            return;
    }
    
    /// <summary>
    /// If the caller passes KeyAscii = 97 and the handler writes 0, the caller reads 0 after the
    /// call. With no handler, it reads 97.
    /// </summary>
    public void KeyPress(ref short KeyAscii)
    {
        if (m_KeyPressDelegate != null) m_KeyPressDelegate(ref KeyAscii);
        else 
            return;
    }
    
    public void KeyDown(ref short KeyCode, ref short Shift)
    {
        if (m_KeyDownDelegate != null) m_KeyDownDelegate(ref KeyCode, ref Shift);
        else 
            return;
    }
    
    public void DblClick()
    {
        if (m_DblClickDelegate != null) m_DblClickDelegate();
        else 
            return;
    }
    
    public void Click()
    {
        if (m_ClickDelegate != null) m_ClickDelegate();
        else 
            return;
    }
    
    /// <summary>
    /// Row and Col are by-value copies; CellClick below works the same way.
    /// </summary>
    public void CellDblClick(short Row, short Col)
    {
        if (m_CellDblClickDelegate != null) m_CellDblClickDelegate(Row, Col);
        else 
            return;
    }
    
    public void CellClick(short Row, short Col)
    {
        if (m_CellClickDelegate != null) m_CellClickDelegate(Row, Col);
        else 
            return;
    }
    
    public void CellChange(short Row, short Col, ref bool bCancel)
    {
        // bCancel goes back by reference, so a handler that sets it true sends true back out. If no
        // handler is assigned, bCancel keeps whatever value the caller passed in.
        if (m_CellChangeDelegate != null) m_CellChangeDelegate(Row, Col, ref bCancel);
        else 
            return;
    }
    
    /// <summary>
    /// Receives only the cell coordinates, with no way to pass a result back. CellOver behaves the
    /// same.
    /// </summary>
    public void CellOut(short Row, short Col)
    {
        if (m_CellOutDelegate != null) m_CellOutDelegate(Row, Col);
        else 
            return;
    }
    
    public void CellOver(short Row, short Col)
    {
        if (m_CellOverDelegate != null) m_CellOverDelegate(Row, Col);
        else 
            return;
    }
    
    public void BeforeCustom(short Row, short Col, ref short x, ref short y, ref short Width, ref short Height)
    {
        // Row and Col go in by value. x, y, Width and Height go back by reference,
        // so whatever a handler writes to them reaches the caller.
        if (m_BeforeCustomDelegate != null) m_BeforeCustomDelegate(Row, Col, ref x, ref y, ref Width, ref 
            Height);
        else 
            return;
    }
    
    /// <summary>
    /// Unlike CellChange, there is no ref flag, so a handler here has no return channel through
    /// this method. AfterEdit has the same shape.
    /// </summary>
    public void BeforeEdit(short Row, short Col)
    {
        if (m_BeforeEditDelegate != null) m_BeforeEditDelegate(Row, Col);
        else 
            return;
    }
    
    public void AfterEdit(short Row, short Col)
    {
        if (m_AfterEditDelegate != null) m_AfterEditDelegate(Row, Col);
        else 
            return;
    }
    
    /// <summary>
    /// Value and Max pass through unchecked, so Max = 0 or Value above Max reaches the handler as
    /// given.
    /// </summary>
    public void ADOInProgress(short Value, short Max)
    {
        if (m_ADOInProgressDelegate != null) m_ADOInProgressDelegate(Value, Max);
        else 
            return;
    }
    
    /// <summary>
    /// Internal, so only code in this assembly can create a helper. The explicit null assignments
    /// match the field defaults, leaving every event method a no-op until a delegate is assigned.
    /// </summary>
    internal __SCGrid_SinkHelper()
    {
        m_dwCookie = 0;
        m_SearchResultDelegate = null;
        m_PopulateGridDelegate = null;
        m_ValidateRowDelegate = null;
        m_TextChangeDelegate = null;
        m_SplitColsDelegate = null;
        m_ScrollTrackColDelegate = null;
        m_ScrollTrackRowDelegate = null;
        m_ScrollDelegate = null;
        m_ResizeRowDelegate = null;
        m_ResizeColDelegate = null;
        m_MouseUpDelegate = null;
        m_MouseMoveDelegate = null;
        m_MouseDownDelegate = null;
        m_OLEStartDragDelegate = null;
        m_OLESetDataDelegate = null;
        m_OLEGiveFeedbackDelegate = null;
        m_OLEDragOverDelegate = null;
        m_OLEDragDropDelegate = null;
        m_OLECompleteDragDelegate = null;
        m_KeyUpDelegate = null;
        m_KeyPressDelegate = null;
        m_KeyDownDelegate = null;
        m_DblClickDelegate = null;
        m_ClickDelegate = null;
        m_CellDblClickDelegate = null;
        m_CellClickDelegate = null;
        m_CellChangeDelegate = null;
        m_CellOutDelegate = null;
        m_CellOverDelegate = null;
        m_BeforeCustomDelegate = null;
        m_BeforeEditDelegate = null;
        m_AfterEditDelegate = null;
        m_ADOInProgressDelegate = null;
    }
    }
}
