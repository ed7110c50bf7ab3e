/*
 * Forwards each callback from the grid interface to the owning AxubGrid. Each method copies its
 * arguments into an event-args object and calls the parent's matching Raise method, passing the
 * parent as sender. For BeforeAddRow, BeforeDeleteRow and BeforeEdit, the cancel flag travels
 * inside the args object and is copied back to the caller afterwards. The parent reference set in
 * the constructor is the only state.
 */
using System;

namespace AxubGridControl
{

  public class AxubGridEventMulticaster : ubGridControl.__ubGrid
  {
    /// <summary>
    /// Receives every forwarded event; assigned once in the constructor and not changed afterwards.
    /// If it is null, the first forwarded event throws a NullReferenceException.
    /// </summary>
    private AxubGridControl.AxubGrid parent;

    public AxubGridEventMulticaster(AxubGridControl.AxubGrid parent)
    {
      this.parent = parent;
    }
    public virtual void RowColChange(int lastRow, int lastCol)
    {
      __ubGrid_RowColChangeEvent e = new __ubGrid_RowColChangeEvent(lastRow, lastCol);
      this.parent.RaiseOnRowColChange(this.parent, e);
    }
    public virtual void Resize()
    {
      // Callbacks with no data (Resize, Scroll, DblClick, Click) each pass a new System.EventArgs.
      System.EventArgs e = new System.EventArgs();
      this.parent.RaiseOnResizeEvent(this.parent, e);
    }
    public virtual void AfterDeleteRow(int row)
    {
      __ubGrid_AfterDeleteRowEvent e = new __ubGrid_AfterDeleteRowEvent(row);
      this.parent.RaiseOnAfterDeleteRow(this.parent, e);
    }
    public virtual void BeforeDeleteRow(int row, ref bool cancel)
    {
      __ubGrid_BeforeDeleteRowEvent e = new __ubGrid_BeforeDeleteRowEvent(row, cancel);
      this.parent.RaiseOnBeforeDeleteRow(this.parent, e);
      // Copying e.cancel back after the Raise call is how a handler's decision reaches the caller
      // through the ref parameter. Without this copy, changes made in handlers would be lost. For
      // example, cancel enters as false, a handler sets e.cancel to true, and the caller sees
      // true.
      cancel = e.cancel;
    }
    public virtual void AfterAddRow(int row)
    {
      __ubGrid_AfterAddRowEvent e = new __ubGrid_AfterAddRowEvent(row);
      this.parent.RaiseOnAfterAddRow(this.parent, e);
    }
    public virtual void BeforeAddRow(ref bool cancel)
    {
      __ubGrid_BeforeAddRowEvent e = new __ubGrid_BeforeAddRowEvent(cancel);
      this.parent.RaiseOnBeforeAddRow(this.parent, e);
      // Same write-back as in BeforeDeleteRow, so a handler can set the cancel flag before a row
      // is added.
      cancel = e.cancel;
    }

    public virtual void AfterEdit(int row, int col, string newValue)
    {
      __ubGrid_AfterEditEvent e = new __ubGrid_AfterEditEvent(row, col, newValue);
      this.parent.RaiseOnAfterEdit(this.parent, e);
    }
    public virtual void BeforeEdit(int row, int col, ref bool cancel)
    {
      __ubGrid_BeforeEditEvent e = new __ubGrid_BeforeEditEvent(row, col, cancel);
      this.parent.RaiseOnBeforeEdit(this.parent, e);
      // Same write-back, so a handler can set the cancel flag before the cell at row and col is
      // edited.
      cancel = e.cancel;
    }
    public virtual void Scroll()
    {
      System.EventArgs e = new System.EventArgs();
      this.parent.RaiseOnScroll(this.parent, e);
    }
    public virtual void MouseUp(short button, short shift, float x, float y)
    {
      // Mouse arguments pass through unchanged, with button and shift as short values and x and y
      // as float values; no conversion happens here.
      __ubGrid_MouseUpEvent e = new __ubGrid_MouseUpEvent(button, shift, x, y);
      this.parent.RaiseOnMouseUpEvent(this.parent, e);
    }
    public virtual void MouseMove(short button, short shift, float x, float y)
    {
      __ubGrid_MouseMoveEvent e = new __ubGrid_MouseMoveEvent(button, shift, x, y);
      this.parent.RaiseOnMouseMoveEvent(this.parent, e);
    }
    public virtual void MouseDown(short button, short shift, float x, float y)
    {
      __ubGrid_MouseDownEvent e = new __ubGrid_MouseDownEvent(button, shift, x, y);
      this.parent.RaiseOnMouseDownEvent(this.parent, e);
    }
    public virtual void KeyUp(short keyCode, short shift)
    {
      __ubGrid_KeyUpEvent e = new __ubGrid_KeyUpEvent(keyCode, shift);
      this.parent.RaiseOnKeyUpEvent(this.parent, e);
    }
    public virtual void KeyPress(short keyAscii)
    {
      __ubGrid_KeyPressEvent e = new __ubGrid_KeyPressEvent(keyAscii);
      this.parent.RaiseOnKeyPressEvent(this.parent, e);
    }
    public virtual void KeyDown(short keyCode, short shift)
    {
      __ubGrid_KeyDownEvent e = new __ubGrid_KeyDownEvent(keyCode, shift);
      this.parent.RaiseOnKeyDownEvent(this.parent, e);
    }
    public virtual void DblClick()
    {
      System.EventArgs e = new System.EventArgs();
      this.parent.RaiseOnDblClickEvent(this.parent, e);
    }
    public virtual void BtnClick(int row, int col)
    {
      __ubGrid_BtnClickEvent e = new __ubGrid_BtnClickEvent(row, col);
      this.parent.RaiseOnBtnClick(this.parent, e);
    }
    public virtual void Click()
    {
      System.EventArgs e = new System.EventArgs();
      this.parent.RaiseOnClickEvent(this.parent, e);
    }
  }
}
