/*
 * Handler signature that takes the sender and a _NavigationEvent_ButtonClickEvent argument object.
 */
namespace AxOWC {
    public delegate void _NavigationEvent_ButtonClickEventHandler (object sender, _NavigationEvent_ButtonClickEvent e);
}
