/*
 * Hosts a COM ActiveX control inside Windows Forms by deriving from AxHost and exposing the
 * control's ITDCCtl interface as .NET properties, methods and an event. Every member forwards to
 * the ocx field, which AttachInterfaces fills from GetOcx, and throws InvalidActiveXStateException
 * while ocx is still null. CreateSink then uses that same ocx to open a connection point for
 * ITDCCtlEvents, routing COM callbacks into an AxCTDCCtlEventMulticaster. The multicaster turns
 * each onreadystatechange callback into a call on RaiseOnonreadystatechange, which raises the .NET
 * event of the same name. DetachSink closes that connection point through the stored cookie.
 */
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace AxTDCLib
{
  /// <summary>
  /// The same class id string appears twice: once in the Clsid attribute and once in the
  /// constructor's call to AxHost, which creates the COM object from it.
  /// </summary>
  [DesignTimeVisible(true)]
  [System.Windows.Forms.AxHost.Clsid("{333c7bc4-460f-11d0-bc04-0080c7055a83}")]
  public class AxCTDCCtl : System.Windows.Forms.AxHost
  {
    /// <summary>
    /// Typed view of the hosted COM object. It is null until AttachInterfaces succeeds, and every
    /// wrapper member checks it before forwarding a call.
    /// </summary>
    private TDCLib.ITDCCtl ocx;
    /// <summary>
    /// Receives COM event callbacks and relays them back to this host. It is created in CreateSink
    /// before the connection point is opened.
    /// </summary>
    private AxTDCLib.AxCTDCCtlEventMulticaster eventMulticaster;
    /// <summary>
    /// Handle for the connection point opened in CreateSink, used by DetachSink to disconnect. It
    /// stays null if CreateSink failed before assigning it.
    /// </summary>
    private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

    /// <summary>
    /// AxHost creates the COM object from the class id passed here. The body is empty because
    /// interface attachment and event wiring happen in the overrides further down.
    /// </summary>
    public AxCTDCCtl() : base("333c7bc4-460f-11d0-bc04-0080c7055a83")
    {
    }

    /// <summary>
    /// DispId ties the property to a COM dispatch id on the control. The Hidden serialization
    /// setting stops the Windows Forms designer from writing this value into generated code.
    /// </summary>
    [DispId(1)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string FieldDelim
    {
      get
      {
        // Each getter and setter in this class follows the same pattern. If the COM object is not
        // attached, the call fails with InvalidActiveXStateException, naming the property and
        // whether a get or a set was attempted. Otherwise the value passes straight to the COM
        // object, with no conversion or caching here.
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldDelim", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.FieldDelim;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldDelim", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.FieldDelim = value;
      }
    }

    [DispId(2)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string RowDelim
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowDelim", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.RowDelim;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowDelim", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.RowDelim = value;
      }
    }

    [DispId(3)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string TextQualifier
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextQualifier", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.TextQualifier;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextQualifier", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.TextQualifier = value;
      }
    }

    [DispId(4)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string EscapeChar
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EscapeChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.EscapeChar;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EscapeChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.EscapeChar = value;
      }
    }

    [DispId(5)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual bool UseHeader
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.UseHeader;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.UseHeader = value;
      }
    }

    /// <summary>
    /// Browsable(false) hides this property and the next four sort and filter properties from the
    /// property grid. Code can still read and write them.
    /// </summary>
    [Browsable(false)]
    [DispId(6)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string SortColumn
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.SortColumn;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.SortColumn = value;
      }
    }

    [Browsable(false)]
    [DispId(7)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual bool SortAscending
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortAscending", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.SortAscending;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortAscending", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.SortAscending = value;
      }
    }

    [Browsable(false)]
    [DispId(8)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string FilterValue
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.FilterValue;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.FilterValue = value;
      }
    }

    [DispId(9)]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string FilterCriterion
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterCriterion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.FilterCriterion;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterCriterion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.FilterCriterion = value;
      }
    }

    [DispId(10)]
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string FilterColumn
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.FilterColumn;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilterColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.FilterColumn = value;
      }
    }

    [DispId(11)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string CharSet
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CharSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.CharSet;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CharSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.CharSet = value;
      }
    }

    /// <summary>
    /// Dispatch ids are not in declaration order: 14 sits between 11 and 20, followed by 12. The
    /// attribute value, not the position in the file, decides which COM member is reached.
    /// </summary>
    [DispId(14)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string Language
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Language", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.Language;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Language", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.Language = value;
      }
    }

    [DispId(20)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual bool CaseSensitive
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.CaseSensitive;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.CaseSensitive = value;
      }
    }

    [DispId(12)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string DataURL
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.DataURL;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.DataURL = value;
      }
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DispId(16)]
    public virtual string Filter
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Filter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.Filter;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Filter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.Filter = value;
      }
    }

    [DispId(17)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string Sort
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.Sort;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.Sort = value;
      }
    }

    /// <summary>
    /// Unlike the other properties, this one uses a negative dispatch id. The wrapper still treats
    /// it the same way and forwards both get and set.
    /// </summary>
    [DispId(-525)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual int ReadyState
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadyState", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.ReadyState;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadyState", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.ReadyState = value;
      }
    }

    [DispId(18)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual bool AppendData
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppendData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.AppendData;
      }
      set
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppendData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        ocx.AppendData = value;
      }
    }

    /// <summary>
    /// Read-only, because only a getter is declared, so assigning to it does not compile. It
    /// returns the COM object's provider object as-is and is hidden from the property grid.
    /// </summary>
    [DispId(19)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public virtual TDCLib.OLEDBSimpleProviderX OSP
    {
      get
      {
        if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OSP", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        return ocx.OSP;
      }
    }

    // Event source

    /// <summary>
    /// Occurs whenever the ready state of the control changes.
    /// </summary>
    public event System.EventHandler onreadystatechange;

    // Methods

    public virtual void _OnTimer()
    {
      // Methods use the same null guard as the properties but report MethodInvoke as the kind of
      // call that failed.
      if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_OnTimer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      ocx._OnTimer();
    }

    /// <summary>
    /// Resets a data source control.
    /// </summary>
    public virtual void Reset()
    {
      if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      // Forwards with no arguments and returns nothing, so any outcome of the reset is visible
      // only through the COM object's own state or events.
      ocx.Reset();
    }

    public virtual void addDataSourceListener(object pEvent)
    {
      if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("addDataSourceListener", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      // pEvent is passed to the COM method as a plain object, with no type check in the wrapper.
      ocx.addDataSourceListener(pEvent);
    }

    /// <summary>
    /// Returns the data source object.
    /// </summary>
    /// <returns>The data source object.</returns>
    public virtual object msDataSourceObject(string qualifier)
    {
      if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("msDataSourceObject", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      // Both the qualifier string and the returned object pass through unchanged.
      return ocx.msDataSourceObject(qualifier);
    }

    /// <summary>
    /// AxHost calls this to wire events, and it reads this.ocx, so it depends on AttachInterfaces
    /// having already stored the interface. If the multicaster or the cookie cannot be created, the
    /// exception is swallowed and cookie stays unassigned, so no COM callbacks reach the .NET
    /// event.
    /// </summary>
    protected override void CreateSink()
    {
      // Create the Connection Point.
      try
      {
        // The multicaster must exist first, because the cookie registers it as the sink object
        // that implements ITDCCtlEvents.
        this.eventMulticaster = new AxTDCLib.AxCTDCCtlEventMulticaster(this);
        this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(TDCLib.ITDCCtlEvents));
      }
      catch (System.Exception )
      {
      }
    }

    protected override void DetachSink()
    {
      // Detach the Connection Point.
      try
      {
        // If CreateSink never assigned cookie, this throws NullReferenceException. Like any other
        // failure here, it is swallowed so host teardown continues.
        this.cookie.Disconnect();
      }
      catch (System.Exception )
      {
      }
    }

    /// <summary>
    /// AxHost calls this once the COM object exists, and the result is cast to ITDCCtl. If GetOcx
    /// throws or the object does not support that interface, the exception is swallowed and ocx
    /// stays null. After that, every property and method throws InvalidActiveXStateException
    /// instead of reaching the control.
    /// </summary>
    protected override void AttachInterfaces()
    {
      // Attach to ActiveX interfaces.
      try
      {
        this.ocx = (TDCLib.ITDCCtl)GetOcx();
      }
      catch ( System.Exception )
      {
      }
    }

    /// <summary>
    /// Raises the onreadystatechange event.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">An EventArgs that contains the event data.</param>
    internal void RaiseOnonreadystatechange(object sender, System.EventArgs e)
    {
      // With no subscribers the delegate is null and nothing happens. The sender supplied by the
      // multicaster is the host control itself.
      if (onreadystatechange != null)
        onreadystatechange(sender, e);
    }
  }

  /// <summary>
  /// Sink object handed to the COM connection point. The COM control calls its ITDCCtlEvents
  /// methods, and it relays each one to the owning host control.
  /// </summary>
  public class AxCTDCCtlEventMulticaster : TDCLib.ITDCCtlEvents
  {
    /// <summary>
    /// Host whose .NET event is raised. It is set once in the constructor and never changed.
    /// </summary>
    private AxCTDCCtl parent;

    public AxCTDCCtlEventMulticaster(AxCTDCCtl parent)
    {
      this.parent = parent;
    }

	  /// <summary>
	  /// COM callback with no arguments. It builds a fresh EventArgs and reports the host control,
	  /// not this sink, as sender, so subscribers see the control they attached to.
	  /// </summary>
	  public virtual void onreadystatechange()
    {
      System.EventArgs e = new System.EventArgs();
      parent.RaiseOnonreadystatechange(parent, e);
    }
  }
}
