/*
 * Handler signature for pivot query events; the event object passed in carries the query reason as
 * a public field.
 */
namespace AxOWC {
    public delegate void IPivotControlEvents_QueryEventHandler (object sender, IPivotControlEvents_QueryEvent e);
}
