namespace AxOWC
{

    #region Event class definitions

	/// <summary>
	/// Holds the reason code exactly as the control reported it. No range check is made, and the
	/// public field stays writable after construction.
	/// </summary>
	public class IPivotControlEvents_PivotTableChangeEvent
	{
		public OWC.PivotTableReasonEnum reason;
		public IPivotControlEvents_PivotTableChangeEvent ( OWC.PivotTableReasonEnum reason )
		{
			this.reason = reason;
		}
	}
					
	/// <summary>
	/// Same pattern for Query callbacks, holding a PivotQueryReasonEnum value.
	/// </summary>
	public class IPivotControlEvents_QueryEvent
	{
		public OWC.PivotQueryReasonEnum reason;
		public IPivotControlEvents_QueryEvent ( OWC.PivotQueryReasonEnum reason )
		{
			this.reason = reason;
		}
	}
					
	/// <summary>
	/// Same pattern for ViewChange callbacks, holding a PivotViewReasonEnum value.
	/// </summary>
	public class IPivotControlEvents_ViewChangeEvent
	{
		public OWC.PivotViewReasonEnum reason;
		public IPivotControlEvents_ViewChangeEvent ( OWC.PivotViewReasonEnum reason )
		{
			this.reason = reason;
		}
	}
					
	#endregion

	#region Event Multicaster class definitions

	/// <summary>
	/// This class is used to consolidate events that are raised by the &lt;c&gt;IPivotControlEvents&lt;/c&gt; com interface.
	/// </summary>
	public class AxPivotTableEventMulticaster : OWC.IPivotControlEvents
	{
		/// <summary>
		/// Every callback dereferences this field, so a null parent makes each one throw
		/// NullReferenceException.
		/// </summary>
		private AxPivotTable parent;
		
		public AxPivotTableEventMulticaster ( AxPivotTable parent )
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnQueryComplete&lt;/c&gt; event. 
		/// </summary>
		public virtual void QueryComplete ()
		{
			// A new EventArgs is made on each call, so handlers never share one instance across
			// events.
			System.EventArgs e = new System.EventArgs();
			// The wrapper is passed as sender, not the COM control that raised the callback.
			parent.RaiseOnQueryComplete( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnPivotTableChange&lt;/c&gt; event. 
		/// </summary>
		public virtual void PivotTableChange (OWC.PivotTableReasonEnum reason )
		{
			// The reason is passed through unchanged, as in Query and ViewChange.
			IPivotControlEvents_PivotTableChangeEvent e = new IPivotControlEvents_PivotTableChangeEvent(
													reason );
			parent.RaiseOnPivotTableChange( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnQuery&lt;/c&gt; event. 
		/// </summary>
		public virtual void Query (OWC.PivotQueryReasonEnum reason )
		{
			IPivotControlEvents_QueryEvent e = new IPivotControlEvents_QueryEvent(
													reason );
			parent.RaiseOnQuery( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnDblClick&lt;/c&gt; event. 
		/// </summary>
		public virtual void DblClick ()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDblClick( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnClickEvent&lt;/c&gt; event. 
		/// </summary>
		public virtual void Click ()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnClickEvent( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnViewChange&lt;/c&gt; event. 
		/// </summary>
		public virtual void ViewChange (OWC.PivotViewReasonEnum reason )
		{
			IPivotControlEvents_ViewChangeEvent e = new IPivotControlEvents_ViewChangeEvent(
													reason );
			parent.RaiseOnViewChange( parent,e);
		}
		
		/// <summary>
		/// Raises the &lt;c&gt;OnSelectionChange&lt;/c&gt; event. 
		/// </summary>
		public virtual void SelectionChange ()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnSelectionChange( parent,e);
		}
	}
	#endregion
}
