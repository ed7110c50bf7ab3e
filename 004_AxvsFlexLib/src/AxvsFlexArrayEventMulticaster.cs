/*
 * Connects the vsFlexLib grid's _DvsFlexArrayEvents callbacks to .NET events on AxvsFlexArray.
 * Each callback that has arguments gets an event class, whose constructor copies them into public
 * fields, and a handler delegate taking that class. AxvsFlexArrayEventMulticaster implements the
 * callback interface and passes each object to the wrapper's matching RaiseOn method. Results
 * reach the grid only through ref parameters: a handler's changes to fields backed by by-value
 * arguments are dropped once the call returns. The nine callbacks without arguments each create a
 * new System.EventArgs.
 */
namespace AxvsFlexLib
{
	#region Delegate definitions

	/// <summary>
	/// Handler types of AxvsFlexArray's events that carry data: each takes the wrapper as sender
	/// and the event object below.
	/// </summary>
	public delegate void _DvsFlexArrayEvents_ErrorEventHandler(object sender, _DvsFlexArrayEvents_ErrorEvent e);

	/// <summary>
	/// There are 25 delegates in all, one for each event class below. The nine argument-free
	/// callbacks have no delegate here.
	/// </summary>
	public delegate void _DvsFlexArrayEvents_GetHeaderRowEventHandler(object sender, _DvsFlexArrayEvents_GetHeaderRowEvent e);

	public delegate void _DvsFlexArrayEvents_BeforePageBreakEventHandler(object sender, _DvsFlexArrayEvents_BeforePageBreakEvent e);

	public delegate void _DvsFlexArrayEvents_KeyUpEditEventHandler(object sender, _DvsFlexArrayEvents_KeyUpEditEvent e);

	public delegate void _DvsFlexArrayEvents_KeyDownEditEventHandler(object sender, _DvsFlexArrayEvents_KeyDownEditEvent e);

	public delegate void _DvsFlexArrayEvents_OLEDragDropEventHandler(object sender, _DvsFlexArrayEvents_OLEDragDropEvent e);

	public delegate void _DvsFlexArrayEvents_OLEDragOverEventHandler(object sender, _DvsFlexArrayEvents_OLEDragOverEvent e);

	public delegate void _DvsFlexArrayEvents_OLECompleteDragEventHandler(object sender, _DvsFlexArrayEvents_OLECompleteDragEvent e);

	public delegate void _DvsFlexArrayEvents_OLESetDataEventHandler(object sender, _DvsFlexArrayEvents_OLESetDataEvent e);

	public delegate void _DvsFlexArrayEvents_OLEGiveFeedbackEventHandler(object sender, _DvsFlexArrayEvents_OLEGiveFeedbackEvent e);

	public delegate void _DvsFlexArrayEvents_OLEStartDragEventHandler(object sender, _DvsFlexArrayEvents_OLEStartDragEvent e);

	public delegate void _DvsFlexArrayEvents_DrawCellEventHandler(object sender, _DvsFlexArrayEvents_DrawCellEvent e);

	public delegate void _DvsFlexArrayEvents_BeforeDataRefreshEventHandler(object sender, _DvsFlexArrayEvents_BeforeDataRefreshEvent e);

	public delegate void _DvsFlexArrayEvents_ValidateEventHandler(object sender, _DvsFlexArrayEvents_ValidateEvent e);

	public delegate void _DvsFlexArrayEvents_KeyPressEditEventHandler(object sender, _DvsFlexArrayEvents_KeyPressEditEvent e);

	public delegate void _DvsFlexArrayEvents_BeforeEditEventHandler(object sender, _DvsFlexArrayEvents_BeforeEditEvent e);

	public delegate void _DvsFlexArrayEvents_AfterEditEventHandler(object sender, _DvsFlexArrayEvents_AfterEditEvent e);

	public delegate void _DvsFlexArrayEvents_UserResizedEventHandler(object sender, _DvsFlexArrayEvents_UserResizedEvent e);

	public delegate void _DvsFlexArrayEvents_MouseUpEventHandler(object sender, _DvsFlexArrayEvents_MouseUpEvent e);

	public delegate void _DvsFlexArrayEvents_MouseMoveEventHandler(object sender, _DvsFlexArrayEvents_MouseMoveEvent e);

	public delegate void _DvsFlexArrayEvents_MouseDownEventHandler(object sender, _DvsFlexArrayEvents_MouseDownEvent e);

