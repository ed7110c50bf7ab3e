/*
 * Handler signature for pivot view changes; the event object passed in carries the view reason as
 * a public field.
 */
namespace AxOWC {
    public delegate void IPivotControlEvents_ViewChangeEventHandler (object sender, IPivotControlEvents_ViewChangeEvent e);
}
