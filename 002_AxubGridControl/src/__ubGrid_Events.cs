#pragma warning disable 1591
namespace AxubGridControl {
    using System.Runtime.InteropServices;

    /// <summary>
    ///Input for event ubGrid.RowColChange 
    ///</summary>
    public class __ubGrid_RowColChangeEvent {
        /// <summary>
        /// Position the cursor left, so handlers can compare it with the grid's current row and
        /// column to see what moved.
        /// </summary>
        public int lastRow;
        public int lastCol;
        public __ubGrid_RowColChangeEvent(int lastRow, int lastCol) {
            this.lastRow = lastRow;
            this.lastCol = lastCol;
        }
    }

    /// <summary>
    ///Input for event ubGrid.AfterDeleteRow 
    ///</summary>
    public class __ubGrid_AfterDeleteRowEvent {
        /// <summary>
        /// The index the deleted row had; the rows after it may have moved up by the time handlers
        /// run.
        /// </summary>
        public int row;
        public __ubGrid_AfterDeleteRowEvent(int row) {
            this.row = row;
        }
    }

    /// <summary>
    ///Input for event ubGrid.BeforeDeleteRow 
    ///</summary>
    public class __ubGrid_BeforeDeleteRowEvent {
        /// <summary>
        /// The row about to be removed; it has not been deleted yet when handlers run.
        /// </summary>
        public int row;
        /// <summary>
        /// Handlers set this to true to ask the grid to keep the row; a handler that never touches
        /// it leaves whatever value the grid passed in.
        /// </summary>
        public bool cancel;
        public __ubGrid_BeforeDeleteRowEvent(int row, bool cancel) {
            this.row = row;
            this.cancel = cancel;
        }
    }

    /// <summary>
    ///Input for event ubGrid.AfterAddRow 
    ///</summary>
    public class __ubGrid_AfterAddRowEvent {
        /// <summary>
        /// Index of the row just added, valid for lookups only once the add has finished.
        /// </summary>
        public int row;
        public __ubGrid_AfterAddRowEvent(int row) {
            this.row = row;
        }
    }

    /// <summary>
    ///Input for event ubGrid.BeforeAddRow 
    ///</summary>
    public class __ubGrid_BeforeAddRowEvent {
        /// <summary>
        /// Set to true in a handler to ask the grid not to add the row; no row index is given
        /// because the row does not exist yet.
        /// </summary>
        public bool cancel;
        public __ubGrid_BeforeAddRowEvent(bool cancel) {
            this.cancel = cancel;
        }
    }

    /// <summary>
    ///Input for event ubGrid.AfterEdit 
    ///</summary>
    public class __ubGrid_AfterEditEvent {
        public int row;
        public int col;
        /// <summary>
        /// The cell text after the edit, passed as a string whatever the column holds, so handlers
        /// parse it themselves.
        /// </summary>
        public string newValue;
        public __ubGrid_AfterEditEvent(int row, int col, string newValue) {
            this.row = row;
            this.col = col;
            this.newValue = newValue;
        }
    }

    /// <summary>
    ///Input for event ubGrid.BeforeEdit 
    ///</summary>
    public class __ubGrid_BeforeEditEvent {
        public int row;
        public int col;
        /// <summary>
        /// Set to true in a handler to ask the grid to refuse the edit of this cell before any
        /// value changes.
        /// </summary>
        public bool cancel;
        public __ubGrid_BeforeEditEvent(int row, int col, bool cancel) {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }

