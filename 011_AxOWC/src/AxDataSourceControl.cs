/*
 * Wraps a COM data-source component in a Windows Forms AxHost so .NET code can read and set its
 * properties, call its methods and handle its events. AxHost creates the component from the class
 * id, and AttachInterfaces stores its typed interface in ocx. Every property and public method
 * here checks ocx and forwards the call, throwing InvalidActiveXStateException while ocx is null.
 * CreateSink connects an AxDataSourceControlEventMulticaster to the component's
 * _DataSourceControlEvent connection point; the component calls that sink, which wraps each
 * callback's DSCEventInfo in a small event class and calls an internal Raise method on the
 * wrapper. Each Raise method invokes the delegate chain that the matching public event's add and
 * remove accessors build under a lock on the wrapper, and DetachSink disconnects the sink again
 * through the saved cookie.
 */
#pragma warning disable 1591

namespace AxOWC
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Represents the [Microsoft Office Web Components] AxDataSourceControl ActiveX Control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{0002e530-0000-0000-c000-000000000046}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxDataSourceControl : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed interface of the running component, set only by AttachInterfaces. It is null
        /// before that call or when the cast there fails. Every property and public method tests it
        /// first, so callers get InvalidActiveXStateException rather than a NullReferenceException.
        /// </summary>
        private OWC.IDataSourceControl ocx;
        
        /// <summary>
        /// Sink object handed to the component's connection point in CreateSink. It holds a back
        /// reference to this wrapper so that incoming callbacks can reach the internal Raise
        /// methods.
        /// </summary>
        private AxDataSourceControlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle for the event connection made in CreateSink. DetachSink calls Disconnect on it,
        /// so it has to stay stored for as long as events should keep arriving.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for the DataPageComplete event. It and the eight handler fields below
        /// are null while nobody is subscribed. They grow and shrink only through Delegate.Combine
        /// and Delegate.Remove in the event accessors, and they are read only by the matching Raise
        /// method.
        /// </summary>
        private _DataSourceControlEvent_DataPageCompleteEventHandler dataPageCompleteHandler;
        
        private _DataSourceControlEvent_DataErrorEventHandler dataErrorHandler;
        
        private _DataSourceControlEvent_BeforeLastPageEventHandler beforeLastPageHandler;
        
        private _DataSourceControlEvent_BeforeNextPageEventHandler beforeNextPageHandler;
        
        private _DataSourceControlEvent_BeforePreviousPageEventHandler beforePreviousPageHandler;
        
        private _DataSourceControlEvent_BeforeFirstPageEventHandler beforeFirstPageHandler;
        
        private _DataSourceControlEvent_BeforeCollapseEventHandler beforeCollapseHandler;
        
        private _DataSourceControlEvent_BeforeExpandEventHandler beforeExpandHandler;
        
        private _DataSourceControlEvent_CurrentEventHandler currentHandler;
        #region 默认构造函数

        /// <summary>
        /// The class id string passed to the base constructor is what AxHost uses to create the
        /// component, and it has to match the ClsidAttribute on the class. The body is empty, so
        /// ocx stays null until AttachInterfaces runs.
        /// </summary>
        public AxDataSourceControl() : 
                base("0002e530-0000-0000-c000-000000000046")
        {
        }
        #endregion

        #region 属性
        
        /// <summary>
        /// Read-write pass-through under dispatch id 1. Hidden serialization stops the Windows
        /// Forms designer from writing this value into generated initialization code, so a value
        /// that should hold after the form reloads has to be assigned from code once the component
        /// is attached.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual string ConnectionString
        {
            get
            {
                // The guard comes first in both accessors because there is no interface to call
                // before AttachInterfaces succeeds. The exception carries the member name and
                // whether a get or a set was attempted, which is how the caller can tell which
                // access failed.
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectionString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // No caching happens here; each read is a fresh call into the component.
                return this.ocx.ConnectionString;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectionString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is forwarded unchanged, including null or an empty string. Any
                // rejection is raised by the component, not by this wrapper.
                this.ocx.ConnectionString = value;
            }
        }
        
        /// <summary>
        /// Get-only here and marked Browsable(false), so it does not appear in the property grid.
        /// Code can still read it once the interface is attached.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual string CurrentDirectory
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentDirectory", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentDirectory;
            }
        }
        
        /// <summary>
        /// Boolean pass-through with both accessors. The property grid can show it, but hidden
        /// serialization means a value chosen there is not written to the form's code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual bool UseRemoteProvider
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRemoteProvider", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UseRemoteProvider;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRemoteProvider", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UseRemoteProvider = value;
            }
        }
        
        /// <summary>
        /// Returns the component's ADODB.Connection object as the interface gives it. The wrapper
        /// offers no setter for this member.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual ADODB.Connection Connection
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Connection", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Connection;
            }
        }
        
        /// <summary>
        /// Boolean pass-through under dispatch id 10. The wrapper adds no logic of its own beyond
        /// the null guard.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual bool DataEntry
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataEntry", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DataEntry;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataEntry", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DataEntry = value;
            }
        }
        
        /// <summary>
        /// The int is forwarded without a range check, so zero or negative values reach the
        /// component as given and their effect is decided there.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual int MaxRecords
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxRecords", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxRecords;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxRecords", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxRecords = value;
            }
        }
        
        /// <summary>
        /// Read-only ADODB.Recordset taken from the component. Execute below is the member that
        /// takes a recordset name and returns a recordset for it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual ADODB.Recordset DefaultRecordset
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultRecordset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DefaultRecordset;
            }
        }
        
        /// <summary>
        /// Typed as OWC.SchemaRowsources and returned straight from the interface; the wrapper
        /// keeps no field for it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.SchemaRowsources SchemaRowsources
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SchemaRowsources", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SchemaRowsources;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 21. ScriptValidate and ScriptDrop below take relationship
        /// arguments only as plain objects, not as this typed collection.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.SchemaRelationships SchemaRelationships
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SchemaRelationships", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SchemaRelationships;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 22. ProcessDrop and ScriptDrop below take a page rowsource
        /// as a string parameter.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.PageRowsources PageRowsources
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageRowsources", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PageRowsources;
            }
        }
        
        /// <summary>
        /// Read-only collection under dispatch id 23, typed OWC.RecordsetDefs.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.RecordsetDefs RecordsetDefs
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecordsetDefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RecordsetDefs;
            }
        }
        
        /// <summary>
        /// This member has the same OWC.RecordsetDefs type as RecordsetDefs but is a separate
        /// member with dispatch id 24, so the two calls reach different members of the component.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.RecordsetDefs RootRecordsetDefs
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RootRecordsetDefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RootRecordsetDefs;
            }
        }
        
        /// <summary>
        /// Typed only as object, so callers have to cast the result or use late binding to work
        /// with it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual object PivotDefs
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PivotDefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PivotDefs;
            }
        }
        
        /// <summary>
        /// Read-write string hidden from both the property grid and designer serialization, so it
        /// can be set only from code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual string DefaultRecordsetName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultRecordsetName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DefaultRecordsetName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultRecordsetName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DefaultRecordsetName = value;
            }
        }
        
        /// <summary>
        /// Read-write string under dispatch id 34. Each get or set is a call into the component,
        /// because the wrapper stores nothing.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual string XMLData
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XMLData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.XMLData;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XMLData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.XMLData = value;
            }
        }
        
        /// <summary>
        /// Read-only OWC.GroupLevels. GetSectionInfo below returns a single OWC.GroupLevel through
        /// an out parameter.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.GroupLevels GroupLevels
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GroupLevels", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GroupLevels;
            }
        }
        
        /// <summary>
        /// Typed as object, like PivotDefs, so the returned value needs a cast or late binding.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual object Constants
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constants", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Constants;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 40, returned straight from the interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.ElementExtensions ElementExtensions
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ElementExtensions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ElementExtensions;
            }
        }
        
        /// <summary>
        /// Read-only flag. Unlike IsDirty, it has no setter in this wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual bool IsNew
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsNew", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsNew;
            }
        }
        
        /// <summary>
        /// Read-write enum. The setter forwards any OWC.DscRecordsetTypeEnum value, including an
        /// integer cast to the enum that names no member, because C# does not range-check enums.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual OWC.DscRecordsetTypeEnum RecordsetType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecordsetType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RecordsetType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecordsetType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RecordsetType = value;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 58, returned straight from the interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.AllPageFields AllPageFields
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllPageFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllPageFields;
            }
        }
        
        /// <summary>
        /// Read-only OWC.Section. GetContainingSection below returns the same type for a given
        /// element.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.Section CurrentSection
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentSection", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentSection;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 63, returned straight from the interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.AllGroupingDefs AllGroupingDefs
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllGroupingDefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllGroupingDefs;
            }
        }
        
        /// <summary>
        /// Read-write flag under dispatch id 65. It is visible in the property grid but is not
        /// serialized by the designer.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        public virtual bool DisplayAlerts
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayAlerts", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayAlerts;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayAlerts", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisplayAlerts = value;
            }
        }
        
        /// <summary>
        /// Read-only under dispatch id 69, returned straight from the interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual OWC.DataPages DataPages
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DataPages;
            }
        }
        
        /// <summary>
        /// GridX and GridY are separate int pass-throughs with no range checks. Setting one does
        /// not touch the other in this wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        public virtual int GridX
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridX;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridX = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 76, paired with GridX above and guarded the same way.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        public virtual int GridY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridY = value;
            }
        }
        
        /// <summary>
        /// Read-only int returned exactly as the component reports it. The wrapper gives no meaning
        /// to particular values.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual int LoadError
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadError", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LoadError;
            }
        }
        
        /// <summary>
        /// Read-write enum forwarded unchanged. As with RecordsetType, values outside the declared
        /// members are not stopped here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        public virtual OWC.DefaultControlTypeEnum DefaultControlType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultControlType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DefaultControlType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultControlType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DefaultControlType = value;
            }
        }
        
        /// <summary>
        /// Read-write flag. Because a setter exists, code can set or clear the flag on the
        /// component directly.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual bool IsDirty
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsDirty;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IsDirty = value;
            }
        }
        
        /// <summary>
        /// Read-only flag, read fresh from the component on every get, so two reads in a row can
        /// differ.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual bool Busy
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Busy", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Busy;
            }
        }
        
        /// <summary>
        /// Version, MajorVersion, MinorVersion, BuildNumber and RevisionNumber are four strings and
        /// one int, each read from the component on demand. Only MajorVersion is numeric, so
        /// comparing the others numerically needs parsing by the caller.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        public virtual string Version
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Version;
            }
        }
        
        /// <summary>
        /// The only int among the version members, under dispatch id 85.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        public virtual int MajorVersion
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MajorVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MajorVersion;
            }
        }
        
        /// <summary>
        /// Dispatch id 86, returned as a string rather than a number.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        public virtual string MinorVersion
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinorVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinorVersion;
            }
        }
        
        /// <summary>
        /// Dispatch id 87, returned as a string.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        public virtual string BuildNumber
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BuildNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BuildNumber;
            }
        }
        
        /// <summary>
        /// Dispatch id 88, returned as a string.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        public virtual string RevisionNumber
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RevisionNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RevisionNumber;
            }
        }
        
        /// <summary>
        /// Read-write flag under dispatch id 71. It is a separate member from IsDirty (id 82), so
        /// each can be set on its own through this wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual bool IsDataModelDirty
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsDataModelDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsDataModelDirty;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsDataModelDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IsDataModelDirty = value;
            }
        }
        #endregion
        
        #region 事件
        
        /// <summary>
        /// Custom add and remove accessors keep the delegate in dataPageCompleteHandler instead of
        /// a compiler-generated field, so that RaiseOnDataPageComplete can read it. The other eight
        /// events follow the same pattern, each with its own field.
        /// </summary>
        public event _DataSourceControlEvent_DataPageCompleteEventHandler DataPageComplete
        {
            // Synchronized on an instance accessor locks on this wrapper object, so concurrent
            // subscribe and unsubscribe calls on any of these events run one at a time.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine on a null field returns value itself; on an existing chain it
                // appends value. For example, subscribing h1 and then h2 gives a chain that calls
                // h1 and then h2.
                this.dataPageCompleteHandler = ((_DataSourceControlEvent_DataPageCompleteEventHandler)(System.Delegate.Combine(this.dataPageCompleteHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops the last occurrence of value and returns the chain
                // unchanged if value was never added. Removing the only handler sets the field
                // back to null, which the Raise method treats as no subscribers. If h was added
                // twice, one removal leaves it running once.
                this.dataPageCompleteHandler = ((_DataSourceControlEvent_DataPageCompleteEventHandler)(System.Delegate.Remove(this.dataPageCompleteHandler, value)));
            }
        }
        
        /// <summary>
        /// Same accessor pattern as DataPageComplete, backed by dataErrorHandler and raised through
        /// RaiseOnDataError.
        /// </summary>
        public event _DataSourceControlEvent_DataErrorEventHandler DataError
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.dataErrorHandler = ((_DataSourceControlEvent_DataErrorEventHandler)(System.Delegate.Combine(this.dataErrorHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.dataErrorHandler = ((_DataSourceControlEvent_DataErrorEventHandler)(System.Delegate.Remove(this.dataErrorHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforeLastPageHandler and raised by RaiseOnBeforeLastPage when the sink
        /// receives BeforeLastPage.
        /// </summary>
        public event _DataSourceControlEvent_BeforeLastPageEventHandler BeforeLastPage
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforeLastPageHandler = ((_DataSourceControlEvent_BeforeLastPageEventHandler)(System.Delegate.Combine(this.beforeLastPageHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforeLastPageHandler = ((_DataSourceControlEvent_BeforeLastPageEventHandler)(System.Delegate.Remove(this.beforeLastPageHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforeNextPageHandler and raised by RaiseOnBeforeNextPage.
        /// </summary>
        public event _DataSourceControlEvent_BeforeNextPageEventHandler BeforeNextPage
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforeNextPageHandler = ((_DataSourceControlEvent_BeforeNextPageEventHandler)(System.Delegate.Combine(this.beforeNextPageHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforeNextPageHandler = ((_DataSourceControlEvent_BeforeNextPageEventHandler)(System.Delegate.Remove(this.beforeNextPageHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforePreviousPageHandler and raised by RaiseOnBeforePreviousPage.
        /// </summary>
        public event _DataSourceControlEvent_BeforePreviousPageEventHandler BeforePreviousPage
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforePreviousPageHandler = ((_DataSourceControlEvent_BeforePreviousPageEventHandler)(System.Delegate.Combine(this.beforePreviousPageHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforePreviousPageHandler = ((_DataSourceControlEvent_BeforePreviousPageEventHandler)(System.Delegate.Remove(this.beforePreviousPageHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforeFirstPageHandler and raised by RaiseOnBeforeFirstPage.
        /// </summary>
        public event _DataSourceControlEvent_BeforeFirstPageEventHandler BeforeFirstPage
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforeFirstPageHandler = ((_DataSourceControlEvent_BeforeFirstPageEventHandler)(System.Delegate.Combine(this.beforeFirstPageHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforeFirstPageHandler = ((_DataSourceControlEvent_BeforeFirstPageEventHandler)(System.Delegate.Remove(this.beforeFirstPageHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforeCollapseHandler and raised by RaiseOnBeforeCollapse.
        /// </summary>
        public event _DataSourceControlEvent_BeforeCollapseEventHandler BeforeCollapse
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforeCollapseHandler = ((_DataSourceControlEvent_BeforeCollapseEventHandler)(System.Delegate.Combine(this.beforeCollapseHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforeCollapseHandler = ((_DataSourceControlEvent_BeforeCollapseEventHandler)(System.Delegate.Remove(this.beforeCollapseHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by beforeExpandHandler and raised by RaiseOnBeforeExpand.
        /// </summary>
        public event _DataSourceControlEvent_BeforeExpandEventHandler BeforeExpand
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.beforeExpandHandler = ((_DataSourceControlEvent_BeforeExpandEventHandler)(System.Delegate.Combine(this.beforeExpandHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.beforeExpandHandler = ((_DataSourceControlEvent_BeforeExpandEventHandler)(System.Delegate.Remove(this.beforeExpandHandler, value)));
            }
        }
        
        /// <summary>
        /// Backed by currentHandler and raised by RaiseOnCurrent when the sink's Current callback
        /// arrives.
        /// </summary>
        public event _DataSourceControlEvent_CurrentEventHandler Current
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.currentHandler = ((_DataSourceControlEvent_CurrentEventHandler)(System.Delegate.Combine(this.currentHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.currentHandler = ((_DataSourceControlEvent_CurrentEventHandler)(System.Delegate.Remove(this.currentHandler, value)));
            }
        }
        #endregion


        
        /// <summary>
        /// Forwards the recordset name unchanged. Like every method below, it throws
        /// InvalidActiveXStateException with MethodInvoke as the kind when no interface is
        /// attached.
        /// </summary>
        public virtual void ResetRecordset(string bstrRecordset)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResetRecordset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ResetRecordset(bstrRecordset);
        }
        
        /// <summary>
        /// Both names go to the component as given; whether anything is deleted is decided there.
        /// </summary>
        public virtual void DeletePageFieldIfUnused(string recordSource, string pageField)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeletePageFieldIfUnused", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeletePageFieldIfUnused(recordSource, pageField);
        }
        
        /// <summary>
        /// Single-name counterpart of DeletePageFieldIfUnused, forwarded without checks.
        /// </summary>
        public virtual void DeleteRecordSourceIfUnused(string recordSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteRecordSourceIfUnused", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeleteRecordSourceIfUnused(recordSource);
        }
        
        /// <summary>
        /// The three out parameters are filled by the component call and handed straight back to
        /// the caller. If the guard throws, the method exits before they are assigned.
        /// </summary>
        public virtual void GetSectionInfo(object sectionElement, out string recordSource, out OWC.SectTypeEnum sectionType, out OWC.GroupLevel groupLevel)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSectionInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetSectionInfo(sectionElement, out recordSource, out sectionType, out groupLevel);
        }
        
        /// <summary>
        /// The count and the name lookup are separate calls into the component, so listing all
        /// names costs one call for the count plus one call per index.
        /// </summary>
        public virtual int getDataMemberCount()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("getDataMemberCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.getDataMemberCount();
        }
        
        /// <summary>
        /// The index is forwarded as given. No range check against getDataMemberCount happens here,
        /// so an out-of-range index is handled by the component.
        /// </summary>
        public virtual string getDataMemberName(int lIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("getDataMemberName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.getDataMemberName(lIndex);
        }
        
        /// <summary>
        /// Parameterless pass-through. The wrapper's own state, including event subscriptions, the
        /// sink and the cookie, is left unchanged.
        /// </summary>
        public virtual void Reset()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset();
        }
        
        /// <summary>
        /// The Optional attribute lets callers leave dataMember out. The wrapper forwards whatever
        /// value the compiler supplies for the omitted argument.
        /// </summary>
        public virtual OWC.ProviderType get_ProviderType([System.Runtime.InteropServices.Optional()] object dataMember)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ProviderType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ProviderType(dataMember);
        }
        
        /// <summary>
        /// Both IDs are passed through as given. The wrapper does not check that they differ or
        /// that they are non-empty.
        /// </summary>
        public virtual void UpdateElementID(string oldID, string newID)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UpdateElementID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UpdateElementID(oldID, newID);
        }
        
        /// <summary>
        /// Guarded pass-through with no arguments and no result.
        /// </summary>
        public virtual void SchemaRefresh()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SchemaRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SchemaRefresh();
        }
        
        /// <summary>
        /// The stream is typed as object and forwarded untouched, so the wrapper places no demand
        /// on its type; the component decides what it accepts.
        /// </summary>
        public virtual void WriteASPToStream(object stream)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteASPToStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.WriteASPToStream(stream);
        }
        
        /// <summary>
        /// Returns the component's string for the requested part of the hyperlink value. Both
        /// arguments pass through unchanged.
        /// </summary>
        public virtual string HyperlinkPart(object hyperlink, OWC.DscHyperlinkPartEnum part)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HyperlinkPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.HyperlinkPart(hyperlink, part);
        }
        
        /// <summary>
        /// Takes the drop data as one object and returns three results through out parameters that
        /// only the component call fills.
        /// </summary>
        public virtual void ValidateDrop(object unknownDropGoo, string recordSetDefName, OWC.DscDropLocationEnum location, OWC.DscDropTypeEnum type, out string dropRowsource, out object rowsourcesOut, out object relationshipsOut)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ValidateDrop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ValidateDrop(unknownDropGoo, recordSetDefName, location, type, out dropRowsource, out rowsourcesOut, out relationshipsOut);
        }
        
        /// <summary>
        /// Like ValidateDrop, but takes rowsources, relationships and fields as separate objects
        /// instead of one drop object. The three out parameters come back the same way.
        /// </summary>
        public virtual void ScriptValidate(object rowsources, object relationships, object fields, string recordsetDef, OWC.DscDropLocationEnum dl, OWC.DscDropTypeEnum dt, out string dropRowsource, out object rowsourcesOut, out object relationshipsOut)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScriptValidate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ScriptValidate(rowsources, relationships, fields, recordsetDef, dl, dt, out dropRowsource, out rowsourcesOut, out relationshipsOut);
        }
        
        /// <summary>
        /// Returns an OWC.Section for the given element, the same type that CurrentSection exposes.
        /// </summary>
        public virtual OWC.Section GetContainingSection(object element)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetContainingSection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetContainingSection(element);
        }
        
        /// <summary>
        /// All eight arguments are forwarded in order, with no checks in the wrapper. ProcessDrop
        /// below takes the same trailing arguments but a single drop object in place of rowsources,
        /// relationships and fields.
        /// </summary>
        public virtual void ScriptDrop(object rowsources, object relationships, object fields, string bstrRecordSetDefName, OWC.DscDropLocationEnum dl, OWC.DscDropTypeEnum dt, string pageRowsource, string schemaRelationship)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScriptDrop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ScriptDrop(rowsources, relationships, fields, bstrRecordSetDefName, dl, dt, pageRowsource, schemaRelationship);
        }
        
        /// <summary>
        /// Counterpart of ScriptDrop that takes a single drop object, forwarded unchanged.
        /// </summary>
        public virtual void ProcessDrop(object pUnknownDropGoo, string bstrRecordSetDefName, OWC.DscDropLocationEnum dl, OWC.DscDropTypeEnum dt, string pageRowsource, string schemaRelationship)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessDrop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ProcessDrop(pUnknownDropGoo, bstrRecordSetDefName, dl, dt, pageRowsource, schemaRelationship);
        }
        
        /// <summary>
        /// Separate from the event connection set up in CreateSink: neither DesignAdvise nor
        /// DesignUnAdvise touches the cookie or the multicaster.
        /// </summary>
        public virtual void DesignUnAdvise(string sinkName)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DesignUnAdvise", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DesignUnAdvise(sinkName);
        }
        
        /// <summary>
        /// The object and the name go straight to the component. The wrapper keeps no record of
        /// what was advised.
        /// </summary>
        public virtual void DesignAdvise(object advise, string sinkName)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DesignAdvise", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DesignAdvise(advise, sinkName);
        }
        
        /// <summary>
        /// Forwards the object as given; the wrapper stores no reference to it.
        /// </summary>
        public virtual void SetDataAssistant(object dataAssistant)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDataAssistant", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetDataAssistant(dataAssistant);
        }
        
        /// <summary>
        /// executeOption and fetchType are marked Optional so C# callers may omit them. For these
        /// enum parameters the compiler then passes the type's default value, the enum's zero.
        /// </summary>
        public virtual ADODB.Recordset Execute(string recordsetName, [System.Runtime.InteropServices.Optional()] ADODB.ExecuteOptionEnum executeOption, [System.Runtime.InteropServices.Optional()] OWC.DscFetchTypeEnum fetchType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Execute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The recordset comes straight back from the component; the wrapper does not hold on
            // to it.
            return this.ocx.Execute(recordsetName, executeOption, fetchType);
        }
        
        /// <summary>
        /// Overrides the AxHost hook that sets up event delivery. It builds the sink with a
        /// reference to this wrapper and connects it to the component's _DataSourceControlEvent
        /// connection point.
        /// </summary>
        protected override void CreateSink()
        {
            // Any failure here is absorbed. Properties and methods still work, but none of the
            // nine events will be raised, and cookie is left unassigned.
            try
            {
                // The sink is created first because the cookie constructor needs it to register.
                this.eventMulticaster = new AxDataSourceControlEventMulticaster(this);
                // This call uses ocx, so it depends on AttachInterfaces having stored the
                // interface. The cookie is kept so that DetachSink can undo exactly this
                // connection.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(OWC._DataSourceControlEvent));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// AxHost hook that ends event delivery by disconnecting the cookie saved in CreateSink.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // When no cookie was stored, this call throws on null and the catch absorbs it, as
                // it absorbs any error from Disconnect itself.
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// AxHost hook that sets ocx, the one field that every guard in this class tests.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the component as an object. The cast throws if the component
                // lacks OWC.IDataSourceControl, and the catch then leaves ocx null, so later calls
                // get InvalidActiveXStateException.
                this.ocx = ((OWC.IDataSourceControl)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Called by the sink for each DataPageComplete callback. The null test skips the call when
        /// no handler is subscribed, so a callback with no listener is dropped.
        /// </summary>
        internal void RaiseOnDataPageComplete(object sender, _DataSourceControlEvent_DataPageCompleteEvent e)
        {
            if ((this.dataPageCompleteHandler != null))
            {
                // Invokes the whole chain in subscription order on the thread that made the
                // callback. An exception from a handler propagates back into the sink method.
                this.dataPageCompleteHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same null test and invoke for DataError, called by the sink's DataError method.
        /// </summary>
        internal void RaiseOnDataError(object sender, _DataSourceControlEvent_DataErrorEvent e)
        {
            if ((this.dataErrorHandler != null))
            {
                this.dataErrorHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforeLastPage; nothing happens when beforeLastPageHandler is null.
        /// </summary>
        internal void RaiseOnBeforeLastPage(object sender, _DataSourceControlEvent_BeforeLastPageEvent e)
        {
            if ((this.beforeLastPageHandler != null))
            {
                this.beforeLastPageHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforeNextPage; nothing happens when beforeNextPageHandler is null.
        /// </summary>
        internal void RaiseOnBeforeNextPage(object sender, _DataSourceControlEvent_BeforeNextPageEvent e)
        {
            if ((this.beforeNextPageHandler != null))
            {
                this.beforeNextPageHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforePreviousPage; nothing happens when beforePreviousPageHandler is
        /// null.
        /// </summary>
        internal void RaiseOnBeforePreviousPage(object sender, _DataSourceControlEvent_BeforePreviousPageEvent e)
        {
            if ((this.beforePreviousPageHandler != null))
            {
                this.beforePreviousPageHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforeFirstPage; nothing happens when beforeFirstPageHandler is null.
        /// </summary>
        internal void RaiseOnBeforeFirstPage(object sender, _DataSourceControlEvent_BeforeFirstPageEvent e)
        {
            if ((this.beforeFirstPageHandler != null))
            {
                this.beforeFirstPageHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforeCollapse; nothing happens when beforeCollapseHandler is null.
        /// </summary>
        internal void RaiseOnBeforeCollapse(object sender, _DataSourceControlEvent_BeforeCollapseEvent e)
        {
            if ((this.beforeCollapseHandler != null))
            {
                this.beforeCollapseHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for BeforeExpand; nothing happens when beforeExpandHandler is null.
        /// </summary>
        internal void RaiseOnBeforeExpand(object sender, _DataSourceControlEvent_BeforeExpandEvent e)
        {
            if ((this.beforeExpandHandler != null))
            {
                this.beforeExpandHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for Current; nothing happens when currentHandler is null.
        /// </summary>
        internal void RaiseOnCurrent(object sender, _DataSourceControlEvent_CurrentEvent e)
        {
            if ((this.currentHandler != null))
            {
                this.currentHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Sink for the component's _DataSourceControlEvent callbacks: each wraps its event info in the
    /// matching event class and raises the wrapper's event with the wrapper as sender.
    /// </summary>
    public class AxDataSourceControlEventMulticaster : OWC._DataSourceControlEvent
    {
        
        /// <summary>
        /// Back reference set once in the constructor. Every callback raises events through it and
        /// passes it as the sender.
        /// </summary>
        private AxDataSourceControl parent;
        
        /// <summary>
        /// CreateSink passes the wrapper in here, and the parent must be non-null for the callbacks
        /// below to reach a Raise method.
        /// </summary>
        public AxDataSourceControlEventMulticaster(AxDataSourceControl parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Wraps the info object in a new event class on each call and raises it with the wrapper,
        /// not this sink, as the sender, so handlers see the control they subscribed on.
        /// </summary>
        public virtual void DataPageComplete(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_DataPageCompleteEvent dataPageCompleteEvent = new _DataSourceControlEvent_DataPageCompleteEvent(dSCEventInfo);
            this.parent.RaiseOnDataPageComplete(this.parent, dataPageCompleteEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for DataError.
        /// </summary>
        public virtual void DataError(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_DataErrorEvent dataErrorEvent = new _DataSourceControlEvent_DataErrorEvent(dSCEventInfo);
            this.parent.RaiseOnDataError(this.parent, dataErrorEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforeLastPage.
        /// </summary>
        public virtual void BeforeLastPage(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforeLastPageEvent beforeLastPageEvent = new _DataSourceControlEvent_BeforeLastPageEvent(dSCEventInfo);
            this.parent.RaiseOnBeforeLastPage(this.parent, beforeLastPageEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforeNextPage.
        /// </summary>
        public virtual void BeforeNextPage(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforeNextPageEvent beforeNextPageEvent = new _DataSourceControlEvent_BeforeNextPageEvent(dSCEventInfo);
            this.parent.RaiseOnBeforeNextPage(this.parent, beforeNextPageEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforePreviousPage.
        /// </summary>
        public virtual void BeforePreviousPage(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforePreviousPageEvent beforePreviousPageEvent = new _DataSourceControlEvent_BeforePreviousPageEvent(dSCEventInfo);
            this.parent.RaiseOnBeforePreviousPage(this.parent, beforePreviousPageEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforeFirstPage.
        /// </summary>
        public virtual void BeforeFirstPage(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforeFirstPageEvent beforeFirstPageEvent = new _DataSourceControlEvent_BeforeFirstPageEvent(dSCEventInfo);
            this.parent.RaiseOnBeforeFirstPage(this.parent, beforeFirstPageEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforeCollapse.
        /// </summary>
        public virtual void BeforeCollapse(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforeCollapseEvent beforeCollapseEvent = new _DataSourceControlEvent_BeforeCollapseEvent(dSCEventInfo);
            this.parent.RaiseOnBeforeCollapse(this.parent, beforeCollapseEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for BeforeExpand.
        /// </summary>
        public virtual void BeforeExpand(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_BeforeExpandEvent beforeExpandEvent = new _DataSourceControlEvent_BeforeExpandEvent(dSCEventInfo);
            this.parent.RaiseOnBeforeExpand(this.parent, beforeExpandEvent);
        }
        
        /// <summary>
        /// Same wrap-and-raise step for Current.
        /// </summary>
        public virtual void Current(OWC.DSCEventInfo dSCEventInfo)
        {
            _DataSourceControlEvent_CurrentEvent currentEvent = new _DataSourceControlEvent_CurrentEvent(dSCEventInfo);
            this.parent.RaiseOnCurrent(this.parent, currentEvent);
        }
    }
    
    /// <summary>
    /// Event data for DataPageComplete. It holds the component's event info in a public field that
    /// the constructor sets from the sink's argument.
    /// </summary>
    public class _DataSourceControlEvent_DataPageCompleteEvent
    {
        
        /// <summary>
        /// The field is public and writable, so a handler can replace it, but nothing in the
        /// wrapper reads it back after raising.
        /// </summary>
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_DataPageCompleteEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for DataError.
    /// </summary>
    public class _DataSourceControlEvent_DataErrorEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_DataErrorEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforeLastPage.
    /// </summary>
    public class _DataSourceControlEvent_BeforeLastPageEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforeLastPageEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforeNextPage.
    /// </summary>
    public class _DataSourceControlEvent_BeforeNextPageEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforeNextPageEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforePreviousPage.
    /// </summary>
    public class _DataSourceControlEvent_BeforePreviousPageEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforePreviousPageEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforeFirstPage.
    /// </summary>
    public class _DataSourceControlEvent_BeforeFirstPageEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforeFirstPageEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforeCollapse.
    /// </summary>
    public class _DataSourceControlEvent_BeforeCollapseEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforeCollapseEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for BeforeExpand.
    /// </summary>
    public class _DataSourceControlEvent_BeforeExpandEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_BeforeExpandEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// One-field holder of the same shape, used for Current.
    /// </summary>
    public class _DataSourceControlEvent_CurrentEvent
    {
        
        public OWC.DSCEventInfo dSCEventInfo;
        
        public _DataSourceControlEvent_CurrentEvent(OWC.DSCEventInfo dSCEventInfo)
        {
            this.dSCEventInfo = dSCEventInfo;
        }
    }
    
    /// <summary>
    /// Event class that the _NavigationEvent_ButtonClickEventHandler delegate names; no wrapper in
    /// this part raises it.
    /// </summary>
    public class _NavigationEvent_ButtonClickEvent
    {
        
        /// <summary>
        /// The button value passed to the constructor, kept in a public and writable field.
        /// </summary>
        public OWC.NavButtonEnum navButton;
        
        /// <summary>
        /// Stores the enum value as given, with no range check.
        /// </summary>
        public _NavigationEvent_ButtonClickEvent(OWC.NavButtonEnum navButton)
        {
            this.navButton = navButton;
        }
    }
}

#pragma warning restore 1591
