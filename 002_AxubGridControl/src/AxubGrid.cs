/*
 * Hosts the grid object inside a plain Windows Forms control and passes property reads and writes
 * straight through to it. The constructor creates the grid, docks it as a child and then wires
 * events. That order matters: CreateSink casts ocx to UCOMIConnectionPointContainer and advises an
 * AxubGridEventMulticaster built around this wrapper, so ocx must already be set. Dispose(true)
 * unadvises with the stored cookie before the base class disposes the children. The internal
 * RaiseOn methods forward the given sender and argument object to the matching public event, and
 * only when it has handlers.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxubGridControl
{

    /// <summary>
    /// Puts the ubGrid control on a Windows Forms form. There is no ActiveX host here, so it is a
    /// plain Control that holds the grid (the stand-in in stubs/) as its docked child, forwards the
    /// grid's members to it and raises the grid's events through its multicaster.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("RowColChange")]
    public class AxubGrid : Control, ISupportInitialize
    {
        /// <summary>
        /// Assigned only in the constructor, so every forwarding member reads and writes the same
        /// grid for the wrapper's lifetime.
        /// </summary>
        private ubGridControl._ubGrid ocx;

        private AxubGridEventMulticaster eventMulticaster;

        private UCOMIConnectionPoint connectionPoint;

        private int cookie;

        public AxubGrid()
        {
            // The object must also be a Control and a UCOMIConnectionPointContainer, because the
            // next lines and CreateSink cast it to both. A failed cast throws InvalidCastException
            // out of the constructor.
            this.ocx = new ubGridStub.ubGrid();
            ((Control)this.ocx).Dock = DockStyle.Fill;
            // As a child in Controls, the grid is sized to the wrapper by DockStyle.Fill and is
            // disposed along with it by base.Dispose.
            this.Controls.Add((Control)this.ocx);
            // Runs after ocx is assigned, as it needs. If it throws, the wrapper is never
            // constructed.
            this.CreateSink();
        }

        /// <summary>
        /// Set by the forms' designers from their resources; there is no ActiveX state to restore.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState { get; set; }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ContainerControl ContainingControl { get; set; }

        /// <summary>
        /// Hidden stops the designer from writing Rows into InitializeComponent, so the grid's size
        /// has to be set in code at run time. The same applies to Cols, Row, Col and CtlText.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Rows
        {
            get { return this.ocx.Rows; }
            set { this.ocx.Rows = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Cols
        {
            get { return this.ocx.Cols; }
            set { this.ocx.Cols = value; }
        }

        /// <summary>
        /// Row and Col name the current cell that CtlText reads and writes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Row
        {
            get { return this.ocx.Row; }
            set { this.ocx.Row = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Col
        {
            get { return this.ocx.Col; }
            set { this.ocx.Col = value; }
        }

        /// <summary>
        /// Named CtlText because Control already has a Text property: the grid's own Text.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CtlText
        {
            // Set the current cell first, then use this property. For example, Row = 2, Col = 3,
            // then CtlText = "x" writes the cell at Row 2, Col 3.
            get { return this.ocx.Text; }
            set { this.ocx.Text = value; }
        }

        /// <summary>
        /// A COM indexed property exposed as a get_/set_ method pair, because C# cannot declare a
        /// property that takes a parameter. Both methods pass col through unchecked.
        /// </summary>
        public virtual bool get_ColAllowEdit(int col)
        {
            return this.ocx.get_ColAllowEdit(col);
        }

        public virtual void set_ColAllowEdit(int col, bool param0)
        {
            this.ocx.set_ColAllowEdit(col, param0);
        }

        /// <summary>
        /// The DefaultEvent attribute on the class makes RowColChange the event the designer wires
        /// on double-click.
        /// </summary>
        public event __ubGrid_RowColChangeEventHandler RowColChange;

        public event __ubGrid_AfterDeleteRowEventHandler AfterDeleteRow;

        public event __ubGrid_BeforeDeleteRowEventHandler BeforeDeleteRow;

        public event __ubGrid_AfterAddRowEventHandler AfterAddRow;

        public event __ubGrid_BeforeAddRowEventHandler BeforeAddRow;

        public event __ubGrid_AfterEditEventHandler AfterEdit;

        public event __ubGrid_BeforeEditEventHandler BeforeEdit;

        /// <summary>
        /// Control already has MouseUp, MouseMove, MouseDown, KeyUp, KeyPress, KeyDown, Click and
        /// Resize events, so the grid's versions carry an Event suffix. Handlers added to Control's
        /// own events are not called by the grid's.
        /// </summary>
        public event __ubGrid_MouseUpEventHandler MouseUpEvent;

        public event __ubGrid_MouseMoveEventHandler MouseMoveEvent;

        public event __ubGrid_MouseDownEventHandler MouseDownEvent;

        public event __ubGrid_KeyUpEventHandler KeyUpEvent;

        public event __ubGrid_KeyPressEventHandler KeyPressEvent;

        public event __ubGrid_KeyDownEventHandler KeyDownEvent;

        public event __ubGrid_BtnClickEventHandler BtnClick;

        public event System.EventHandler ResizeEvent;

        /// <summary>
        /// Control declares no Scroll event, so this one keeps its plain name.
        /// </summary>
        public event System.EventHandler Scroll;

        public event System.EventHandler DblClickEvent;

        public event System.EventHandler ClickEvent;

        /// <summary>
        /// Designer code calls BeginInit and EndInit around its property sets. Nothing is deferred
        /// here, so each set reaches the grid at once.
        /// </summary>
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>
        /// Advises the multicaster on the grid's connection point for its __ubGrid events.
        /// </summary>
        protected virtual void CreateSink()
        {
            this.eventMulticaster = new AxubGridEventMulticaster(this);
            // The IID comes from the Guid of the __ubGrid interface type. FindConnectionPoint
            // takes it by ref, hence the local variable.
            Guid iid = typeof(ubGridControl.__ubGrid).GUID;
            ((UCOMIConnectionPointContainer)this.ocx).FindConnectionPoint(ref iid, out this.connectionPoint);
            // Advise returns the cookie that DetachSink must hand back to Unadvise.
            // connectionPoint and cookie are the only record of this link.
            this.connectionPoint.Advise(this.eventMulticaster, out this.cookie);
        }

        protected virtual void DetachSink()
        {
            // Uses the connection point and cookie that the constructor's CreateSink call stored.
            this.connectionPoint.Unadvise(this.cookie);
        }

        protected override void Dispose(bool disposing)
        {
            // Only the disposing path unadvises; a call with disposing false leaves the connection
            // point untouched.
            if (disposing)
            {
                // Runs before base.Dispose, so the link is cut while the grid child is not yet
                // disposed.
                this.DetachSink();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Passes the given sender through unchanged. Every RaiseOn method below has this shape and
        /// does nothing when no handler is attached.
        /// </summary>
        internal void RaiseOnRowColChange(object sender, __ubGrid_RowColChangeEvent e)
        {
            if ((this.RowColChange != null))
            {
                this.RowColChange(sender, e);
            }
        }

        internal void RaiseOnAfterDeleteRow(object sender, __ubGrid_AfterDeleteRowEvent e)
        {
            if ((this.AfterDeleteRow != null))
            {
                this.AfterDeleteRow(sender, e);
            }
        }

        internal void RaiseOnBeforeDeleteRow(object sender, __ubGrid_BeforeDeleteRowEvent e)
        {
            if ((this.BeforeDeleteRow != null))
            {
                this.BeforeDeleteRow(sender, e);
            }
        }

        internal void RaiseOnAfterAddRow(object sender, __ubGrid_AfterAddRowEvent e)
        {
            if ((this.AfterAddRow != null))
            {
                this.AfterAddRow(sender, e);
            }
        }

        internal void RaiseOnBeforeAddRow(object sender, __ubGrid_BeforeAddRowEvent e)
        {
            if ((this.BeforeAddRow != null))
            {
                this.BeforeAddRow(sender, e);
            }
        }

        internal void RaiseOnAfterEdit(object sender, __ubGrid_AfterEditEvent e)
        {
            if ((this.AfterEdit != null))
            {
                this.AfterEdit(sender, e);
            }
        }

        internal void RaiseOnBeforeEdit(object sender, __ubGrid_BeforeEditEvent e)
        {
            if ((this.BeforeEdit != null))
            {
                this.BeforeEdit(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, __ubGrid_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, __ubGrid_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, __ubGrid_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, __ubGrid_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, __ubGrid_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, __ubGrid_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnBtnClick(object sender, __ubGrid_BtnClickEvent e)
        {
            if ((this.BtnClick != null))
            {
                this.BtnClick(sender, e);
            }
        }

        /// <summary>
        /// Events without data receive whatever EventArgs object the caller supplies.
        /// </summary>
        internal void RaiseOnResizeEvent(object sender, System.EventArgs e)
        {
            if ((this.ResizeEvent != null))
            {
                this.ResizeEvent(sender, e);
            }
        }

        internal void RaiseOnScroll(object sender, System.EventArgs e)
        {
            if ((this.Scroll != null))
            {
                this.Scroll(sender, e);
            }
        }

        internal void RaiseOnDblClickEvent(object sender, System.EventArgs e)
        {
            if ((this.DblClickEvent != null))
            {
                this.DblClickEvent(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }
    }
}
