/*
 * Turns spreadsheet control callbacks into calls on the AxSpeadsheet wrapper's raise methods.
 * AxSpreadsheetEventMulticaster implements OWC.IWebCalcEventSink, so the spreadsheet side calls
 * its methods with an OWC.SpreadsheetEventInfo. Each method wraps that info in its own
 * IWebCalcEventSink_*Event class and passes it, with the parent control as sender, to the matching
 * RaiseOn method. No state is shared between calls except the parent reference fixed at
 * construction, and the methods keep no order among themselves.
 */
using System.Windows.Forms; 

namespace AxOWC { 
/// <summary>
/// Each wrapper class below has the same shape: one public field set from the constructor argument.
/// There is no null check, so a null info passes through to handlers unchanged. Since these classes
/// declare no base type, handlers receive plain objects rather than EventArgs subclasses.
/// </summary>
public class IWebCalcEventSink_ViewChangeEvent {
  /// <summary>
  /// Public and writable, so any handler can replace the info and later handlers see the change.
  /// </summary>
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_ViewChangeEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_StartEditEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_StartEditEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

/// <summary>
/// Kept separate from the SelectionChange wrapper below so a handler's parameter type tells the two
/// notifications apart.
/// </summary>
public class IWebCalcEventSink_SelectionChangingEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_SelectionChangingEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_SelectionChangeEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_SelectionChangeEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_MouseUpEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_MouseUpEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_MouseOverEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_MouseOverEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

/// <summary>
/// Paired with MouseOver; the two wrappers differ only in type, not in content.
/// </summary>
public class IWebCalcEventSink_MouseOutEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_MouseOutEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_MouseDownEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_MouseDownEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_KeyUpEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_KeyUpEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_KeyPressEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_KeyPressEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

/// <summary>
/// KeyDown, KeyPress and KeyUp each get their own wrapper even though all three carry the same info
/// type.
/// </summary>
public class IWebCalcEventSink_KeyDownEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_KeyDownEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_EndEditEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_EndEditEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_DblClickEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_DblClickEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_CommandEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_CommandEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_ClickEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_ClickEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

/// <summary>
/// Change has its own wrapper, distinct from the edit trio of StartEdit, EndEdit and CancelEdit.
/// </summary>
public class IWebCalcEventSink_ChangeEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_ChangeEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_CancelEditEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_CancelEditEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

public class IWebCalcEventSink_CalculateEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_CalculateEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}

/// <summary>
/// Distinct from the Command wrapper, so BeforeCommand and Command handlers stay separate.
/// </summary>
public class IWebCalcEventSink_BeforeCommandEvent {
  public OWC.SpreadsheetEventInfo eventInfo;
  public IWebCalcEventSink_BeforeCommandEvent(OWC.SpreadsheetEventInfo eventInfo) {
     this.eventInfo = eventInfo;
  }
}
} // namespace AxOWC

namespace AxOWC { 
/// <summary>
/// The sink's methods are virtual, so a subclass can override one to filter or alter an event
/// before it is forwarded, or skip forwarding by not calling the base method.
/// </summary>
public class AxSpreadsheetEventMulticaster : OWC.IWebCalcEventSink { 

  /// <summary>
  /// Set only by the constructor and never reassigned. A null parent is accepted here and fails
  /// only when the first event arrives and a RaiseOn call is made on it.
  /// </summary>
  private AxSpreadsheet parent;

  public AxSpreadsheetEventMulticaster(AxSpreadsheet parent)  {
    this.parent = parent;
  }

  /// <summary>
  /// The parent serves both as the object whose method is called and as the sender argument, so
  /// handlers see the wrapper control rather than this multicaster.
  /// </summary>
  public virtual void ViewChange(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_ViewChangeEvent e = new IWebCalcEventSink_ViewChangeEvent(eventInfo);
       parent.RaiseOnViewChange(parent, e);
  }

  public virtual void StartEdit(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_StartEditEvent e = new IWebCalcEventSink_StartEditEvent(eventInfo);
       parent.RaiseOnStartEdit(parent, e);
  }

  /// <summary>
  /// A new wrapper object is built per call, so no event data is carried over between
  /// notifications.
  /// </summary>
  public virtual void SelectionChanging(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_SelectionChangingEvent e = new IWebCalcEventSink_SelectionChangingEvent(eventInfo);
       parent.RaiseOnSelectionChanging(parent, e);
  }

