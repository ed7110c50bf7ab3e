/*
 * Defines the delegate and event-data types for the grid's mouse and key events, and the sink that
 * the COM control calls. Each sink method packs its arguments into an event object or an empty
 * EventArgs and calls the parent AxGrid's matching RaiseOn method. For key events it then copies
 * the fields back into the control's ref parameters, so handler changes reach the control. Mouse
 * events are one-way.
 */
namespace AxMSGrid
{

    /// <summary>
    /// The six delegates take the matching event-data class below rather than an EventArgs
    /// subclass. Their handlers get the raw short and int values the control supplied.
    /// </summary>
    public delegate void GridEvents_MouseUpEventHandler(object sender, GridEvents_MouseUpEvent e);

    public delegate void GridEvents_MouseMoveEventHandler(object sender, GridEvents_MouseMoveEvent e);

    public delegate void GridEvents_MouseDownEventHandler(object sender, GridEvents_MouseDownEvent e);

    public delegate void GridEvents_KeyUpEventHandler(object sender, GridEvents_KeyUpEvent e);

    public delegate void GridEvents_KeyPressEventHandler(object sender, GridEvents_KeyPressEvent e);

    public delegate void GridEvents_KeyDownEventHandler(object sender, GridEvents_KeyDownEvent e);

    /// <summary>
    /// Event data for the grid's mouse and key events. The handlers of KeyUp, KeyPress and KeyDown
    /// may change the key fields, which the multicaster hands back to the control.
    /// </summary>
    public class GridEvents_MouseUpEvent
    {
        /// <summary>
        /// Public mutable fields, filled from the control's arguments. Changes made by a mouse
        /// handler are never copied back, because the sink's mouse methods take their arguments by
        /// value.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public GridEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class GridEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public GridEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class GridEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public GridEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// keyCode and shift are public so KeyUp handlers can overwrite them. The sink writes both back
    /// to the control.
    /// </summary>
    public class GridEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public GridEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// The single key character code, writable by handlers and returned to the control after
    /// raising.
    /// </summary>
    public class GridEvents_KeyPressEvent
    {
        public short keyAscii;

        public GridEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public class GridEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        public GridEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// The control's GridEvents sink: each method re-raises its event on the parent AxGrid, with
    /// the wrapper as sender.
    /// </summary>
    public class AxGridEventMulticaster : MSGrid.GridEvents
    {
        /// <summary>
        /// The wrapper whose events are fired. Set once in the constructor, and used as both target
        /// and sender.
        /// </summary>
        private AxGrid parent;

        public AxGridEventMulticaster(AxGrid parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Each callback allocates a fresh EventArgs, so handlers never share or see state from an
        /// earlier raise.
        /// </summary>
        public virtual void RowColChange()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnRowColChange(this.parent, e);
        }

        public virtual void SelChange()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnSelChange(this.parent, e);
        }

        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, e);
        }

        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, e);
        }

        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            // The ref values are copied in before raising and copied back afterwards. For example,
            // a handler that sets e.keyCode to 0 leaves keyCode 0 in the control's variable.
            GridEvents_KeyDownEvent e = new GridEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            GridEvents_KeyPressEvent e = new GridEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            // Copy-back after raising. A handler that changes e.keyAscii from 97 to 65 returns 65
            // to the control.
            keyAscii = e.keyAscii;
        }

        public virtual void KeyUp(ref short keyCode, ref short shift)
        {
            GridEvents_KeyUpEvent e = new GridEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            // The mouse arguments are by value, so anything a handler writes into e is discarded
            // after this call.
            GridEvents_MouseDownEvent e = new GridEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            GridEvents_MouseMoveEvent e = new GridEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            GridEvents_MouseUpEvent e = new GridEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }
    }
}
