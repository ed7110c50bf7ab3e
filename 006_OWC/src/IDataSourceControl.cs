/*
 * Describes the data source control's surface: properties for the connection, recordsets, schema
 * and page collections, layout grid and version parts, and methods for resetting, handling drops,
 * scripting and executing a named recordset into an ADODB.Recordset. Strings cross as BSTRs and
 * object-model results as interface pointers, and setter values are marked In only. Each DispId is
 * used by one property alone, and the methods carry none.
 */
using System.Runtime.InteropServices;

namespace OWC
{
	/// <summary>
	/// The data source control's interface: the members that AxDataSourceControl forwards to, with
	/// the DispIds its wrapper members carry. No caller shows its GUID, so it is not a ComImport
	/// type and the methods carry no DispId.
	/// </summary>
	public interface IDataSourceControl
	{
		/// <summary>
		/// Each property carries its DispId both on itself and on every accessor, always the same
		/// number, because COM dispatch uses one id for a property and tells get from put by the
		/// invoke kind; a new member must not reuse any id already taken here, from 1 up to 88.
		/// </summary>
		[DispId(1)]
		string ConnectionString
		{
			[DispId(1)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(1)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(68)]
		string CurrentDirectory
		{
			[DispId(68)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(11)]
		bool UseRemoteProvider
		{
			[DispId(11)]
			get;
			[DispId(11)]
			[param: In]
			set;
		}

		/// <summary>
		/// Connection and DefaultRecordset have getters only, so callers reach these ADODB objects
		/// through the control but cannot replace them by assignment.
		/// </summary>
		[DispId(6)]
		ADODB.Connection Connection
		{
			[DispId(6)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(10)]
		bool DataEntry
		{
			[DispId(10)]
			get;
			[DispId(10)]
			[param: In]
			set;
		}

		[DispId(12)]
		int MaxRecords
		{
			[DispId(12)]
			get;
			[DispId(12)]
			[param: In]
			set;
		}

		[DispId(2)]
		ADODB.Recordset DefaultRecordset
		{
			[DispId(2)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(20)]
		SchemaRowsources SchemaRowsources
		{
			[DispId(20)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(21)]
		SchemaRelationships SchemaRelationships
		{
			[DispId(21)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(22)]
		PageRowsources PageRowsources
		{
			[DispId(22)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(23)]
		RecordsetDefs RecordsetDefs
		{
			[DispId(23)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// RootRecordsetDefs returns the same RecordsetDefs type as RecordsetDefs but under its own
		/// DispId 24, so the two are separate members.
		/// </summary>
		[DispId(24)]
		RecordsetDefs RootRecordsetDefs
		{
			[DispId(24)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// PivotDefs, like Constants, is typed object with no MarshalAs, so its value arrives
		/// untyped and callers must cast it.
		/// </summary>
		[DispId(25)]
		object PivotDefs
		{
			[DispId(25)]
			get;
		}

		[DispId(60)]
		string DefaultRecordsetName
		{
			[DispId(60)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(60)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(34)]
		string XMLData
		{
			[DispId(34)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(34)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(13)]
		GroupLevels GroupLevels
		{
			[DispId(13)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(35)]
		object Constants
		{
			[DispId(35)]
			get;
		}

		[DispId(40)]
		ElementExtensions ElementExtensions
		{
			[DispId(40)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(70)]
		bool IsNew
		{
			[DispId(70)]
			get;
		}

		[DispId(43)]
		DscRecordsetTypeEnum RecordsetType
		{
			[DispId(43)]
			get;
			[DispId(43)]
			[param: In]
			set;
		}

		[DispId(58)]
		AllPageFields AllPageFields
		{
			[DispId(58)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(61)]
		Section CurrentSection
		{
			[DispId(61)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(63)]
		AllGroupingDefs AllGroupingDefs
		{
			[DispId(63)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(65)]
		bool DisplayAlerts
		{
			[DispId(65)]
			get;
			[DispId(65)]
			[param: In]
			set;
		}

		[DispId(69)]
		DataPages DataPages
		{
			[DispId(69)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(75)]
		int GridX
		{
			[DispId(75)]
			get;
			[DispId(75)]
			[param: In]
			set;
		}

		[DispId(76)]
		int GridY
		{
			[DispId(76)]
			get;
			[DispId(76)]
			[param: In]
			set;
		}

		[DispId(77)]
		int LoadError
		{
			[DispId(77)]
			get;
		}

		[DispId(81)]
		DefaultControlTypeEnum DefaultControlType
		{
			[DispId(81)]
			get;
			[DispId(81)]
			[param: In]
			set;
		}

		/// <summary>
		/// IsDirty and IsDataModelDirty are separate settable flags, with DispIds 82 and 71.
		/// </summary>
		[DispId(82)]
		bool IsDirty
		{
			[DispId(82)]
			get;
			[DispId(82)]
			[param: In]
			set;
		}

		[DispId(83)]
		bool Busy
		{
			[DispId(83)]
			get;
		}

		[DispId(84)]
		string Version
		{
			[DispId(84)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// MajorVersion is the only version part typed int; MinorVersion, BuildNumber and
		/// RevisionNumber come back as strings, so comparing them numerically needs parsing first.
		/// </summary>
		[DispId(85)]
		int MajorVersion
		{
			[DispId(85)]
			get;
		}

		[DispId(86)]
		string MinorVersion
		{
			[DispId(86)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(87)]
		string BuildNumber
		{
			[DispId(87)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(88)]
		string RevisionNumber
		{
			[DispId(88)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(71)]
		bool IsDataModelDirty
		{
			[DispId(71)]
			get;
			[DispId(71)]
			[param: In]
			set;
		}

		void ResetRecordset([In][MarshalAs(UnmanagedType.BStr)] string bstrRecordset);

		void DeletePageFieldIfUnused([In][MarshalAs(UnmanagedType.BStr)] string recordSource, [In][MarshalAs(UnmanagedType.BStr)] string pageField);

		void DeleteRecordSourceIfUnused([In][MarshalAs(UnmanagedType.BStr)] string recordSource);

		/// <summary>
		/// GetSectionInfo hands back its three results through out parameters rather than a return
		/// value, with the record source as a BSTR and the group level as an interface pointer.
		/// </summary>
		void GetSectionInfo([In] object sectionElement, [MarshalAs(UnmanagedType.BStr)] out string recordSource, out SectTypeEnum sectionType, [MarshalAs(UnmanagedType.Interface)] out GroupLevel groupLevel);

		/// <summary>
		/// getDataMemberCount and getDataMemberName together let a caller walk the data members by
		/// index.
		/// </summary>
		int getDataMemberCount();

		[return: MarshalAs(UnmanagedType.BStr)]
		string getDataMemberName([In] int lIndex);

		void Reset();

		/// <summary>
		/// Declared as a method with a get_ prefix rather than as a property; dataMember is
		/// Optional, so a C# caller may leave it out.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		ProviderType get_ProviderType([In][Optional] object dataMember);

		void UpdateElementID([In][MarshalAs(UnmanagedType.BStr)] string oldID, [In][MarshalAs(UnmanagedType.BStr)] string newID);

		void SchemaRefresh();

		void WriteASPToStream([In] object stream);

		[return: MarshalAs(UnmanagedType.BStr)]
		string HyperlinkPart([In] object hyperlink, [In] DscHyperlinkPartEnum part);

		/// <summary>
		/// ValidateDrop and ProcessDrop take a drop object with a recordset definition name,
		/// location and type, while ScriptValidate and ScriptDrop take rowsources, relationships
		/// and fields objects in its place; both Validate methods return a drop rowsource plus
		/// rowsources and relationships objects through out parameters.
		/// </summary>
		void ValidateDrop([In] object unknownDropGoo, [In][MarshalAs(UnmanagedType.BStr)] string recordSetDefName, [In] DscDropLocationEnum location, [In] DscDropTypeEnum type, [MarshalAs(UnmanagedType.BStr)] out string dropRowsource, out object rowsourcesOut, out object relationshipsOut);

		void ScriptValidate([In] object rowsources, [In] object relationships, [In] object fields, [In][MarshalAs(UnmanagedType.BStr)] string recordsetDef, [In] DscDropLocationEnum dl, [In] DscDropTypeEnum dt, [MarshalAs(UnmanagedType.BStr)] out string dropRowsource, out object rowsourcesOut, out object relationshipsOut);

		[return: MarshalAs(UnmanagedType.Interface)]
		Section GetContainingSection([In] object element);

		void ScriptDrop([In] object rowsources, [In] object relationships, [In] object fields, [In][MarshalAs(UnmanagedType.BStr)] string bstrRecordSetDefName, [In] DscDropLocationEnum dl, [In] DscDropTypeEnum dt, [In][MarshalAs(UnmanagedType.BStr)] string pageRowsource, [In][MarshalAs(UnmanagedType.BStr)] string schemaRelationship);

		void ProcessDrop([In] object pUnknownDropGoo, [In][MarshalAs(UnmanagedType.BStr)] string bstrRecordSetDefName, [In] DscDropLocationEnum dl, [In] DscDropTypeEnum dt, [In][MarshalAs(UnmanagedType.BStr)] string pageRowsource, [In][MarshalAs(UnmanagedType.BStr)] string schemaRelationship);

		/// <summary>
		/// DesignUnAdvise receives only a sink name, whereas DesignAdvise takes the advise object
		/// together with a name.
		/// </summary>
		void DesignUnAdvise([In][MarshalAs(UnmanagedType.BStr)] string sinkName);

		void DesignAdvise([In] object advise, [In][MarshalAs(UnmanagedType.BStr)] string sinkName);

		void SetDataAssistant([In] object dataAssistant);

		/// <summary>
		/// executeOption and fetchType are Optional; a C# caller that omits either one passes that
		/// enum's default value, zero.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		ADODB.Recordset Execute([In][MarshalAs(UnmanagedType.BStr)] string recordsetName, [In][Optional] ADODB.ExecuteOptionEnum executeOption, [In][Optional] DscFetchTypeEnum fetchType);
	}
}
