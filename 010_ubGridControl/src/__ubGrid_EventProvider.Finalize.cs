/*
 * On finalization, unadvises every listed sink under the provider's own lock, then clears both
 * fields, leaving the state the last remove leaves.
 */
namespace ubGridControl {
    internal sealed partial class __ubGrid_EventProvider {
        /// <summary>
        /// Unadvises every sink still connected. Dispose runs it through reflection.
        /// </summary>
        ~__ubGrid_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                // A null connection point means nothing is advised, so a repeated run does
                // nothing.
                if (m_ConnectionPoint != null) {
                    foreach (__ubGrid_SinkHelper tmp_EventSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                    }
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
