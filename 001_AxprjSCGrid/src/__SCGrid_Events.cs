/*
 * Declares one class for each data-carrying event of AxSCGrid, 29 in all. Each class's constructor
 * copies its arguments into public fields of the same names, and each has a delegate type that
 * pairs a sender with it. The objects are plain mutable holders: nothing here checks ranges or
 * nulls, and any handler can overwrite any field. A multicast event hands one object to every
 * handler in turn, so a value written by an earlier handler is what a later handler reads. It is
 * also what the raising code sees once the call returns. Events without data use System.EventArgs
 * and need no class here.
 */
namespace AxprjSCGrid
{
	#region Event class definitions

	/// <summary>
	/// The arguments of the grid's events, one public field for each argument of the COM event.
	/// AxSCGridEventMulticaster builds them and copies the ref arguments back from their fields.
	/// </summary>
	public class __SCGrid_SearchResultEvent
	{
		/// <summary>
		/// Both fields are short, so they cover -32768 to 32767; nothing here maps or checks them.
		/// </summary>
		public short idSearch;
		public short pos;
		public __SCGrid_SearchResultEvent(short idSearch, short pos)
		{
			this.idSearch = idSearch;
			this.pos = pos;
		}
	}

	public class __SCGrid_PopulateGridEvent
	{
		/// <summary>
		/// offset is an int while the two rows are short. An offset of 40000 fits, but a startRow
		/// or endRow of 40000 cannot be held.
		/// </summary>
		public int offset;
		public short startRow;
		public short endRow;
		public __SCGrid_PopulateGridEvent(int offset, short startRow, short endRow)
		{
			this.offset = offset;
			this.startRow = startRow;
			this.endRow = endRow;
		}
	}

	public class __SCGrid_TextChangeEvent
	{
		public short row;
		public short col;
		/// <summary>
		/// This class and the cell classes below all take row before col. Swapping the two
		/// arguments still compiles because both are short.
		/// </summary>
		public __SCGrid_TextChangeEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_SplitColsEvent
	{
		public short cols;
		public __SCGrid_SplitColsEvent(short cols)
		{
			this.cols = cols;
		}
	}

	public class __SCGrid_ScrollTrackColEvent
	{
		public short col;
		public __SCGrid_ScrollTrackColEvent(short col)
		{
			this.col = col;
		}
	}

	public class __SCGrid_ScrollTrackRowEvent
	{
		public short row;
		public __SCGrid_ScrollTrackRowEvent(short row)
		{
			this.row = row;
		}
	}

	public class __SCGrid_ResizeRowEvent
	{
		public short row;
		public short newHeight;
		public __SCGrid_ResizeRowEvent(short row, short newHeight)
		{
			this.row = row;
			this.newHeight = newHeight;
		}
	}

	public class __SCGrid_ResizeColEvent
	{
		public short col;
		public short newWidth;
		public __SCGrid_ResizeColEvent(short col, short newWidth)
		{
			this.col = col;
			this.newWidth = newWidth;
		}
	}

