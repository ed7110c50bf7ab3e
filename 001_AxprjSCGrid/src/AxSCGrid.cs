/*
 * Hosts the COM grid named by the Clsid attribute as a Windows Forms control, through AxHost.
 * AxHost calls AttachInterfaces, which casts the created COM object into ocx. It then calls
 * CreateSink, which builds an AxSCGridEventMulticaster around this wrapper and advises it on the
 * __SCGrid connection point of that same ocx. DetachSink later disconnects through the stored
 * cookie. The multicaster holds this wrapper, so it can reach the internal RaiseOn methods, and
 * each of those passes its sender and argument object unchanged to the public event of the same
 * name. All three overrides catch and drop any exception, so a failed cast or advise throws
 * nothing to the host.
 */
using System;
using System.Windows.Forms;

namespace AxprjSCGrid
{
	/// <summary>
	///This class contains the wrapper code for the ActiveX control.
	/// </summary>
	[AxHost.Clsid("{28fdfe32-68c4-11d4-92bf-8364e6807441}")]
	public class AxSCGrid : AxHost
	{
		#region Fields, constructor and events

		/// <summary>
		/// The typed view of the hosted control. It stays null until AttachInterfaces has run, and
		/// CreateSink hands it to the connection point as the event source.
		/// </summary>
		private prjSCGrid._SCGrid ocx;
		/// <summary>
		/// Holds a reference to the sink from CreateSink onward. Nothing in this class clears it.
		/// </summary>
		private AxSCGridEventMulticaster eventMulticaster;
		/// <summary>
		/// The only handle DetachSink has for undoing the advise. If CreateSink failed before
		/// assigning it, Disconnect has nothing to call on, and the resulting exception ends in
		/// DetachSink's catch.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
        
		/// <summary>Creates a new instance of the AxSCGrid class.</summary>
		public AxSCGrid() : base("28fdfe32-68c4-11d4-92bf-8364e6807441")
		{
		}
		
		/// <summary>
		/// Events that carry data use a delegate whose argument object has public, writable fields.
		/// The four that carry none (ValidateRow, Scroll, DblClick and ClickEvent) use
		/// System.EventHandler.
		/// </summary>
		public event __SCGrid_SearchResultEventHandler SearchResult;
		
		public event __SCGrid_PopulateGridEventHandler PopulateGrid;
		
		public event System.EventHandler ValidateRow;
		
		public event __SCGrid_TextChangeEventHandler TextChange;
		
		public event __SCGrid_SplitColsEventHandler SplitColsEvent;
		
		public event __SCGrid_ScrollTrackColEventHandler ScrollTrackCol;
		
		public event __SCGrid_ScrollTrackRowEventHandler ScrollTrackRow;
		
		/// <summary>
		/// Control declares no Scroll event, so this one keeps its plain name. DblClick also keeps
		/// its name because it differs from Control's DoubleClick.
		/// </summary>
		public event System.EventHandler Scroll;
		
		public event __SCGrid_ResizeRowEventHandler ResizeRow;
		
		public event __SCGrid_ResizeColEventHandler ResizeCol;
		
		/// <summary>
		/// Control already declares MouseUp, MouseMove, MouseDown, KeyUp, KeyPress, KeyDown and
		/// Click, so the grid's versions carry an Event suffix. A handler added to Control's own
		/// event of that name is not called when the grid fires.
		/// </summary>
		public event __SCGrid_MouseUpEventHandler MouseUpEvent;
		
		public event __SCGrid_MouseMoveEventHandler MouseMoveEvent;
		
		public event __SCGrid_MouseDownEventHandler MouseDownEvent;
		
		public event __SCGrid_OLEStartDragEventHandler OLEStartDrag;
		
		public event __SCGrid_OLESetDataEventHandler OLESetData;
		
		public event __SCGrid_OLEGiveFeedbackEventHandler OLEGiveFeedback;
		
		public event __SCGrid_OLEDragOverEventHandler OLEDragOver;
		
		public event __SCGrid_OLEDragDropEventHandler OLEDragDrop;
		
		public event __SCGrid_OLECompleteDragEventHandler OLECompleteDrag;
		
		public event __SCGrid_KeyUpEventHandler KeyUpEvent;
		