	public delegate void _DvsFlexArrayEvents_KeyUpEventHandler(object sender, _DvsFlexArrayEvents_KeyUpEvent e);

	public delegate void _DvsFlexArrayEvents_KeyPressEventHandler(object sender, _DvsFlexArrayEvents_KeyPressEvent e);

	public delegate void _DvsFlexArrayEvents_KeyDownEventHandler(object sender, _DvsFlexArrayEvents_KeyDownEvent e);

	public delegate void _DvsFlexArrayEvents_CompareEventHandler(object sender, _DvsFlexArrayEvents_CompareEvent e);

	#endregion

	#region Event class definitions

	/// <summary>
	/// Each event object holds the sink method's arguments in fields of the same names. A field of
	/// a ref argument is what the multicaster copies back to the control once the handlers return.
	/// </summary>
	public class _DvsFlexArrayEvents_ErrorEvent
	{
		/// <summary>
		/// errorCode comes in by value, so a handler that changes it affects only later handlers.
		/// showMsgBox is ref and is written back to the grid.
		/// </summary>
		public int errorCode;
		public bool showMsgBox;
		
		public _DvsFlexArrayEvents_ErrorEvent(int errorCode, bool showMsgBox)
		{
			this.errorCode = errorCode;
			this.showMsgBox = showMsgBox;
		}
	}

	public class _DvsFlexArrayEvents_GetHeaderRowEvent
	{
		/// <summary>
		/// Only headerRow is copied back; row stays with the handlers. For example, if row 12
		/// arrives with headerRow 0 and a handler sets headerRow = 1, the grid receives 1.
		/// </summary>
		public int row;
		public int headerRow;
		
		public _DvsFlexArrayEvents_GetHeaderRowEvent(int row, int headerRow)
		{
			this.row = row;
			this.headerRow = headerRow;
		}
	}

	public class _DvsFlexArrayEvents_BeforePageBreakEvent
	{
		public int row;
		/// <summary>
		/// breakOK is ref and goes back to the grid. It starts as whatever value the grid passed
		/// in.
		/// </summary>
		public bool breakOK;
		
		public _DvsFlexArrayEvents_BeforePageBreakEvent(int row, bool breakOK)
		{
			this.row = row;
			this.breakOK = breakOK;
		}
	}

	public class _DvsFlexArrayEvents_KeyUpEditEvent
	{
		public int row;
		public int col;
		/// <summary>
		/// keyCode is copied back after the handlers; row, col and shift are by value and are not.
		/// </summary>
		public short keyCode;
		public short shift;
		