	public class __SCGrid_MouseUpEvent
	{
		/// <summary>
		/// button and shift keep the raw short values of the COM event; nothing here maps them to
		/// the Windows Forms MouseButtons or Keys types.
		/// </summary>
		public short button;
		public short shift;
		/// <summary>
		/// Coordinates are float here, unlike the short x and y of BeforeCustom. Moving a value
		/// from here to there needs an explicit cast, which drops any fraction.
		/// </summary>
		public float x;
		public float y;
		public __SCGrid_MouseUpEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class __SCGrid_MouseMoveEvent
	{
		public short button;
		public short shift;
		public float x;
		public float y;
		public __SCGrid_MouseMoveEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class __SCGrid_MouseDownEvent
	{
		public short button;
		public short shift;
		public float x;
		public float y;
		public __SCGrid_MouseDownEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class __SCGrid_OLEStartDragEvent
	{
		/// <summary>
		/// Holds the same DataObject reference the constructor received, so calls made through the
		/// field act on that one object.
		/// </summary>
		public VBRUN.DataObject data;
		public int allowedEffects;
		public __SCGrid_OLEStartDragEvent(VBRUN.DataObject data, int allowedEffects)
		{
			this.data = data;
			this.allowedEffects = allowedEffects;
		}
	}

	public class __SCGrid_OLESetDataEvent
	{
		public VBRUN.DataObject data;
		public short dataFormat;
		public __SCGrid_OLESetDataEvent(VBRUN.DataObject data, short dataFormat)
		{
			this.data = data;
			this.dataFormat = dataFormat;
		}
	}

	public class __SCGrid_OLEGiveFeedbackEvent
	{
		public int effect;
		public bool defaultCursors;
		public __SCGrid_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
		{
			this.effect = effect;
			this.defaultCursors = defaultCursors;
		}
	}

	public class __SCGrid_OLEDragOverEvent
	{
		public VBRUN.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;
		/// <summary>
		/// state exists only in the drag-over event. The drag-drop class below has the other six
		/// fields, in the same order, without it.
		/// </summary>
		public short state;
		public __SCGrid_OLEDragOverEvent(VBRUN.DataObject data, int effect, short button, short shift, float x, float y, short state)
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

	public class __SCGrid_OLEDragDropEvent
	{
		public VBRUN.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;
		public __SCGrid_OLEDragDropEvent(VBRUN.DataObject data, int effect, short button, short shift, float x, float y)
		{
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class __SCGrid_OLECompleteDragEvent
	{
		public int effect;
		public __SCGrid_OLECompleteDragEvent(int effect)
		{
			this.effect = effect;
		}
	}

	public class __SCGrid_KeyUpEvent
	{
		public short keyCode;
		public short shift;
		public __SCGrid_KeyUpEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class __SCGrid_KeyPressEvent
	{
		/// <summary>
		/// KeyPress carries a single keyAscii and no shift, while KeyUp and KeyDown carry keyCode
		/// plus shift.
		/// </summary>
		public short keyAscii;
		public __SCGrid_KeyPressEvent(short keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}

	public class __SCGrid_KeyDownEvent
	{
		public short keyCode;
		public short shift;
		public __SCGrid_KeyDownEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class __SCGrid_CellDblClickEvent
	{
		public short row;
		public short col;
		public __SCGrid_CellDblClickEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_CellClickEvent
	{
		public short row;
		public short col;
		public __SCGrid_CellClickEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_CellChangeEvent
	{
		public short row;
		public short col;
		/// <summary>
		/// bCancel is the only bool among the cell events. It starts as whatever value was passed
		/// in, not as false, so a handler that leaves it untouched keeps that value.
		/// </summary>
		public bool bCancel;
		public __SCGrid_CellChangeEvent(short row, short col, bool bCancel)
		{
			this.row = row;
			this.col = col;
			this.bCancel = bCancel;
		}
	}

	public class __SCGrid_CellOutEvent
	{
		public short row;
		public short col;
		public __SCGrid_CellOutEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_CellOverEvent
	{
		public short row;
		public short col;
		public __SCGrid_CellOverEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_BeforeCustomEvent
	{
		public short row;
		public short col;
		/// <summary>
		/// x, y, width and height are short here, unlike the float x and y of the mouse and drag
		/// events.
		/// </summary>
		public short x;
		public short y;
		public short width;
		public short height;
		public __SCGrid_BeforeCustomEvent(short row, short col, short x, short y, short width, short height)
		{
			this.row = row;
			this.col = col;
			this.x = x;
			this.y = y;
			this.width = width;
			this.height = height;
		}
	}

	public class __SCGrid_BeforeEditEvent
	{
		public short row;
		public short col;
		public __SCGrid_BeforeEditEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_AfterEditEvent
	{
		public short row;
		public short col;
		public __SCGrid_AfterEditEvent(short row, short col)
		{
			this.row = row;
			this.col = col;
		}
	}

	public class __SCGrid_ADOInProgressEvent
	{
		/// <summary>
		/// Both are short and stored unchecked. For a percentage, value * 100 / max is evaluated in
		/// int: 300 of 1200 gives 25, and a max of 0 throws DivideByZeroException.
		/// </summary>
		public short value;
		public short max;
		public __SCGrid_ADOInProgressEvent(short value, short max)
		{
			this.value = value;
			this.max = max;
		}
	}
	#endregion

	#region Event handler delegates

	/// <summary>
	/// Each delegate pairs with the event class of the same stem, and AxSCGrid declares exactly one
	/// event of each delegate type.
	/// </summary>
	public delegate void __SCGrid_SearchResultEventHandler(object sender, __SCGrid_SearchResultEvent e);
	public delegate void __SCGrid_PopulateGridEventHandler(object sender, __SCGrid_PopulateGridEvent e);
	public delegate void __SCGrid_TextChangeEventHandler(object sender, __SCGrid_TextChangeEvent e);
	public delegate void __SCGrid_SplitColsEventHandler(object sender, __SCGrid_SplitColsEvent e);
	public delegate void __SCGrid_ScrollTrackColEventHandler(object sender, __SCGrid_ScrollTrackColEvent e);
	public delegate void __SCGrid_ScrollTrackRowEventHandler(object sender, __SCGrid_ScrollTrackRowEvent e);
	public delegate void __SCGrid_ResizeRowEventHandler(object sender, __SCGrid_ResizeRowEvent e);
	public delegate void __SCGrid_ResizeColEventHandler(object sender, __SCGrid_ResizeColEvent e);
	public delegate void __SCGrid_MouseUpEventHandler(object sender, __SCGrid_MouseUpEvent e);
	public delegate void __SCGrid_MouseMoveEventHandler(object sender, __SCGrid_MouseMoveEvent e);
	public delegate void __SCGrid_MouseDownEventHandler(object sender, __SCGrid_MouseDownEvent e);
	public delegate void __SCGrid_OLEStartDragEventHandler(object sender, __SCGrid_OLEStartDragEvent e);
	public delegate void __SCGrid_OLESetDataEventHandler(object sender, __SCGrid_OLESetDataEvent e);
	public delegate void __SCGrid_OLEGiveFeedbackEventHandler(object sender, __SCGrid_OLEGiveFeedbackEvent e);
	public delegate void __SCGrid_OLEDragOverEventHandler(object sender, __SCGrid_OLEDragOverEvent e);
	public delegate void __SCGrid_OLEDragDropEventHandler(object sender, __SCGrid_OLEDragDropEvent e);
	public delegate void __SCGrid_OLECompleteDragEventHandler(object sender, __SCGrid_OLECompleteDragEvent e);
	public delegate void __SCGrid_KeyUpEventHandler(object sender, __SCGrid_KeyUpEvent e);
	public delegate void __SCGrid_KeyPressEventHandler(object sender, __SCGrid_KeyPressEvent e);
	public delegate void __SCGrid_KeyDownEventHandler(object sender, __SCGrid_KeyDownEvent e);
	public delegate void __SCGrid_CellDblClickEventHandler(object sender, __SCGrid_CellDblClickEvent e);
	public delegate void __SCGrid_CellClickEventHandler(object sender, __SCGrid_CellClickEvent e);
	public delegate void __SCGrid_CellChangeEventHandler(object sender, __SCGrid_CellChangeEvent e);
	public delegate void __SCGrid_CellOutEventHandler(object sender, __SCGrid_CellOutEvent e);
	public delegate void __SCGrid_CellOverEventHandler(object sender, __SCGrid_CellOverEvent e);
	public delegate void __SCGrid_BeforeCustomEventHandler(object sender, __SCGrid_BeforeCustomEvent e);
	public delegate void __SCGrid_BeforeEditEventHandler(object sender, __SCGrid_BeforeEditEvent e);
	public delegate void __SCGrid_AfterEditEventHandler(object sender, __SCGrid_AfterEditEvent e);
	public delegate void __SCGrid_ADOInProgressEventHandler(object sender, __SCGrid_ADOInProgressEvent e);
	#endregion
}