		public event __SCGrid_KeyPressEventHandler KeyPressEvent;
		
		public event __SCGrid_KeyDownEventHandler KeyDownEvent;
		
		public event System.EventHandler DblClick;
		
		public event System.EventHandler ClickEvent;
		
		public event __SCGrid_CellDblClickEventHandler CellDblClick;
		
		public event __SCGrid_CellClickEventHandler CellClick;
		
		public event __SCGrid_CellChangeEventHandler CellChange;
		
		public event __SCGrid_CellOutEventHandler CellOut;
		
		public event __SCGrid_CellOverEventHandler CellOver;
		
		public event __SCGrid_BeforeCustomEventHandler BeforeCustom;
		
		public event __SCGrid_BeforeEditEventHandler BeforeEdit;
		
		public event __SCGrid_AfterEditEventHandler AfterEdit;
		
		public event __SCGrid_ADOInProgressEventHandler ADOInProgress;
		#endregion
		#region Event sink and the methods that raise the events
	
		/// <summary>
		/// Hooks up the raw event interfaces of the underlying ActiveX control.
		/// </summary>
		protected override void CreateSink()
		{
			try 
			{
				// The sink is built first because ConnectionPointCookie needs the object it is to
				// advise.
				eventMulticaster = new AxSCGridEventMulticaster(this);
				// Advises the sink on ocx for the __SCGrid interface. If the sink does not
				// implement that interface, or ocx is not yet set, this throws, and the catch
				// below leaves no events wired.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(prjSCGrid.__SCGrid));
			}
			catch(Exception){}
		}
		/// <summary>
		/// Disconnects the underlying ActiveX event sink.
		/// </summary>
		protected override void DetachSink()
		{
			try 
			{
				// After this the control no longer calls into the multicaster.
				cookie.Disconnect();
			}
			catch(Exception){}
		}
		/// <summary>
		/// Obtains the control's interface from the underlying ActiveX control.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try 
			{
				// GetOcx returns the created COM object. CreateSink depends on this cast to
				// _SCGrid having succeeded.
				ocx = (prjSCGrid._SCGrid) GetOcx();
			}
			catch(Exception){}
		}

		/// <summary>
		/// Invokes the event only when it has handlers; with none attached the argument object is
		/// simply dropped. Every RaiseOn method below has this same check-then-call form.
		/// </summary>
		internal void RaiseOnSearchResult(object sender, __SCGrid_SearchResultEvent e)
		{
			if(SearchResult != null) SearchResult(sender,e);
		}
		
		internal void RaiseOnPopulateGrid(object sender, __SCGrid_PopulateGridEvent e)
		{
			if(PopulateGrid != null) PopulateGrid(sender,e);
		}
		
		/// <summary>
		/// This method does not create an EventArgs; plain events receive whatever object the
		/// caller passes.
		/// </summary>
		internal void RaiseOnValidateRow(object sender, System.EventArgs e)
		{
			if(ValidateRow != null) ValidateRow(sender,e);
		}
		
		internal void RaiseOnTextChange(object sender, __SCGrid_TextChangeEvent e)
		{
			if(TextChange != null) TextChange(sender,e);
		}
		
		internal void RaiseOnSplitColsEvent(object sender, __SCGrid_SplitColsEvent e)
		{
			if(SplitColsEvent != null) SplitColsEvent(sender,e);
		}
		
		internal void RaiseOnScrollTrackCol(object sender, __SCGrid_ScrollTrackColEvent e)
		{
			if(ScrollTrackCol != null) ScrollTrackCol(sender,e);
		}
		
		internal void RaiseOnScrollTrackRow(object sender, __SCGrid_ScrollTrackRowEvent e)
		{
			if(ScrollTrackRow != null) ScrollTrackRow(sender,e);
		}
		
		internal void RaiseOnScroll(object sender, System.EventArgs e)
		{
			if(Scroll != null) Scroll(sender,e);
		}
		
		internal void RaiseOnResizeRow(object sender, __SCGrid_ResizeRowEvent e)
		{
			if(ResizeRow != null) ResizeRow(sender,e);
		}
		
		internal void RaiseOnResizeCol(object sender, __SCGrid_ResizeColEvent e)
		{
			if(ResizeCol != null) ResizeCol(sender,e);
		}
		
