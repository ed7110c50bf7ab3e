/*
 * Wraps a COM chart control in a Windows Forms control so it can be placed on forms and driven
 * from .NET code. AxChartSpace forwards each property and method to the interface held in its ocx
 * field. Once the base class has created the control, AttachInterfaces fills ocx and CreateSink
 * hooks the control's event interface to an AxChartSpaceEventMulticaster. Each incoming callback
 * is wrapped in a small argument class and raised through AxChartSpace's own events, with the
 * wrapper as sender. Almost every member needs the control to exist first; DataSource is the
 * exception, and its value is held and replayed in OnInPlaceActive.
 */
namespace AxOWC
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// The Clsid attribute and the base constructor carry the same class id. AxHost uses it to
    /// create the COM control. DesignTimeVisible lets the wrapper appear on the design surface like
    /// any other control.
    /// </summary>
    [AxHost.Clsid("{0002e500-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxChartSpace : AxHost
    {
        /// <summary>
        /// Typed interface of the live control. It is null until AttachInterfaces casts GetOcx() to
        /// it, and stays null if that cast fails. Every forwarding member except DataSource tests
        /// it first and throws InvalidActiveXStateException, so the caller gets a clear state error
        /// instead of a NullReferenceException.
        /// </summary>
        private OWC.WCWebChart ocx;
        /// <summary>
        /// Sink object handed to the control's connection point in CreateSink. Each of its
        /// callbacks calls back into this instance's RaiseOn methods.
        /// </summary>
        private AxChartSpaceEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle for the event connection made in CreateSink. DetachSink uses it to disconnect. It
        /// stays null if the connection could not be made.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Cached data source, so DataSource can be assigned before the control exists. The getter
        /// always returns this field, and OnInPlaceActive pushes it to the control once activation
        /// completes.
        /// </summary>
        private msdatasrc.DataSource axDataSource;
        /// <summary>
        /// Delegate fields below hold the subscribers of the matching public events. Only the
        /// RaiseOn methods invoke them.
        /// </summary>
        private EventHandler selectionChange;
        private IWebChartEvents_MouseUpEventHandler mouseUpEvent;
        private IWebChartEvents_MouseMoveEventHandler mouseMoveEvent;
        private IWebChartEvents_MouseDownEventHandler mouseDownEvent;
        private IWebChartEvents_KeyUpEventHandler keyUpEvent;
        private IWebChartEvents_KeyPressEventHandler keyPressEvent;
        private IWebChartEvents_KeyDownEventHandler keyDownEvent;
        private IWebChartEvents_ClickEventHandler clickEvent;
        private IWebChartEvents_DblClickEventHandler dblClick;
        private EventHandler dataSetChange;

        /// <summary>
        /// The constructor only records the class id. The COM control is created later by AxHost,
        /// so ocx is still null when this returns.
        /// </summary>
        public AxChartSpace() : base("0002e500-0000-0000-c000-000000000046")
        {
        }

        /// <summary>
        /// Hidden serialization keeps the designer from writing this value into generated code,
        /// because the value lives inside the control rather than in this wrapper. Bindable marks
        /// it as usable in data binding. The same attribute pattern repeats on the properties that
        /// follow.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5000)]
        [Bindable(BindableSupport.Yes)]
        public virtual OWC.ChartChartLayoutEnum ChartLayout
        {
            get
            {
                if (ocx == null)
                {
                    // The exception names the member and whether a get or set was attempted, so a
                    // call made before the control exists reports exactly which access failed.
                    throw new AxHost.InvalidActiveXStateException("ChartLayout", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChartLayout;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartLayout", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartLayout = value;
            }
        }

        /// <summary>
        /// Forwards an int to the control unchanged. The wrapper applies no range check, so any
        /// limits on the value come from the control.
        /// </summary>
        [Bindable(BindableSupport.Yes)]
        [DispId(5001)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ChartWrapCount
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartWrapCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChartWrapCount;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartWrapCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartWrapCount = value;
            }
        }

        /// <summary>
        /// Reads and writes the control's own event switch. The sink connection made in CreateSink
        /// is separate and is not touched here.
        /// </summary>
        [Bindable(BindableSupport.Yes)]
        [DispId(5016)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool EnableEvents
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableEvents", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EnableEvents;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableEvents", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EnableEvents = value;
            }
        }

        [DispId(5002)]
        [Bindable(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HasChartSpaceLegend
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasChartSpaceLegend", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasChartSpaceLegend;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasChartSpaceLegend", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HasChartSpaceLegend = value;
            }
        }

        /// <summary>
        /// This and the next two members are read-only: they expose values reported by the control
        /// and have no setter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743816)]
        public virtual int MajorVersion
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MajorVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MajorVersion;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743817)]
        public virtual string MinorVersion
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MinorVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MinorVersion;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743818)]
        public virtual string BuildNumber
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BuildNumber", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BuildNumber;
            }
        }

        /// <summary>
        /// Browsable(false) also hides this from the property grid, on top of hiding it from
        /// designer code. It can only be set in code after the control exists.
        /// </summary>
        [DispId(5003)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool ScreenUpdating
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ScreenUpdating", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ScreenUpdating;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ScreenUpdating", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ScreenUpdating = value;
            }
        }

        /// <summary>
        /// Returns the object the control hands back, with no wrapper around it. Nothing is cached,
        /// so each read asks the control again.
        /// </summary>
        [DispId(5004)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual OWC.Border Border
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Border;
            }
        }

        /// <summary>
        /// The chart collection comes straight from the control. An empty chart space gives
        /// whatever collection the control reports; the wrapper adds no count or null handling.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5005)]
        [Browsable(false)]
        public virtual OWC.WCCharts Charts
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Charts", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Charts;
            }
        }

        [Browsable(false)]
        [DispId(5006)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual OWC.WCDataSources ChartDataSources
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartDataSources", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChartDataSources;
            }
        }

        /// <summary>
        /// Unlike every other property, this one does not throw when ocx is null. The getter reads
        /// the cache, and the setter caches first and forwards only when the control exists and
        /// PropsValid() holds. For example, a value set in form setup before the control is created
        /// is only stored, then applied by OnInPlaceActive.
        /// </summary>
        [DispId(5020)]
        [Bindable(BindableSupport.Yes)]
        public virtual msdatasrc.DataSource DataSource
        {
            get
            {
                return axDataSource;
            }
            set
            {
                axDataSource = value;
                if (ocx != null && PropsValid())
                {
                    ocx.DataSource = value;
                }
            }
        }

        /// <summary>
        /// DataMember has no cache, unlike DataSource. Setting it before the control exists throws,
        /// so assign it only after creation, even when DataSource was set earlier.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(BindableSupport.Yes)]
        [DispId(5021)]
        public virtual string DataMember
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataMember", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataMember;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataMember", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataMember = value;
            }
        }

        /// <summary>
        /// Passes the enum value through unchanged. The wrapper does not check it against the
        /// DataSource that was assigned.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5023)]
        [Bindable(BindableSupport.Yes)]
        public virtual OWC.ChartDataSourceTypeEnum DataSourceType
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataSourceType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataSourceType;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataSourceType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataSourceType = value;
            }
        }

        [DispId(5017)]
        [Bindable(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HasChartSpaceTitle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasChartSpaceTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasChartSpaceTitle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasChartSpaceTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HasChartSpaceTitle = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5007)]
        [Browsable(false)]
        public virtual OWC.Interior Interior
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Interior", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Interior;
            }
        }

        [DispId(5008)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual OWC.WCLegend ChartSpaceLegend
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartSpaceLegend", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChartSpaceLegend;
            }
        }

        /// <summary>
        /// Returns the current selection typed only as object. SelectionType reports its kind as a
        /// ChartSelectionsEnum, and the wrapper does not convert between the two.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743835)]
        public virtual object Selection
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Selection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Selection;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743836)]
        public virtual OWC.ChartSelectionsEnum SelectionType
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelectionType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SelectionType;
            }
        }

        [Browsable(false)]
        [DispId(1610743837)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HasSelectionMarks
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasSelectionMarks", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasSelectionMarks;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasSelectionMarks", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HasSelectionMarks = value;
            }
        }

        /// <summary>
        /// This flag is forwarded like the others. Showing or hiding the toolbox is entirely up to
        /// the control.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743839)]
        public virtual bool HasPropertyToolbox
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasPropertyToolbox", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasPropertyToolbox;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HasPropertyToolbox", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HasPropertyToolbox = value;
            }
        }

        [DispId(5009)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual OWC.WCTitle ChartSpaceTitle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ChartSpaceTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChartSpaceTitle;
            }
        }

        [DispId(5010)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Version
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Version;
            }
        }

        /// <summary>
        /// The string is passed in and out as-is. The wrapper neither parses nor validates it, so
        /// malformed data surfaces only as whatever the control does with it.
        /// </summary>
        [Browsable(false)]
        [DispId(5022)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string XMLData
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("XMLData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.XMLData;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("XMLData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.XMLData = value;
            }
        }

        /// <summary>
        /// Returns an untyped object from the control. Callers must cast it themselves.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743845)]
        public virtual object Constants
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Constants", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Constants;
            }
        }

        [DispId(1610743846)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CanUndo
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CanUndo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CanUndo;
            }
        }

        /// <summary>
        /// The Ctl prefix avoids a clash with Control.Enabled, which AxHost inherits. This property
        /// reaches the COM control's own Enabled, so setting it does not change the host control's
        /// Enabled, and the reverse also holds.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743858)]
        public virtual bool CtlEnabled
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Enabled;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Enabled = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1610743860)]
        public virtual string RevisionNumber
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("RevisionNumber", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.RevisionNumber;
            }
        }

        /// <summary>
        /// Hidden from both the property grid and the designer, so it can only be changed in code
        /// once the control exists.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5026)]
        [Browsable(false)]
        public virtual bool AllowAboutDialog
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowAboutDialog", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowAboutDialog;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowAboutDialog", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowAboutDialog = value;
            }
        }

        /// <summary>
        /// Synchronized accessors lock on this instance, so two threads adding or removing handlers
        /// at once cannot lose a subscription. Raising happens in the RaiseOn methods without that
        /// lock. All the events below follow the same pattern.
        /// </summary>
        public event EventHandler SelectionChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                selectionChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                selectionChange -= value;
            }
        }

        /// <summary>
        /// The Event suffix on this and the other input events avoids clashing with the MouseUp,
        /// KeyDown and Click events already inherited from Control. Those inherited events are
        /// separate and are not raised by the chart's sink.
        /// </summary>
        public event IWebChartEvents_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseUpEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseUpEvent -= value;
            }
        }

        public event IWebChartEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseMoveEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseMoveEvent -= value;
            }
        }

        public event IWebChartEvents_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                mouseDownEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                mouseDownEvent -= value;
            }
        }

        public event IWebChartEvents_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyUpEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyUpEvent -= value;
            }
        }

        public event IWebChartEvents_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyPressEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyPressEvent -= value;
            }
        }

        public event IWebChartEvents_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                keyDownEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                keyDownEvent -= value;
            }
        }

        public event IWebChartEvents_ClickEventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                clickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                clickEvent -= value;
            }
        }

        /// <summary>
        /// DblClick needs no Event suffix: Control's inherited event of that kind is named
        /// DoubleClick.
        /// </summary>
        public event IWebChartEvents_DblClickEventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                dblClick += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                dblClick -= value;
            }
        }

        /// <summary>
        /// Subscribers receive a fresh EventArgs carrying no data. They must query the control, for
        /// example through ChartDataSources, to learn what changed.
        /// </summary>
        public event EventHandler DataSetChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                dataSetChange += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                dataSetChange -= value;
            }
        }

        /// <summary>
        /// Coordinates go to the control untouched, and its answer is returned untyped. The wrapper
        /// does no conversion between coordinate systems.
        /// </summary>
        public virtual object RangeFromPoint(int x, int y)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RangeFromPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RangeFromPoint(x, y);
        }

        /// <summary>
        /// The three undo calls each forward one to one. The wrapper keeps no undo state, so calls
        /// reach the control in exactly the order the caller makes them.
        /// </summary>
        public virtual void Undo()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Undo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Undo();
        }

        public virtual void EndUndo()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EndUndo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EndUndo();
        }

        public virtual void BeginUndo()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BeginUndo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.BeginUndo();
        }

        /// <summary>
        /// Named CtlSelect because Control.Select already exists on the host. This calls the COM
        /// control's own Select, not focus selection on the host control.
        /// </summary>
        public virtual void CtlSelect()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CtlSelect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Select();
        }

        /// <summary>
        /// Named CtlRefresh to avoid hiding Control.Refresh. It asks the COM control to refresh
        /// instead of repainting the host window.
        /// </summary>
        public virtual void CtlRefresh()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Refresh();
        }

        /// <summary>
        /// All four arguments are forwarded unchanged, including any omitted ones. The wrapper does
        /// not check the file name, the filter or the size.
        /// </summary>
        public virtual void ExportPicture([Optional] string fileName, [Optional] string filterName, [Optional] int width, [Optional] int height)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ExportPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ExportPicture(fileName, filterName, width, height);
        }

        public virtual void ShowHelp(int iTopic)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowHelp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ShowHelp(iTopic);
        }

        /// <summary>
        /// Clears through the control. DataSource and its cache field are left as they were, so a
        /// later OnInPlaceActive would assign the cached source again.
        /// </summary>
        public virtual void Clear()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Clear();
        }

        /// <summary>
        /// The file name is passed through as given. How it is resolved, and any failure to load
        /// it, are left to the control.
        /// </summary>
        public virtual void Load(string fileName)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Load", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Load(fileName);
        }

        public virtual void BuildLitChart()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BuildLitChart", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.BuildLitChart();
        }

        /// <summary>
        /// Called by AxHost to hook up events. It needs ocx to be set already, because the cookie
        /// connects the multicaster to ocx's IWebChartEvents connection point. If anything throws,
        /// the catch leaves cookie unset and no chart events reach the public events.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxChartSpaceEventMulticaster(this);
                // The cookie must be kept in the field. DetachSink has no other way to reach the
                // connection it has to close.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(OWC.IWebChartEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Ends the event connection made in CreateSink. If CreateSink failed, cookie is null and
        /// the resulting exception is caught, so detaching never throws.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Runs after the base class creates the control and fills the ocx field that nearly every
        /// member depends on. If GetOcx() returns something that does not implement WCWebChart, the
        /// cast throws, the catch leaves ocx null, and later calls raise
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = (OWC.WCWebChart)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// The multicaster calls these RaiseOn methods with this instance as sender. When no
        /// handler is subscribed, the null check drops the notification instead of throwing.
        /// </summary>
        internal void RaiseOnSelectionChange(object sender, EventArgs e)
        {
            if (selectionChange != null)
            {
                selectionChange(sender, e);
            }
        }

        /// <summary>
        /// The argument object built by the multicaster is passed to subscribers as-is. Every
        /// handler for one mouse-up shares the same instance.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, IWebChartEvents_MouseUpEvent e)
        {
            if (mouseUpEvent != null)
            {
                mouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, IWebChartEvents_MouseMoveEvent e)
        {
            if (mouseMoveEvent != null)
            {
                mouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, IWebChartEvents_MouseDownEvent e)
        {
            if (mouseDownEvent != null)
            {
                mouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, IWebChartEvents_KeyUpEvent e)
        {
            if (keyUpEvent != null)
            {
                keyUpEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, IWebChartEvents_KeyPressEvent e)
        {
            if (keyPressEvent != null)
            {
                keyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, IWebChartEvents_KeyDownEvent e)
        {
            if (keyDownEvent != null)
            {
                keyDownEvent(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, IWebChartEvents_ClickEvent e)
        {
            if (clickEvent != null)
            {
                clickEvent(sender, e);
            }
        }

        /// <summary>
        /// Named without the Event suffix to match the DblClick event, which needs none (see its
        /// note).
        /// </summary>
        internal void RaiseOnDblClick(object sender, IWebChartEvents_DblClickEvent e)
        {
            if (dblClick != null)
            {
                dblClick(sender, e);
            }
        }

        /// <summary>
        /// Like RaiseOnSelectionChange, this passes a plain EventArgs that carries no data.
        /// </summary>
        internal void RaiseOnDataSetChange(object sender, EventArgs e)
        {
            if (dataSetChange != null)
            {
                dataSetChange(sender, e);
            }
        }

        /// <summary>
        /// The base activation runs first so the control is fully active. Only then is a DataSource
        /// that was set earlier, and cached while the setter could not forward it, pushed into the
        /// control. A null cache leaves the control's current source alone.
        /// </summary>
        protected override void OnInPlaceActive()
        {
            base.OnInPlaceActive();
            if (axDataSource != null)
            {
                // This sets ocx directly rather than going through the property setter, so the
                // PropsValid() check is not repeated here.
                ocx.DataSource = axDataSource;
            }
        }
    }

    /// <summary>
    /// Argument carrier for one mouse-up callback. The public field holds the control's event info
    /// object as received, and the constructor neither copies nor checks it. The seven classes
    /// below have the same shape for their own callbacks.
    /// </summary>
    public class IWebChartEvents_MouseUpEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_MouseUpEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_MouseMoveEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_MouseMoveEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_MouseDownEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_MouseDownEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_KeyUpEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_KeyUpEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_KeyPressEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_KeyPressEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_KeyDownEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_KeyDownEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_ClickEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_ClickEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    public class IWebChartEvents_DblClickEvent
    {
        public OWC.WCChartEventInfo chartEventInfo;

        public IWebChartEvents_DblClickEvent(OWC.WCChartEventInfo chartEventInfo)
        {
            this.chartEventInfo = chartEventInfo;
        }
    }

    /// <summary>
    /// The chart's event sink: each callback wraps its event info in the matching class and raises
    /// the wrapper's event with the wrapper as sender.
    /// </summary>
    public class AxChartSpaceEventMulticaster : OWC.IWebChartEvents
    {
        /// <summary>
        /// The wrapper whose RaiseOn methods receive every callback. It is set once in the
        /// constructor and never replaced.
        /// </summary>
        private AxChartSpace parent;

        public AxChartSpaceEventMulticaster(AxChartSpace parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The control's callback has no arguments, so a new empty EventArgs is made each time. The
        /// parent is passed as sender so subscribers see the host control, not the sink.
        /// </summary>
        public virtual void SelectionChange()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnSelectionChange(parent, e);
        }

        /// <summary>
        /// The event info is wrapped as-is and raised at once. No filtering or coalescing happens,
        /// so each callback produces one public event.
        /// </summary>
        public virtual void MouseUp(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_MouseUpEvent e = new IWebChartEvents_MouseUpEvent(chartEventInfo);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        /// <summary>
        /// Mouse-move callbacks can come often. Each one allocates a new wrapper object before the
        /// parent checks whether anyone is listening.
        /// </summary>
        public virtual void MouseMove(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_MouseMoveEvent e = new IWebChartEvents_MouseMoveEvent(chartEventInfo);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDown(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_MouseDownEvent e = new IWebChartEvents_MouseDownEvent(chartEventInfo);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void KeyUp(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_KeyUpEvent e = new IWebChartEvents_KeyUpEvent(chartEventInfo);
            parent.RaiseOnKeyUpEvent(parent, e);
        }

        public virtual void KeyPress(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_KeyPressEvent e = new IWebChartEvents_KeyPressEvent(chartEventInfo);
            parent.RaiseOnKeyPressEvent(parent, e);
        }

        public virtual void KeyDown(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_KeyDownEvent e = new IWebChartEvents_KeyDownEvent(chartEventInfo);
            parent.RaiseOnKeyDownEvent(parent, e);
        }

        /// <summary>
        /// Raised through ClickEvent, not the inherited Control.Click, so handlers must subscribe
        /// to ClickEvent to see chart clicks.
        /// </summary>
        public virtual void Click(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_ClickEvent e = new IWebChartEvents_ClickEvent(chartEventInfo);
            parent.RaiseOnClickEvent(parent, e);
        }

        public virtual void DblClick(OWC.WCChartEventInfo chartEventInfo)
        {
            IWebChartEvents_DblClickEvent e = new IWebChartEvents_DblClickEvent(chartEventInfo);
            parent.RaiseOnDblClick(parent, e);
        }

        /// <summary>
        /// Mirrors SelectionChange: an empty EventArgs, with the parent as sender.
        /// </summary>
        public virtual void DataSetChange()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnDataSetChange(parent, e);
        }
    }
}
