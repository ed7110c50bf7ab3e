namespace AxMSGrid
{

    /// <summary>
    /// Handler types for the grid's mouse and key events. Each one takes an argument class that
    /// carries that event's data.
    /// </summary>
    public delegate void GridEvents_MouseUpEventHandler(object sender, GridEvents_MouseUpEvent e);

    public delegate void GridEvents_MouseMoveEventHandler(object sender, GridEvents_MouseMoveEvent e);

    public delegate void GridEvents_MouseDownEventHandler(object sender, GridEvents_MouseDownEvent e);

    public delegate void GridEvents_KeyUpEventHandler(object sender, GridEvents_KeyUpEvent e);

    public delegate void GridEvents_KeyPressEventHandler(object sender, GridEvents_KeyPressEvent e);

    public delegate void GridEvents_KeyDownEventHandler(object sender, GridEvents_KeyDownEvent e);
}
