/*
 * Relays callbacks from the grid's event interface to an AxSCGrid wrapper. Each callback packs its
 * arguments into an event-args object, or a plain System.EventArgs when it has none. It then hands
 * that object to a matching RaiseOn method on the parent, passing the parent as sender. Where the
 * callback takes ref parameters, the values are read back from the event object after the raise
 * call, so the parent's handlers can change what goes back to the caller. Every method
 * dereferences the parent given to the constructor, so it must not be null.
 */
namespace AxprjSCGrid
{
    /// <summary>
    /// Every method is virtual, so a subclass can change how any one callback is forwarded without
    /// touching the others.
    /// </summary>
    public class AxSCGridEventMulticaster : prjSCGrid.__SCGrid
    {
        
        /// <summary>
        /// Target of every RaiseOn call, and also the sender argument those calls receive.
        /// </summary>
        private AxSCGrid parent;
        
        /// <summary>
        /// Only place the parent is set; nothing here replaces it afterwards.
        /// </summary>
        public AxSCGridEventMulticaster(AxSCGrid parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// pos is in-out: its incoming value seeds the event object, and the handlers' final value
        /// is returned.
        /// </summary>
        public virtual void SearchResult(short idSearch, ref short pos)
        {
            __SCGrid_SearchResultEvent e = new __SCGrid_SearchResultEvent(idSearch, pos);
            this.parent.RaiseOnSearchResult(parent, e);
            // Copy-back runs even if no handler touched pos, in which case the caller simply gets
            // its own value again.
            pos = e.pos;
        }
        
        /// <summary>
        /// One-way notification: offset and the row range are passed by value, so nothing flows
        /// back.
        /// </summary>
        public virtual void PopulateGrid(int offset, short startRow, short endRow)
        {
            __SCGrid_PopulateGridEvent e = new __SCGrid_PopulateGridEvent(offset, startRow, endRow);
            this.parent.RaiseOnPopulateGrid(parent, e);
        }
        
        public virtual void ValidateRow()
        {
            // No payload, so a fresh System.EventArgs is built per call instead of a dedicated
            // event class.
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnValidateRow(parent, e);
        }
        
        public virtual void TextChange(short row, short col)
        {
            __SCGrid_TextChangeEvent e = new __SCGrid_TextChangeEvent(row, col);
            this.parent.RaiseOnTextChange(parent, e);
        }
        
        public virtual void SplitCols(short cols)
        {
            __SCGrid_SplitColsEvent e = new __SCGrid_SplitColsEvent(cols);
            this.parent.RaiseOnSplitColsEvent(parent, e);
        }
        
        public virtual void ScrollTrackCol(short col)
        {
            __SCGrid_ScrollTrackColEvent e = new __SCGrid_ScrollTrackColEvent(col);
            this.parent.RaiseOnScrollTrackCol(parent, e);
        }
        
        public virtual void ScrollTrackRow(short row)
        {
            __SCGrid_ScrollTrackRowEvent e = new __SCGrid_ScrollTrackRowEvent(row);
            this.parent.RaiseOnScrollTrackRow(parent, e);
        }
        
        public virtual void Scroll()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnScroll(parent, e);
        }
        
        /// <summary>
        /// Lets handlers override the height; for example, if 300 comes in and a handler sets
        /// e.newHeight to 250, the caller receives 250.
        /// </summary>
        public virtual void ResizeRow(short row, ref short newHeight)
        {
            __SCGrid_ResizeRowEvent e = new __SCGrid_ResizeRowEvent(row, newHeight);
            this.parent.RaiseOnResizeRow(parent, e);
            newHeight = e.newHeight;
        }
        
        /// <summary>
        /// Same in-out pattern as ResizeRow, applied to a column width.
        /// </summary>
        public virtual void ResizeCol(short col, ref short newWidth)
        {
            __SCGrid_ResizeColEvent e = new __SCGrid_ResizeColEvent(col, newWidth);
            this.parent.RaiseOnResizeCol(parent, e);
            newWidth = e.newWidth;
        }
        