		internal void RaiseOnMouseUpEvent(object sender, __SCGrid_MouseUpEvent e)
		{
			if(MouseUpEvent != null) MouseUpEvent(sender,e);
		}
		
		internal void RaiseOnMouseMoveEvent(object sender, __SCGrid_MouseMoveEvent e)
		{
			if(MouseMoveEvent != null) MouseMoveEvent(sender,e);
		}
		
		internal void RaiseOnMouseDownEvent(object sender, __SCGrid_MouseDownEvent e)
		{
			if(MouseDownEvent != null) MouseDownEvent(sender,e);
		}
		
		internal void RaiseOnOLEStartDrag(object sender, __SCGrid_OLEStartDragEvent e)
		{
			if(OLEStartDrag != null) OLEStartDrag(sender,e);
		}
		
		internal void RaiseOnOLESetData(object sender, __SCGrid_OLESetDataEvent e)
		{
			if(OLESetData != null) OLESetData(sender,e);
		}
		
		internal void RaiseOnOLEGiveFeedback(object sender, __SCGrid_OLEGiveFeedbackEvent e)
		{
			if(OLEGiveFeedback != null) OLEGiveFeedback(sender,e);
		}
		
		internal void RaiseOnOLEDragOver(object sender, __SCGrid_OLEDragOverEvent e)
		{
			if(OLEDragOver != null) OLEDragOver(sender,e);
		}
		
		internal void RaiseOnOLEDragDrop(object sender, __SCGrid_OLEDragDropEvent e)
		{
			if(OLEDragDrop != null) OLEDragDrop(sender,e);
		}
		
		internal void RaiseOnOLECompleteDrag(object sender, __SCGrid_OLECompleteDragEvent e)
		{
			if(OLECompleteDrag != null) OLECompleteDrag(sender,e);
		}
		
		internal void RaiseOnKeyUpEvent(object sender, __SCGrid_KeyUpEvent e)
		{
			if(KeyUpEvent != null) KeyUpEvent(sender,e);
		}
		
		internal void RaiseOnKeyPressEvent(object sender, __SCGrid_KeyPressEvent e)
		{
			if(KeyPressEvent != null) KeyPressEvent(sender,e);
		}
		
		internal void RaiseOnKeyDownEvent(object sender, __SCGrid_KeyDownEvent e)
		{
			if(KeyDownEvent != null) KeyDownEvent(sender,e);
		}
		
		internal void RaiseOnDblClick(object sender, System.EventArgs e)
		{
			if(DblClick != null) DblClick(sender,e);
		}
		
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if(ClickEvent != null) ClickEvent(sender,e);
		}
		
		internal void RaiseOnCellDblClick(object sender, __SCGrid_CellDblClickEvent e)
		{
			if(CellDblClick != null) CellDblClick(sender,e);
		}
		
		internal void RaiseOnCellClick(object sender, __SCGrid_CellClickEvent e)
		{
			if(CellClick != null) CellClick(sender,e);
		}
		
		internal void RaiseOnCellChange(object sender, __SCGrid_CellChangeEvent e)
		{
			if(CellChange != null) CellChange(sender,e);
		}
		
		internal void RaiseOnCellOut(object sender, __SCGrid_CellOutEvent e)
		{
			if(CellOut != null) CellOut(sender,e);
		}
		
		internal void RaiseOnCellOver(object sender, __SCGrid_CellOverEvent e)
		{
			if(CellOver != null) CellOver(sender,e);
		}
		
		internal void RaiseOnBeforeCustom(object sender, __SCGrid_BeforeCustomEvent e)
		{
			if(BeforeCustom != null) BeforeCustom(sender,e);
		}
		
		internal void RaiseOnBeforeEdit(object sender, __SCGrid_BeforeEditEvent e)
		{
			if(BeforeEdit != null) BeforeEdit(sender,e);
		}
		
		internal void RaiseOnAfterEdit(object sender, __SCGrid_AfterEditEvent e)
		{
			if(AfterEdit != null) AfterEdit(sender,e);
		}
		
		internal void RaiseOnADOInProgress(object sender, __SCGrid_ADOInProgressEvent e)
		{
			if(ADOInProgress != null) ADOInProgress(sender,e);
		}
		#endregion
	}
}