    /// <summary>
    ///Input for event ubGrid.MouseUp 
    ///</summary>
    public class __ubGrid_MouseUpEvent {
        /// <summary>
        /// Button and Shift are flag values passed through unchanged from the grid.
        /// </summary>
        public short button;
        public short shift;
        /// <summary>
        /// Coordinates are floats in the grid's own units, which need not be pixels, so convert
        /// them before mixing them with Windows Forms positions.
        /// </summary>
        public float x;
        public float y;
        public __ubGrid_MouseUpEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    ///Input for event ubGrid.MouseMove 
    ///</summary>
    public class __ubGrid_MouseMoveEvent {
        /// <summary>
        /// Raised repeatedly during movement, so handlers should stay cheap.
        /// </summary>
        public short button;
        public short shift;
        public float x;
        public float y;
        public __ubGrid_MouseMoveEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    ///Input for event ubGrid.MouseDown 
    ///</summary>
    public class __ubGrid_MouseDownEvent {
        public short button;
        public short shift;
        public float x;
        public float y;
        public __ubGrid_MouseDownEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    ///Input for event ubGrid.KeyUp 
    ///</summary>
    public class __ubGrid_KeyUpEvent {
        /// <summary>
        /// Short-typed to match the grid's own event signature; Shift holds a modifier flag set,
        /// not a single key.
        /// </summary>
        public short keyCode;
        public short shift;
        public __ubGrid_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    ///Input for event ubGrid.KeyPress 
    ///</summary>
    public class __ubGrid_KeyPressEvent {
        /// <summary>
        /// A character code rather than a key code, so it can be changed in place, unlike the codes
        /// in KeyDown and KeyUp.
        /// </summary>
        public short keyAscii;
        public __ubGrid_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    ///Input for event ubGrid.KeyDown 
    ///</summary>
    public class __ubGrid_KeyDownEvent {
        public short keyCode;
        public short shift;
        public __ubGrid_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    ///Input for event ubGrid.BtnClick 
    ///</summary>
    public class __ubGrid_BtnClickEvent {
        /// <summary>
        /// Cell whose button was clicked, in the same row and column numbering as the edit events.
        /// </summary>
        public int row;
        public int col;
        public __ubGrid_BtnClickEvent(int row, int col) {
            this.row = row;
            this.col = col;
        }
    }
    /// <summary>
    ///Event delegate for ubGrid.RowColChange
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_RowColChangeEventHandler(object sender, __ubGrid_RowColChangeEvent e);
    /// <summary>
    ///Event delegate for ubGrid.AfterDeleteRow
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_AfterDeleteRowEventHandler(object sender, __ubGrid_AfterDeleteRowEvent e);
    /// <summary>
    ///Event delegate for ubGrid.BeforeDeleteRow
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_BeforeDeleteRowEventHandler(object sender, __ubGrid_BeforeDeleteRowEvent e);
    /// <summary>
    ///Event delegate for ubGrid.AfterAddRow
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_AfterAddRowEventHandler(object sender, __ubGrid_AfterAddRowEvent e);
    /// <summary>
    ///Event delegate for ubGrid.BeforeAddRow
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_BeforeAddRowEventHandler(object sender, __ubGrid_BeforeAddRowEvent e);
    /// <summary>
    ///Event delegate for ubGrid.AfterEdit
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_AfterEditEventHandler(object sender, __ubGrid_AfterEditEvent e);
    /// <summary>
    ///Event delegate for ubGrid.BeforeEdit
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_BeforeEditEventHandler(object sender, __ubGrid_BeforeEditEvent e);
    /// <summary>
    ///Event delegate for ubGrid.MouseUp
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_MouseUpEventHandler(object sender, __ubGrid_MouseUpEvent e);
    /// <summary>
    ///Event delegate for ubGrid.MouseMove
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_MouseMoveEventHandler(object sender, __ubGrid_MouseMoveEvent e);
    /// <summary>
    ///Event delegate for ubGrid.MouseDown
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_MouseDownEventHandler(object sender, __ubGrid_MouseDownEvent e);
    /// <summary>
    ///Event delegate for ubGrid.KeyUp
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_KeyUpEventHandler(object sender, __ubGrid_KeyUpEvent e);
    /// <summary>
    ///Event delegate for ubGrid.KeyPress
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_KeyPressEventHandler(object sender, __ubGrid_KeyPressEvent e);
    /// <summary>
    ///Event delegate for ubGrid.KeyDown
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_KeyDownEventHandler(object sender, __ubGrid_KeyDownEvent e);
    /// <summary>
    ///Event delegate for ubGrid.BtnClick
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ubGrid_BtnClickEventHandler(object sender, __ubGrid_BtnClickEvent e);
}
#pragma warning restore 1591