  public virtual void SelectionChange(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_SelectionChangeEvent e = new IWebCalcEventSink_SelectionChangeEvent(eventInfo);
       parent.RaiseOnSelectionChange(parent, e);
  }

  /// <summary>
  /// Forwards to RaiseOnMouseUpEvent, with an Event suffix. MouseDown, KeyUp, KeyPress, KeyDown and
  /// Click use suffixed names too, while the rest do not. Renaming a raise method on the parent
  /// means updating the exact name here.
  /// </summary>
  public virtual void MouseUp(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_MouseUpEvent e = new IWebCalcEventSink_MouseUpEvent(eventInfo);
       parent.RaiseOnMouseUpEvent(parent, e);
  }

  public virtual void MouseOver(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_MouseOverEvent e = new IWebCalcEventSink_MouseOverEvent(eventInfo);
       parent.RaiseOnMouseOver(parent, e);
  }

  public virtual void MouseOut(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_MouseOutEvent e = new IWebCalcEventSink_MouseOutEvent(eventInfo);
       parent.RaiseOnMouseOut(parent, e);
  }

  /// <summary>
  /// Suffixed like MouseUp above.
  /// </summary>
  public virtual void MouseDown(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_MouseDownEvent e = new IWebCalcEventSink_MouseDownEvent(eventInfo);
       parent.RaiseOnMouseDownEvent(parent, e);
  }

  public virtual void KeyUp(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_KeyUpEvent e = new IWebCalcEventSink_KeyUpEvent(eventInfo);
       parent.RaiseOnKeyUpEvent(parent, e);
  }

  /// <summary>
  /// KeyPress goes to RaiseOnKeyPressEvent, not to a name without the suffix.
  /// </summary>
  public virtual void KeyPress(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_KeyPressEvent e = new IWebCalcEventSink_KeyPressEvent(eventInfo);
       parent.RaiseOnKeyPressEvent(parent, e);
  }

  public virtual void KeyDown(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_KeyDownEvent e = new IWebCalcEventSink_KeyDownEvent(eventInfo);
       parent.RaiseOnKeyDownEvent(parent, e);
  }

  public virtual void EndEdit(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_EndEditEvent e = new IWebCalcEventSink_EndEditEvent(eventInfo);
       parent.RaiseOnEndEdit(parent, e);
  }

  /// <summary>
  /// DblClick forwards to RaiseOnDblClick, with no suffix, unlike Click further down.
  /// </summary>
  public virtual void DblClick(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_DblClickEvent e = new IWebCalcEventSink_DblClickEvent(eventInfo);
       parent.RaiseOnDblClick(parent, e);
  }

  public virtual void Command(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_CommandEvent e = new IWebCalcEventSink_CommandEvent(eventInfo);
       parent.RaiseOnCommand(parent, e);
  }

  /// <summary>
  /// Click uses the suffixed RaiseOnClickEvent.
  /// </summary>
  public virtual void Click(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_ClickEvent e = new IWebCalcEventSink_ClickEvent(eventInfo);
       parent.RaiseOnClickEvent(parent, e);
  }

  public virtual void Change(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_ChangeEvent e = new IWebCalcEventSink_ChangeEvent(eventInfo);
       parent.RaiseOnChange(parent, e);
  }

  public virtual void CancelEdit(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_CancelEditEvent e = new IWebCalcEventSink_CancelEditEvent(eventInfo);
       parent.RaiseOnCancelEdit(parent, e);
  }

  /// <summary>
  /// Calculate is forwarded like the others; this class adds nothing about when it fires.
  /// </summary>
  public virtual void Calculate(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_CalculateEvent e = new IWebCalcEventSink_CalculateEvent(eventInfo);
       parent.RaiseOnCalculate(parent, e);
  }

  /// <summary>
  /// Each sink method ends in exactly one forwarding call, and any exception from a handler
  /// propagates back out through this method to its caller.
  /// </summary>
  public virtual void BeforeCommand(OWC.SpreadsheetEventInfo eventInfo) {
       IWebCalcEventSink_BeforeCommandEvent e = new IWebCalcEventSink_BeforeCommandEvent(eventInfo);
       parent.RaiseOnBeforeCommand(parent, e);
  }
} // end class AxSpreadsheetEventMulticaster
} // end namespace AxOWC
