/*
 * Hosts a COM spreadsheet control in Windows Forms and turns the events of its IWebCalcEventSink
 * interface into .NET events. AttachInterfaces stores the control object, and CreateSink attaches
 * an AxSpreadsheetEventMulticaster to it through a connection point, keeping the cookie so
 * DetachSink can disconnect later. Because CreateSink reads the object that AttachInterfaces
 * stored, the connection can be made only after AttachInterfaces has run. For each event the
 * control fires, the multicaster calls one internal RaiseOn method, which invokes the delegates
 * added through the matching public event. Subscribers and the RaiseOn methods share only the
 * private handler fields.
 */
namespace AxOWC
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    /// <summary>
    /// The class id follows the family's numbering (chart space 0002e500, data source control
    /// 0002e530). Its events reach the RaiseOn methods through
    /// AxSpreadsheetEventMulticaster.
    /// </summary>
    [AxHost.Clsid("{0002e510-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxSpreadsheet : AxHost
    {
        /// <summary>
        /// No interface of the control is declared (nothing calls its members), so the control
        /// object is kept untyped; CreateSink connects the multicaster to it.
        /// </summary>
        private object ocx;
        /// <summary>
        /// Built in CreateSink with a reference to this control, so that events arriving on it can
        /// be routed back to the RaiseOn methods. It is also the sink object registered with the
        /// control.
        /// </summary>
        private AxSpreadsheetEventMulticaster eventMulticaster;
        /// <summary>
        /// The connection made in CreateSink, used by DetachSink to unregister the multicaster. It
        /// remains null if no connection was ever made.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// One delegate field per public event, nineteen in all. Each is null until a handler is
        /// added and returns to null once the last handler is removed. Every field has its own
        /// delegate type, whose argument type belongs to that event alone.
        /// </summary>
        private IWebCalcEventSink_ViewChangeEventHandler viewChange;
        private IWebCalcEventSink_StartEditEventHandler startEdit;
        private IWebCalcEventSink_SelectionChangingEventHandler selectionChanging;
        private IWebCalcEventSink_SelectionChangeEventHandler selectionChange;
        private IWebCalcEventSink_MouseUpEventHandler mouseUpEvent;
        private IWebCalcEventSink_MouseOverEventHandler mouseOver;
        private IWebCalcEventSink_MouseOutEventHandler mouseOut;
        private IWebCalcEventSink_MouseDownEventHandler mouseDownEvent;
        private IWebCalcEventSink_KeyUpEventHandler keyUpEvent;
        private IWebCalcEventSink_KeyPressEventHandler keyPressEvent;
        private IWebCalcEventSink_KeyDownEventHandler keyDownEvent;
        private IWebCalcEventSink_EndEditEventHandler endEdit;
        private IWebCalcEventSink_DblClickEventHandler dblClick;
        private IWebCalcEventSink_CommandEventHandler command;
        private IWebCalcEventSink_ClickEventHandler clickEvent;
        private IWebCalcEventSink_ChangeEventHandler change;
        private IWebCalcEventSink_CancelEditEventHandler cancelEdit;
        private IWebCalcEventSink_CalculateEventHandler calculate;
        private IWebCalcEventSink_BeforeCommandEventHandler beforeCommand;

        /// <summary>
        /// This string is what AxHost uses to create the COM object. It repeats the Clsid attribute
        /// on the class, and the two must be changed together to keep naming the same control.
        /// </summary>
        public AxSpreadsheet() : base("0002e510-0000-0000-c000-000000000046")
        {
        }

        public event IWebCalcEventSink_ViewChangeEventHandler ViewChange
        {
            // Synchronized locks on this instance during each add and remove, so concurrent
            // subscriptions from different threads cannot overwrite one another's changes to the
            // field.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                viewChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                viewChange -= value;
            }
        }

        public event IWebCalcEventSink_StartEditEventHandler StartEdit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                startEdit += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                startEdit -= value;
            }
        }

        public event IWebCalcEventSink_SelectionChangingEventHandler SelectionChanging
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                selectionChanging += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                selectionChanging -= value;
            }
        }

        public event IWebCalcEventSink_SelectionChangeEventHandler SelectionChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                selectionChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                selectionChange -= value;
            }
        }

        /// <summary>
        /// This event is distinct from the MouseUp event inherited from Control. Handlers added
        /// there are not reached by RaiseOnMouseUpEvent, and the same holds for MouseDownEvent and
        /// MouseDown.
        /// </summary>
        public event IWebCalcEventSink_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseUpEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseUpEvent -= value;
            }
        }

        public event IWebCalcEventSink_MouseOverEventHandler MouseOver
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseOver += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseOver -= value;
            }
        }

        public event IWebCalcEventSink_MouseOutEventHandler MouseOut
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseOut += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseOut -= value;
            }
        }

        public event IWebCalcEventSink_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseDownEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseDownEvent -= value;
            }
        }

        /// <summary>
        /// Like MouseUpEvent, this name stands apart from the KeyUp event inherited from Control,
        /// as do KeyPressEvent and KeyDownEvent from KeyPress and KeyDown. RaiseOnKeyUpEvent calls
        /// only handlers added here.
        /// </summary>
        public event IWebCalcEventSink_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyUpEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyUpEvent -= value;
            }
        }

        public event IWebCalcEventSink_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyPressEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyPressEvent -= value;
            }
        }

        public event IWebCalcEventSink_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyDownEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyDownEvent -= value;
            }
        }

        public event IWebCalcEventSink_EndEditEventHandler EndEdit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                endEdit += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                endEdit -= value;
            }
        }

        /// <summary>
        /// Control has no event named DblClick, so this name does not hide any inherited event.
        /// </summary>
        public event IWebCalcEventSink_DblClickEventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                dblClick += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                dblClick -= value;
            }
        }

        public event IWebCalcEventSink_CommandEventHandler Command
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                command += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                command -= value;
            }
        }

        /// <summary>
        /// Kept apart from the Click event inherited from Control, so subscribing to Click does not
        /// receive what RaiseOnClickEvent delivers.
        /// </summary>
        public event IWebCalcEventSink_ClickEventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                clickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                clickEvent -= value;
            }
        }

        public event IWebCalcEventSink_ChangeEventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                change += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                change -= value;
            }
        }

        public event IWebCalcEventSink_CancelEditEventHandler CancelEdit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                cancelEdit += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                cancelEdit -= value;
            }
        }

        public event IWebCalcEventSink_CalculateEventHandler Calculate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                calculate += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                calculate -= value;
            }
        }

        public event IWebCalcEventSink_BeforeCommandEventHandler BeforeCommand
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                beforeCommand += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                beforeCommand -= value;
            }
        }

        /// <summary>
        /// Any failure while building the multicaster or the connection is caught and discarded.
        /// The control still works, but no handler added through the public events is ever called.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxSpreadsheetEventMulticaster(this);
                // The interface type given here selects which of the control's connection points
                // the multicaster joins. It must be the event interface the multicaster
                // implements, or the connection is refused and the exception is swallowed.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(OWC.IWebCalcEventSink));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// If CreateSink never made a connection, cookie is null and the call throws. The catch
        /// absorbs it, so detaching is harmless in that case as well.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Stores the COM object that GetOcx returns so that CreateSink can use it as the event
        /// source. A failure here leaves ocx unchanged and is discarded.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// With no subscribers the call does nothing. Otherwise every handler runs in the order it
        /// was added, on the thread that called this method, and receives sender and e exactly as
        /// the multicaster passed them.
        /// </summary>
        internal void RaiseOnViewChange(object sender, IWebCalcEventSink_ViewChangeEvent e)
        {
            if (viewChange != null)
            {
                viewChange(sender, e);
            }
        }

        internal void RaiseOnStartEdit(object sender, IWebCalcEventSink_StartEditEvent e)
        {
            if (startEdit != null)
            {
                startEdit(sender, e);
            }
        }

        /// <summary>
        /// The same e object goes to every subscriber in turn. An exception thrown by one handler
        /// stops the later ones and propagates to the multicaster that made the call.
        /// </summary>
        internal void RaiseOnSelectionChanging(object sender, IWebCalcEventSink_SelectionChangingEvent e)
        {
            if (selectionChanging != null)
            {
                selectionChanging(sender, e);
            }
        }

        internal void RaiseOnSelectionChange(object sender, IWebCalcEventSink_SelectionChangeEvent e)
        {
            if (selectionChange != null)
            {
                selectionChange(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, IWebCalcEventSink_MouseUpEvent e)
        {
            if (mouseUpEvent != null)
            {
                mouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseOver(object sender, IWebCalcEventSink_MouseOverEvent e)
        {
            if (mouseOver != null)
            {
                mouseOver(sender, e);
            }
        }

        internal void RaiseOnMouseOut(object sender, IWebCalcEventSink_MouseOutEvent e)
        {
            if (mouseOut != null)
            {
                mouseOut(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, IWebCalcEventSink_MouseDownEvent e)
        {
            if (mouseDownEvent != null)
            {
                mouseDownEvent(sender, e);
            }
        }

        /// <summary>
        /// All RaiseOn methods share this shape: they read the field, skip the call when it is
        /// null, and otherwise invoke it with the arguments they were given.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, IWebCalcEventSink_KeyUpEvent e)
        {
            if (keyUpEvent != null)
            {
                keyUpEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, IWebCalcEventSink_KeyPressEvent e)
        {
            if (keyPressEvent != null)
            {
                keyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, IWebCalcEventSink_KeyDownEvent e)
        {
            if (keyDownEvent != null)
            {
                keyDownEvent(sender, e);
            }
        }

        internal void RaiseOnEndEdit(object sender, IWebCalcEventSink_EndEditEvent e)
        {
            if (endEdit != null)
            {
                endEdit(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, IWebCalcEventSink_DblClickEvent e)
        {
            if (dblClick != null)
            {
                dblClick(sender, e);
            }
        }

        internal void RaiseOnCommand(object sender, IWebCalcEventSink_CommandEvent e)
        {
            if (command != null)
            {
                command(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, IWebCalcEventSink_ClickEvent e)
        {
            if (clickEvent != null)
            {
                clickEvent(sender, e);
            }
        }

        internal void RaiseOnChange(object sender, IWebCalcEventSink_ChangeEvent e)
        {
            if (change != null)
            {
                change(sender, e);
            }
        }

        internal void RaiseOnCancelEdit(object sender, IWebCalcEventSink_CancelEditEvent e)
        {
            if (cancelEdit != null)
            {
                cancelEdit(sender, e);
            }
        }

        internal void RaiseOnCalculate(object sender, IWebCalcEventSink_CalculateEvent e)
        {
            if (calculate != null)
            {
                calculate(sender, e);
            }
        }

        /// <summary>
        /// Raising this event calls only handlers added through BeforeCommand. Handlers added
        /// through Command are reached only through RaiseOnCommand.
        /// </summary>
        internal void RaiseOnBeforeCommand(object sender, IWebCalcEventSink_BeforeCommandEvent e)
        {
            if (beforeCommand != null)
            {
                beforeCommand(sender, e);
            }
        }
    }
}