		public _DvsFlexArrayEvents_KeyUpEditEvent(int row, int col, short keyCode, short shift)
		{
			this.row = row;
			this.col = col;
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _DvsFlexArrayEvents_KeyDownEditEvent
	{
		public int row;
		public int col;
		public short keyCode;
		public short shift;
		
		public _DvsFlexArrayEvents_KeyDownEditEvent(int row, int col, short keyCode, short shift)
		{
			this.row = row;
			this.col = col;
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _DvsFlexArrayEvents_OLEDragDropEvent
	{
		/// <summary>
		/// Every field of this class is backed by a ref argument. A handler can even replace data
		/// with another DataObject reference, and the grid receives that reference.
		/// </summary>
		public vsFlexLib.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;
		
		public _DvsFlexArrayEvents_OLEDragDropEvent(vsFlexLib.DataObject data, int effect, short button, short shift, float x, float y)
		{
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _DvsFlexArrayEvents_OLEDragOverEvent
	{
		public vsFlexLib.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;
		/// <summary>
		/// state is the one field the drag-over class adds; it is ref like the other six and is
		/// copied back too.
		/// </summary>
		public short state;
		
		public _DvsFlexArrayEvents_OLEDragOverEvent(vsFlexLib.DataObject data, int effect, short button, short shift, float x, float y, short state)
		{
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
			this.state = state;
		}
	}

	public class _DvsFlexArrayEvents_OLECompleteDragEvent
	{
		/// <summary>
		/// effect is ref, so a handler's new value is what the grid receives.
		/// </summary>
		public int effect;
		
		public _DvsFlexArrayEvents_OLECompleteDragEvent(int effect)
		{
			this.effect = effect;
		}
	}

	public class _DvsFlexArrayEvents_OLESetDataEvent
	{
		public vsFlexLib.DataObject data;
		/// <summary>
		/// Both data and dataFormat are ref and both are copied back.
		/// </summary>
		public short dataFormat;
		
		public _DvsFlexArrayEvents_OLESetDataEvent(vsFlexLib.DataObject data, short dataFormat)
		{
			this.data = data;
			this.dataFormat = dataFormat;
		}
	}

	public class _DvsFlexArrayEvents_OLEGiveFeedbackEvent
	{
		public int effect;
		/// <summary>
		/// effect and defaultCursors are both ref and both go back to the grid.
		/// </summary>
		public bool defaultCursors;
		
		public _DvsFlexArrayEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
		{
			this.effect = effect;
			this.defaultCursors = defaultCursors;
		}
	}

	public class _DvsFlexArrayEvents_OLEStartDragEvent
	{
		public vsFlexLib.DataObject data;
		/// <summary>
		/// data and allowedEffects are both ref, so either can be replaced by a handler.
		/// </summary>
		public int allowedEffects;
		
		public _DvsFlexArrayEvents_OLEStartDragEvent(vsFlexLib.DataObject data, int allowedEffects)
		{
			this.data = data;
			this.allowedEffects = allowedEffects;
		}
	}

	public class _DvsFlexArrayEvents_DrawCellEvent
	{
		/// <summary>
		/// hDC is held as an int. Like row, col and the four edges it is by value and goes one way,
		/// so only done returns to the grid.
		/// </summary>
		public int hDC;
		public int row;
		public int col;
		public int left;
		public int top;
		public int right;
		public int bottom;
		/// <summary>
		/// done starts as the grid passed it, so a handler that leaves it alone hands the same
		/// value back.
		/// </summary>
		public bool done;
		
		public _DvsFlexArrayEvents_DrawCellEvent(int hDC, int row, int col, int left, int top, int right, int bottom, bool done)
		{
			this.hDC = hDC;
			this.row = row;
			this.col = col;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.done = done;
		}
	}

	public class _DvsFlexArrayEvents_BeforeDataRefreshEvent
	{
		/// <summary>
		/// cancel is the only argument of BeforeDataRefresh, and it is ref.
		/// </summary>
		public bool cancel;
		
		public _DvsFlexArrayEvents_BeforeDataRefreshEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}

	public class _DvsFlexArrayEvents_ValidateEvent
	{
		public int row;
		public int col;
		/// <summary>
		/// row and col are by value; only cancel is copied back.
		/// </summary>
		public bool cancel;
		
		public _DvsFlexArrayEvents_ValidateEvent(int row, int col, bool cancel)
		{
			this.row = row;
			this.col = col;
			this.cancel = cancel;
		}
	}

	public class _DvsFlexArrayEvents_KeyPressEditEvent
	{
		public int row;
		public int col;
		/// <summary>
		/// keyAscii is ref, so a handler can replace the character the grid receives; row and col
		/// are by value.
		/// </summary>
		public short keyAscii;
		
		public _DvsFlexArrayEvents_KeyPressEditEvent(int row, int col, short keyAscii)
		{
			this.row = row;
			this.col = col;
			this.keyAscii = keyAscii;
		}
	}

	public class _DvsFlexArrayEvents_BeforeEditEvent
	{
		public int row;
		public int col;
		public bool cancel;
		
		public _DvsFlexArrayEvents_BeforeEditEvent(int row, int col, bool cancel)
		{
			this.row = row;
			this.col = col;
			this.cancel = cancel;
		}
	}

	public class _DvsFlexArrayEvents_AfterEditEvent
	{
		/// <summary>
		/// AfterEdit takes no ref argument, so writes to these fields never reach the grid. The
		/// same holds for UserResized.
		/// </summary>
		public int row;
		public int col;
		
		public _DvsFlexArrayEvents_AfterEditEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class _DvsFlexArrayEvents_UserResizedEvent
	{
		public int row;
		public int col;
		
		public _DvsFlexArrayEvents_UserResizedEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class _DvsFlexArrayEvents_MouseUpEvent
	{
		public short button;
		public short shift;
		/// <summary>
		/// Coordinates are int here, while the OLE drag events use float. No mouse field returns to
		/// the grid, because MouseUp, MouseMove and MouseDown take every argument by value.
		/// </summary>
		public int x;
		public int y;
		
		public _DvsFlexArrayEvents_MouseUpEvent(short button, short shift, int x, int y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _DvsFlexArrayEvents_MouseMoveEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		
		public _DvsFlexArrayEvents_MouseMoveEvent(short button, short shift, int x, int y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _DvsFlexArrayEvents_MouseDownEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		
		public _DvsFlexArrayEvents_MouseDownEvent(short button, short shift, int x, int y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _DvsFlexArrayEvents_KeyUpEvent
	{
		/// <summary>
		/// keyCode is ref and copied back; shift is by value.
		/// </summary>
		public short keyCode;
		public short shift;
		
		public _DvsFlexArrayEvents_KeyUpEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _DvsFlexArrayEvents_KeyPressEvent
	{
		/// <summary>
		/// keyAscii is ref and copied back after the handlers.
		/// </summary>
		public short keyAscii;
		
		public _DvsFlexArrayEvents_KeyPressEvent(short keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}

	public class _DvsFlexArrayEvents_KeyDownEvent
	{
		public short keyCode;
		public short shift;
		
		public _DvsFlexArrayEvents_KeyDownEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _DvsFlexArrayEvents_CompareEvent
	{
		/// <summary>
		/// All three fields are ref, including both row numbers, so a handler that changes row1 or
		/// row2 alters what the grid gets back, not just cmp.
		/// </summary>
		public int row1;
		public int row2;
		public short cmp;
		
		public _DvsFlexArrayEvents_CompareEvent(int row1, int row2, short cmp)
		{
			this.row1 = row1;
			this.row2 = row2;
			this.cmp = cmp;
		}
	}

	#endregion

	#region Event Multicaster class definitions

	/// <summary>
	/// Receives the grid's _DvsFlexArrayEvents calls and re-raises each one on the wrapper. Every
	/// method builds the event object from its arguments, raises it with parent as sender, then
	/// writes each ref argument back from that object.
	/// </summary>
	public class AxvsFlexArrayEventMulticaster : vsFlexLib._DvsFlexArrayEvents
	{
		/// <summary>
		/// Must not be null: every sink method dereferences it.
		/// </summary>
		private AxvsFlexArray parent;
		
		public AxvsFlexArrayEventMulticaster(AxvsFlexArray parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// The copy-back has to come after the raise. Reading the fields any earlier would return
		/// the grid's own values and lose whatever the handlers set.
		/// </summary>
		public virtual void Error(int errorCode, ref bool showMsgBox)
		{
			_DvsFlexArrayEvents_ErrorEvent e = new _DvsFlexArrayEvents_ErrorEvent(errorCode, showMsgBox);
			this.parent.RaiseOnError(parent, e);
			// This runs even if no handler was attached, in which case the grid gets its own value
			// back unchanged.
			showMsgBox = e.showMsgBox;
		}
		
		public virtual void GetHeaderRow(int row, ref int headerRow)
		{
			_DvsFlexArrayEvents_GetHeaderRowEvent e = new _DvsFlexArrayEvents_GetHeaderRowEvent(row, headerRow);
			this.parent.RaiseOnGetHeaderRow(parent, e);
			headerRow = e.headerRow;
		}
		
		public virtual void BeforePageBreak(int row, ref bool breakOK)
		{
			_DvsFlexArrayEvents_BeforePageBreakEvent e = new _DvsFlexArrayEvents_BeforePageBreakEvent(row, breakOK);
			this.parent.RaiseOnBeforePageBreak(parent, e);
			breakOK = e.breakOK;
		}
		
		/// <summary>
		/// shift is passed to the handlers but cannot be written back, since it is by value in the
		/// signature.
		/// </summary>
		public virtual void KeyUpEdit(int row, int col, ref short keyCode, short shift)
		{
			_DvsFlexArrayEvents_KeyUpEditEvent e = new _DvsFlexArrayEvents_KeyUpEditEvent(row, col, keyCode, shift);
			this.parent.RaiseOnKeyUpEdit(parent, e);
			keyCode = e.keyCode;
		}
		
		public virtual void KeyDownEdit(int row, int col, ref short keyCode, short shift)
		{
			_DvsFlexArrayEvents_KeyDownEditEvent e = new _DvsFlexArrayEvents_KeyDownEditEvent(row, col, keyCode, shift);
			this.parent.RaiseOnKeyDownEdit(parent, e);
			keyCode = e.keyCode;
		}
		
		/// <summary>
		/// Six ref arguments, six copy-backs. Each assignment reads a different field, so their
		/// order has no effect.
		/// </summary>
		public virtual void OLEDragDrop(ref vsFlexLib.DataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
		{
			_DvsFlexArrayEvents_OLEDragDropEvent e = new _DvsFlexArrayEvents_OLEDragDropEvent(data, effect, button, shift, x, y);
			this.parent.RaiseOnOLEDragDrop(parent, e);
			data = e.data;
			effect = e.effect;
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}
		
		public virtual void OLEDragOver(ref vsFlexLib.DataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
		{
			_DvsFlexArrayEvents_OLEDragOverEvent e = new _DvsFlexArrayEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
			this.parent.RaiseOnOLEDragOver(parent, e);
			data = e.data;
			effect = e.effect;
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
			// state is the seventh copy-back and exists only for drag-over.
			state = e.state;
		}
		
		public virtual void OLECompleteDrag(ref int effect)
		{
			_DvsFlexArrayEvents_OLECompleteDragEvent e = new _DvsFlexArrayEvents_OLECompleteDragEvent(effect);
			this.parent.RaiseOnOLECompleteDrag(parent, e);
			effect = e.effect;
		}
		
		public virtual void OLESetData(ref vsFlexLib.DataObject data, ref short dataFormat)
		{
			_DvsFlexArrayEvents_OLESetDataEvent e = new _DvsFlexArrayEvents_OLESetDataEvent(data, dataFormat);
			this.parent.RaiseOnOLESetData(parent, e);
			data = e.data;
			dataFormat = e.dataFormat;
		}
		
		public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
		{
			_DvsFlexArrayEvents_OLEGiveFeedbackEvent e = new _DvsFlexArrayEvents_OLEGiveFeedbackEvent(effect, defaultCursors);
			this.parent.RaiseOnOLEGiveFeedback(parent, e);
			effect = e.effect;
			defaultCursors = e.defaultCursors;
		}
		
		public virtual void OLEStartDrag(ref vsFlexLib.DataObject data, ref int allowedEffects)
		{
			_DvsFlexArrayEvents_OLEStartDragEvent e = new _DvsFlexArrayEvents_OLEStartDragEvent(data, allowedEffects);
			this.parent.RaiseOnOLEStartDrag(parent, e);
			data = e.data;
			allowedEffects = e.allowedEffects;
		}
		
		/// <summary>
		/// Only done is ref; the device context, cell and rectangle go one way.
		/// </summary>
		public virtual void DrawCell(int hDC, int row, int col, int left, int top, int right, int bottom, ref bool done)
		{
			_DvsFlexArrayEvents_DrawCellEvent e = new _DvsFlexArrayEvents_DrawCellEvent(hDC, row, col, left, top, right, bottom, done);
			this.parent.RaiseOnDrawCell(parent, e);
			done = e.done;
		}
		
		/// <summary>
		/// A new EventArgs is created on each call; it carries no data and nothing comes back.
		/// </summary>
		public virtual void AfterDataRefresh()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnAfterDataRefresh(parent, e);
		}
		
		/// <summary>
		/// cancel goes back to the grid, holding whatever the last handler to write it left there.
		/// </summary>
		public virtual void BeforeDataRefresh(ref bool cancel)
		{
			_DvsFlexArrayEvents_BeforeDataRefreshEvent e = new _DvsFlexArrayEvents_BeforeDataRefreshEvent(cancel);
			this.parent.RaiseOnBeforeDataRefresh(parent, e);
			cancel = e.cancel;
		}
		
		public virtual void Validate(int row, int col, ref bool cancel)
		{
			_DvsFlexArrayEvents_ValidateEvent e = new _DvsFlexArrayEvents_ValidateEvent(row, col, cancel);
			this.parent.RaiseOnValidate(parent, e);
			cancel = e.cancel;
		}
		
		public virtual void KeyPressEdit(int row, int col, ref short keyAscii)
		{
			_DvsFlexArrayEvents_KeyPressEditEvent e = new _DvsFlexArrayEvents_KeyPressEditEvent(row, col, keyAscii);
			this.parent.RaiseOnKeyPressEdit(parent, e);
			keyAscii = e.keyAscii;
		}
		
		public virtual void BeforeEdit(int row, int col, ref bool cancel)
		{
			_DvsFlexArrayEvents_BeforeEditEvent e = new _DvsFlexArrayEvents_BeforeEditEvent(row, col, cancel);
			this.parent.RaiseOnBeforeEdit(parent, e);
			cancel = e.cancel;
		}
		
		/// <summary>
		/// There is no ref argument, so nothing is copied back. The same holds for UserResized and
		/// the three mouse methods.
		/// </summary>
		public virtual void AfterEdit(int row, int col)
		{
			_DvsFlexArrayEvents_AfterEditEvent e = new _DvsFlexArrayEvents_AfterEditEvent(row, col);
			this.parent.RaiseOnAfterEdit(parent, e);
		}
		
		public virtual void Collapsed()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnCollapsed(parent, e);
		}
		
		public virtual void UserResized(int row, int col)
		{
			_DvsFlexArrayEvents_UserResizedEvent e = new _DvsFlexArrayEvents_UserResizedEvent(row, col);
			this.parent.RaiseOnUserResized(parent, e);
		}
		
		/// <summary>
		/// Raised through RaiseOnMouseUpEvent, not RaiseOnMouseUp. The same suffix applies to
		/// MouseMove, MouseDown, KeyUp, KeyPress and KeyDown.
		/// </summary>
		public virtual void MouseUp(short button, short shift, int x, int y)
		{
			_DvsFlexArrayEvents_MouseUpEvent e = new _DvsFlexArrayEvents_MouseUpEvent(button, shift, x, y);
			this.parent.RaiseOnMouseUpEvent(parent, e);
		}
		
		public virtual void MouseMove(short button, short shift, int x, int y)
		{
			_DvsFlexArrayEvents_MouseMoveEvent e = new _DvsFlexArrayEvents_MouseMoveEvent(button, shift, x, y);
			this.parent.RaiseOnMouseMoveEvent(parent, e);
		}
		
		public virtual void MouseDown(short button, short shift, int x, int y)
		{
			_DvsFlexArrayEvents_MouseDownEvent e = new _DvsFlexArrayEvents_MouseDownEvent(button, shift, x, y);
			this.parent.RaiseOnMouseDownEvent(parent, e);
		}
		
		/// <summary>
		/// Only keyCode can change on the way back; shift is by value.
		/// </summary>
		public virtual void KeyUp(ref short keyCode, short shift)
		{
			_DvsFlexArrayEvents_KeyUpEvent e = new _DvsFlexArrayEvents_KeyUpEvent(keyCode, shift);
			this.parent.RaiseOnKeyUpEvent(parent, e);
			keyCode = e.keyCode;
		}
		
		public virtual void KeyPress(ref short keyAscii)
		{
			_DvsFlexArrayEvents_KeyPressEvent e = new _DvsFlexArrayEvents_KeyPressEvent(keyAscii);
			this.parent.RaiseOnKeyPressEvent(parent, e);
			keyAscii = e.keyAscii;
		}
		
		public virtual void KeyDown(ref short keyCode, short shift)
		{
			_DvsFlexArrayEvents_KeyDownEvent e = new _DvsFlexArrayEvents_KeyDownEvent(keyCode, shift);
			this.parent.RaiseOnKeyDownEvent(parent, e);
			keyCode = e.keyCode;
		}
		
		/// <summary>
		/// DblClick maps to RaiseOnDblClick, while Click below maps to RaiseOnClickEvent.
		/// </summary>
		public virtual void DblClick()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnDblClick(parent, e);
		}
		
		/// <summary>
		/// Raised through RaiseOnClickEvent, not RaiseOnClick.
		/// </summary>
		public virtual void Click()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnClickEvent(parent, e);
		}
		
		/// <summary>
		/// Example: row1 4, row2 9 and cmp 0 come in, and a handler sets cmp = 1. The grid then
		/// gets back 4, 9 and 1, because all three are written from the same object.
		/// </summary>
		public virtual void Compare(ref int row1, ref int row2, ref short cmp)
		{
			_DvsFlexArrayEvents_CompareEvent e = new _DvsFlexArrayEvents_CompareEvent(row1, row2, cmp);
			this.parent.RaiseOnCompare(parent, e);
			row1 = e.row1;
			row2 = e.row2;
			// cmp is written last, but each assignment reads its own field, so the order makes no
			// difference.
			cmp = e.cmp;
		}
		
		public virtual void Scroll()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnScroll(parent, e);
		}
		
		public virtual void LeaveCell()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnLeaveCell(parent, e);
		}
		
		public virtual void EnterCell()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnEnterCell(parent, e);
		}
		
		/// <summary>
		/// RowColChange and SelChange pass no data, so handlers must query the wrapper for the
		/// current state.
		/// </summary>
		public virtual void RowColChange()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnRowColChange(parent, e);
		}
		
		public virtual void SelChange()
		{
			System.EventArgs e = new System.EventArgs();
			this.parent.RaiseOnSelChange(parent, e);
		}
	}

	#endregion
}
