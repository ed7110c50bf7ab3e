/*
 * Implements the __ubGrid interface by forwarding each of its event methods to a matching public
 * delegate field, and does nothing when that field is null. The constructor leaves every delegate
 * null and the cookie at zero, so no event reaches a handler until a caller assigns the field for
 * it. Because the class interface type is None, COM sees only the interfaces the class implements,
 * not a generated class interface. The methods share no state beyond these fields and can be
 * called in any order.
 */
namespace ubGridControl {
    /// <summary>
    ///__ubGrid_SinkHelper
    ///</summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class __ubGrid_SinkHelper : __ubGrid {
        /// <summary>
        /// Starts at 0 from the constructor; nothing in this class reads or changes it afterwards.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each delegate field serves exactly one interface method below, and a null field silences
        /// that event; several handlers can be combined into one field, and they then run in order.
        /// </summary>
        public __ubGrid_RowColChangeEventHandler m_RowColChangeDelegate;
        public __ubGrid_ClickEventHandler m_ClickDelegate;
        public __ubGrid_DblClickEventHandler m_DblClickDelegate;
        public __ubGrid_KeyDownEventHandler m_KeyDownDelegate;
        public __ubGrid_KeyPressEventHandler m_KeyPressDelegate;
        public __ubGrid_KeyUpEventHandler m_KeyUpDelegate;
        public __ubGrid_MouseDownEventHandler m_MouseDownDelegate;
        public __ubGrid_MouseMoveEventHandler m_MouseMoveDelegate;
        public __ubGrid_MouseUpEventHandler m_MouseUpDelegate;
        public __ubGrid_ScrollEventHandler m_ScrollDelegate;
        public __ubGrid_BeforeEditEventHandler m_BeforeEditDelegate;
        public __ubGrid_AfterEditEventHandler m_AfterEditDelegate;
        public __ubGrid_BeforeAddRowEventHandler m_BeforeAddRowDelegate;
        public __ubGrid_AfterAddRowEventHandler m_AfterAddRowDelegate;
        public __ubGrid_BeforeDeleteRowEventHandler m_BeforeDeleteRowDelegate;
        public __ubGrid_AfterDeleteRowEventHandler m_AfterDeleteRowDelegate;
        public __ubGrid_ResizeEventHandler m_ResizeDelegate;
        public __ubGrid_BtnClickEventHandler m_BtnClickDelegate;
        
        /// <summary>
        /// Resets all nineteen fields explicitly, matching their default values, so a new sink
        /// raises nothing.
        /// </summary>
        internal __ubGrid_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_RowColChangeDelegate = null;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_ScrollDelegate = null;
            this.m_BeforeEditDelegate = null;
            this.m_AfterEditDelegate = null;
            this.m_BeforeAddRowDelegate = null;
            this.m_AfterAddRowDelegate = null;
            this.m_BeforeDeleteRowDelegate = null;
            this.m_AfterDeleteRowDelegate = null;
            this.m_ResizeDelegate = null;
            this.m_BtnClickDelegate = null;
        }
        
        /// <summary>
        /// Row and Col are passed through unchanged, with no range check in this class.
        /// </summary>
        public void RowColChange(int Row, int Col) {
            if ((this.m_RowColChangeDelegate != null)) {
                this.m_RowColChangeDelegate(Row, Col);
            }
        }
        
        public void Click() {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        
        public void DblClick() {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        /// KeyCode and Shift are forwarded as the same short values, without translation to other
        /// key types.
        /// </summary>
        public void KeyDown(short KeyCode, short Shift) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(KeyCode, Shift);
            }
        }
        
        /// <summary>
        /// KeyAscii is forwarded as received, so a handler gets the same short value.
        /// </summary>
        public void KeyPress(short KeyAscii) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(KeyAscii);
            }
        }
        
        public void KeyUp(short KeyCode, short Shift) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(KeyCode, Shift);
            }
        }
        
        /// <summary>
        /// The coordinates stay floats and are not converted here; MouseMove and MouseUp follow the
        /// same pattern.
        /// </summary>
        public void MouseDown(short Button, short Shift, float x, float y) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(Button, Shift, x, y);
            }
        }
        
        public void MouseMove(short Button, short Shift, float x, float y) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(Button, Shift, x, y);
            }
        }
        
        public void MouseUp(short Button, short Shift, float x, float y) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(Button, Shift, x, y);
            }
        }
        
        public void Scroll() {
            if ((this.m_ScrollDelegate != null)) {
                this.m_ScrollDelegate();
            }
        }
        
        /// <summary>
        /// Cancel goes to the handler by ref, so a handler that sets it to true changes the
        /// caller's variable. With no handler, Cancel keeps the value the caller passed in.
        /// </summary>
        public void BeforeEdit(int Row, int Col, ref bool Cancel) {
            if ((this.m_BeforeEditDelegate != null)) {
                this.m_BeforeEditDelegate(Row, Col, ref Cancel);
            }
        }
        
        public void AfterEdit(int Row, int Col, string Value) {
            if ((this.m_AfterEditDelegate != null)) {
                this.m_AfterEditDelegate(Row, Col, Value);
            }
        }
        
        /// <summary>
        /// With several combined handlers, each sees the Cancel value left by the previous one, and
        /// the last write wins.
        /// </summary>
        public void BeforeAddRow(ref bool Cancel) {
            if ((this.m_BeforeAddRowDelegate != null)) {
                this.m_BeforeAddRowDelegate(ref Cancel);
            }
        }
        
        public void AfterAddRow(int Row) {
            if ((this.m_AfterAddRowDelegate != null)) {
                this.m_AfterAddRowDelegate(Row);
            }
        }
        
        /// <summary>
        /// Forwards Row together with the ref Cancel flag, so the handler can both see which row is
        /// meant and change Cancel.
        /// </summary>
        public void BeforeDeleteRow(int Row, ref bool Cancel) {
            if ((this.m_BeforeDeleteRowDelegate != null)) {
                this.m_BeforeDeleteRowDelegate(Row, ref Cancel);
            }
        }
        
        public void AfterDeleteRow(int Row) {
            if ((this.m_AfterDeleteRowDelegate != null)) {
                this.m_AfterDeleteRowDelegate(Row);
            }
        }
        
        /// <summary>
        /// Takes no arguments, so a handler must read any size information from elsewhere.
        /// </summary>
        public void Resize() {
            if ((this.m_ResizeDelegate != null)) {
                this.m_ResizeDelegate();
            }
        }
        
        /// <summary>
        /// Forwards the Row and Col values as received, with no check.
        /// </summary>
        public void BtnClick(int Row, int Col) {
            if ((this.m_BtnClickDelegate != null)) {
                this.m_BtnClickDelegate(Row, Col);
            }
        }
    }
}
