/*
 * Acts as one COM event sink: the control calls these GridEvents methods, and each one forwards to
 * its delegate field when that field is set. GridEvents_EventProvider creates one helper for each
 * added handler, fills in a single delegate field plus the cookie from Advise, and later passes
 * that cookie to Unadvise.
 */
using System.Runtime.InteropServices;

namespace MSGrid
{
    /// <summary>
    /// ClassInterfaceType.None means COM sees only the GridEvents interface this class implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class GridEvents_SinkHelper : GridEvents
    {
        public GridEvents_MouseUpEventHandler m_MouseUpDelegate;
        public GridEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public GridEvents_MouseDownEventHandler m_MouseDownDelegate;
        public GridEvents_KeyUpEventHandler m_KeyUpDelegate;
        public GridEvents_KeyPressEventHandler m_KeyPressDelegate;
        public GridEvents_KeyDownEventHandler m_KeyDownDelegate;
        public GridEvents_DblClickEventHandler m_DblClickDelegate;
        public GridEvents_ClickEventHandler m_ClickDelegate;
        public GridEvents_SelChangeEventHandler m_SelChangeDelegate;
        public GridEvents_RowColChangeEventHandler m_RowColChangeDelegate;
        /// <summary>
        /// Cookie returned by Advise. It is 0 until the provider stores it and is handed back to
        /// Unadvise on removal.
        /// </summary>
        public int m_dwCookie;
        public void MouseUp(short Button, short Shift, int X, int Y)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(Button, Shift, X, Y);
                return;
            }
        }
        public void MouseMove(short Button, short Shift, int X, int Y)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(Button, Shift, X, Y);
                return;
            }
        }
        public void MouseDown(short Button, short Shift, int X, int Y)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(Button, Shift, X, Y);
                return;
            }
        }
        /// <summary>
        /// KeyCode and Shift are by ref, so a handler that changes them changes the values the
        /// control sees after the call returns.
        /// </summary>
        public void KeyUp(ref short KeyCode, ref short Shift)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(ref KeyCode, ref Shift);
                return;
            }
        }
        /// <summary>
        /// KeyAscii is passed by ref the same way, so a handler can replace the key value.
        /// </summary>
        public void KeyPress(ref short KeyAscii)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(ref KeyAscii);
                return;
            }
        }
        public void KeyDown(ref short KeyCode, ref short Shift)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(ref KeyCode, ref Shift);
                return;
            }
        }
        /// <summary>
        /// An event whose delegate is unset returns without doing anything. That is the usual case,
        /// since each helper holds only one delegate.
        /// </summary>
        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate();
                return;
            }
        }
        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate();
                return;
            }
        }
        public void SelChange()
        {
            if (m_SelChangeDelegate != null)
            {
                m_SelChangeDelegate();
                return;
            }
        }
        public void RowColChange()
        {
            if (m_RowColChangeDelegate != null)
            {
                m_RowColChangeDelegate();
                return;
            }
        }
        /// <summary>
        /// Starts with every delegate null and the cookie at 0; the provider then sets one delegate
        /// and the cookie.
        /// </summary>
        internal GridEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_SelChangeDelegate = null;
            m_RowColChangeDelegate = null;
        }

    }
}
