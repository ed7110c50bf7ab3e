/*
 * Handler signature for pivot table changes; the event object passed in carries the reason as a
 * public field.
 */
namespace AxOWC {
    public delegate void IPivotControlEvents_PivotTableChangeEventHandler (object sender, IPivotControlEvents_PivotTableChangeEvent e);
}