        /// <summary>
        /// The mouse callbacks are one-way: button, shift and coordinates are passed by value, so
        /// handlers can read them but not alter them.
        /// </summary>
        public virtual void MouseUp(short button, short shift, float x, float y)
        {
            __SCGrid_MouseUpEvent e = new __SCGrid_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        public virtual void MouseMove(short button, short shift, float x, float y)
        {
            __SCGrid_MouseMoveEvent e = new __SCGrid_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseDown(short button, short shift, float x, float y)
        {
            __SCGrid_MouseDownEvent e = new __SCGrid_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// Both data and allowedEffects are returned, so a handler may substitute the data object
        /// as well as the effects.
        /// </summary>
        public virtual void OLEStartDrag(ref VBRUN.DataObject data, ref int allowedEffects)
        {
            __SCGrid_OLEStartDragEvent e = new __SCGrid_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }
        
        public virtual void OLESetData(ref VBRUN.DataObject data, ref short dataFormat)
        {
            __SCGrid_OLESetDataEvent e = new __SCGrid_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }
        
        /// <summary>
        /// effect and defaultCursors are both written back from the event object after the handlers
        /// run.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            __SCGrid_OLEGiveFeedbackEvent e = new __SCGrid_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }
        
        /// <summary>
        /// All seven ref values are copied back, not just effect, so a handler changing any one of
        /// them, such as x or state, alters what the caller sees.
        /// </summary>
        public virtual void OLEDragOver(ref VBRUN.DataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            __SCGrid_OLEDragOverEvent e = new __SCGrid_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            this.parent.RaiseOnOLEDragOver(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
            state = e.state;
        }
        
        /// <summary>
        /// Mirrors OLEDragOver without the state argument; six values are copied back.
        /// </summary>
        public virtual void OLEDragDrop(ref VBRUN.DataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            __SCGrid_OLEDragDropEvent e = new __SCGrid_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        /// <summary>
        /// Only effect is passed, and it comes back with whatever the handlers left in it.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            __SCGrid_OLECompleteDragEvent e = new __SCGrid_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }
        
        /// <summary>
        /// keyCode and shift are both in-out, so handlers may replace the key or modifier reported
        /// back.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, ref short shift)
        {
            __SCGrid_KeyUpEvent e = new __SCGrid_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// A handler can replace the character; whatever e.keyAscii holds after the raise call is
        /// returned.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            __SCGrid_KeyPressEvent e = new __SCGrid_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            __SCGrid_KeyDownEvent e = new __SCGrid_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// DblClick and Click carry no arguments, so each builds an empty System.EventArgs.
        /// </summary>
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDblClick(parent, e);
        }
        
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(parent, e);
        }
        
        public virtual void CellDblClick(short row, short col)
        {
            __SCGrid_CellDblClickEvent e = new __SCGrid_CellDblClickEvent(row, col);
            this.parent.RaiseOnCellDblClick(parent, e);
        }
        
        public virtual void CellClick(short row, short col)
        {
            __SCGrid_CellClickEvent e = new __SCGrid_CellClickEvent(row, col);
            this.parent.RaiseOnCellClick(parent, e);
        }
        
        /// <summary>
        /// bCancel starts with the caller's value and returns the handlers' final choice; what the
        /// caller does with it is decided outside this class.
        /// </summary>
        public virtual void CellChange(short row, short col, ref bool bCancel)
        {
            __SCGrid_CellChangeEvent e = new __SCGrid_CellChangeEvent(row, col, bCancel);
            this.parent.RaiseOnCellChange(parent, e);
            bCancel = e.bCancel;
        }
        
        /// <summary>
        /// CellOut and CellOver only report a position; row and col are not returned.
        /// </summary>
        public virtual void CellOut(short row, short col)
        {
            __SCGrid_CellOutEvent e = new __SCGrid_CellOutEvent(row, col);
            this.parent.RaiseOnCellOut(parent, e);
        }
        
        public virtual void CellOver(short row, short col)
        {
            __SCGrid_CellOverEvent e = new __SCGrid_CellOverEvent(row, col);
            this.parent.RaiseOnCellOver(parent, e);
        }
        
        /// <summary>
        /// row and col are input only, while x, y, width and height are in-out and copied back
        /// after the handlers run.
        /// </summary>
        public virtual void BeforeCustom(short row, short col, ref short x, ref short y, ref short width, ref short height)
        {
            __SCGrid_BeforeCustomEvent e = new __SCGrid_BeforeCustomEvent(row, col, x, y, width, height);
            this.parent.RaiseOnBeforeCustom(parent, e);
            x = e.x;
            y = e.y;
            width = e.width;
            height = e.height;
        }
        
        /// <summary>
        /// BeforeEdit and AfterEdit report the cell by value only, so handlers cannot change
        /// anything through them.
        /// </summary>
        public virtual void BeforeEdit(short row, short col)
        {
            __SCGrid_BeforeEditEvent e = new __SCGrid_BeforeEditEvent(row, col);
            this.parent.RaiseOnBeforeEdit(parent, e);
        }
        
        public virtual void AfterEdit(short row, short col)
        {
            __SCGrid_AfterEditEvent e = new __SCGrid_AfterEditEvent(row, col);
            this.parent.RaiseOnAfterEdit(parent, e);
        }
        
        /// <summary>
        /// value and max are forwarded for reporting; nothing is returned to the caller.
        /// </summary>
        public virtual void ADOInProgress(short value, short max)
        {
            __SCGrid_ADOInProgressEvent e = new __SCGrid_ADOInProgressEvent(value, max);
            this.parent.RaiseOnADOInProgress(parent, e);
        }
    }
}
