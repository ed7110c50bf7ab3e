using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace prjSCGrid
{
	#region scPictureModeEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A900795E-5F84-11D5-B436-0020E00FF003")]
	public enum scPictureModeEnum
	{
		// Enumeration UUID : A900795E-5F84-11D5-B436-0020E00FF003
		scDefault = 0,
		/// <summary>
		/// The numbers in every enumeration here are the values the control itself reads and writes
		/// through COM. Renumbering a member sends a different option to the control, even though
		/// it still compiles.
		/// </summary>
		scPicRow = 1,
		scPicColumn = 2,
		scPicCell = 3
	}
	#endregion
	#region scTypeColEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007962-5F84-11D5-B436-0020E00FF003")]
	public enum scTypeColEnum
	{
		// Enumeration UUID : A9007962-5F84-11D5-B436-0020E00FF003
		scAlphaNum = 0,
		/// <summary>
		/// The type of a column is passed to the control as this number, so keep 0, 1 and 2 fixed.
		/// </summary>
		scNumeric = 1,
		scDate = 2
	}
	#endregion
	#region scAlignPictureEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A900795A-5F84-11D5-B436-0020E00FF003")]
	public enum scAlignPictureEnum
	{
		// Enumeration UUID : A900795A-5F84-11D5-B436-0020E00FF003
		scPicLeft = 0,
		/// <summary>
		/// Horizontal placement uses the low values 0 to 2, and vertical placement uses 4 and 8, so
		/// one of each is combined with a bitwise OR. For example, scPicRight | scPicBottom gives
		/// 10. The horizontal values are not separate bits: 1 | 2 gives 3, which no member names.
		/// scPicLeft and scPicTop are both 0, so they are the defaults and cannot be tested with a
		/// bit mask.
		/// </summary>
		scPicCenter = 1,
		scPicRight = 2,
		/// <summary>
		/// Sharing 0 with scPicLeft means a value of 0 reads back as whichever of the two names
		/// comes first. Compare the numbers rather than the names when checking for it.
		/// </summary>
		scPicTop = 0,
		scPicVCenter = 4,
		scPicBottom = 8,
		/// <summary>
		/// scStretch sits above the vertical bits at 16, so it can be ORed onto any placement
		/// without overlapping it.
		/// </summary>
		scStretch = 16
	}
	#endregion
	#region scAlignTextEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A900795B-5F84-11D5-B436-0020E00FF003")]
	public enum scAlignTextEnum
	{
		// Enumeration UUID : A900795B-5F84-11D5-B436-0020E00FF003
		scTxtDefault = 0,
		/// <summary>
		/// These are flags to be ORed together. scTxtDefault is 0, so it is what remains when no
		/// flag is set. For example, scTxtCenter | scTxtVCenter | scSingleLine gives 37.
		/// </summary>
		scTxtCenter = 1,
		scTxtRight = 2,
		scTxtVCenter = 4,
		scTxtBottom = 8,
		/// <summary>
		/// scSingleLine (32) is declared before scWordBreak (16), so declaration order is not bit
		/// order. Add new flags by their value, never by position.
		/// </summary>
		scSingleLine = 32,
		scWordBreak = 16,
		/// <summary>
		/// 2048 is 0x800, 262144 is 0x40000 and 524288 is 0x80000. Each is a single bit, clear of
		/// the low alignment bits, so any of them can be combined with the alignment flags.
		/// </summary>
		scNoPrefix = 2048,
		scWordEllipsis = 262144,
		scCheck3D = 524288
	}
	#endregion
	#region scBorderStyleEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007959-5F84-11D5-B436-0020E00FF003")]
	public enum scBorderStyleEnum
	{
		// Enumeration UUID : A9007959-5F84-11D5-B436-0020E00FF003
		scNoBorder = 0,
		/// <summary>
		/// scNoBorder is 0, so a zero or unset value means no border.
		/// </summary>
		scInset = 1,
		scInsetThin = 2
	}
	#endregion
	#region scCellModeEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("788EAD25-BCF7-403D-B718-231B4BE812A3")]
	public enum scCellModeEnum
	{
		// Enumeration UUID : 788EAD25-BCF7-403D-B718-231B4BE812A3
		scCellFixed = 0,
		/// <summary>
		/// scCellFixed is 0, so a cell whose mode was never set takes this value. scPressButton was
		/// given 7, after scCustom, so new modes must not be inserted in the middle of the list.
		/// </summary>
		scCheckBox = 1,
		scCommandButton = 2,
		scTextBox = 3,
		scComboDropDownBox = 4,
		scComboListBox = 5,
		scCustom = 6,
		scPressButton = 7
	}
	#endregion
	#region scCellsEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A900795F-5F84-11D5-B436-0020E00FF003")]
	public enum scCellsEnum
	{
		// Enumeration UUID : A900795F-5F84-11D5-B436-0020E00FF003
		scNone = 0,
		/// <summary>
		/// scBoth equals scRow | scColumn (1 | 2 = 3), so it can be built from, or tested against,
		/// the other two with a bit mask.
		/// </summary>
		scRow = 1,
		scColumn = 2,
		scBoth = 3
	}
	#endregion
	#region scCellStyleEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A900795D-5F84-11D5-B436-0020E00FF003")]
	public enum scCellStyleEnum
	{
		// Enumeration UUID : A900795D-5F84-11D5-B436-0020E00FF003
		scCellFlat = 0,
		/// <summary>
		/// scCellFlat is 0, so it is the style of a cell whose style was never set.
		/// </summary>
		scCellInset = 1,
		scCellRaised = 2,
		scCellButton = 3,
		scCellBox = 4
	}
	#endregion
	#region scFocusEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007963-5F84-11D5-B436-0020E00FF003")]
	public enum scFocusEnum
	{
		// Enumeration UUID : A9007963-5F84-11D5-B436-0020E00FF003
		scFocusNone = 0,
		/// <summary>
		/// scFocusNone is 0, so a zero value turns the focus indication off.
		/// </summary>
		scFocusLight = 1,
		scFocusHeavy = 2,
		scFocusSelect = 3
	}
	#endregion
	#region scMaskModeEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007960-5F84-11D5-B436-0020E00FF003")]
	public enum scMaskModeEnum
	{
		// Enumeration UUID : A9007960-5F84-11D5-B436-0020E00FF003
		scNoMask = 0,
		/// <summary>
		/// scNoMask is 0. The other two modes are alternatives, not flags, so they must not be
		/// combined.
		/// </summary>
		scMaskColor = 1,
		scTopLeftPixel = 2
	}
	#endregion
	#region scOrderEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007961-5F84-11D5-B436-0020E00FF003")]
	public enum scOrderEnum
	{
		// Enumeration UUID : A9007961-5F84-11D5-B436-0020E00FF003
		scNoOrder = 0,
		/// <summary>
		/// scNoOrder is 0, so zero means unsorted. Only 1 and 2 choose a direction.
		/// </summary>
		scAsc = 1,
		scDesc = 2
	}
	#endregion
	#region scScrollBarStyleEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("4A021476-6A38-48B1-B7B1-FBD92C13ECF1")]
	public enum scScrollBarStyleEnum
	{
		// Enumeration UUID : 4A021476-6A38-48B1-B7B1-FBD92C13ECF1
		scSB3D = 0,
		/// <summary>
		/// These values are alternatives, not bits. Do not combine them with OR.
		/// </summary>
		scSBFlat = 1,
		scSB3DTrack = 2
	}
	#endregion
	#region scScrollEnum
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007964-5F84-11D5-B436-0020E00FF003")]
	public enum scScrollEnum
	{
		// Enumeration UUID : A9007964-5F84-11D5-B436-0020E00FF003
		scNoScrollBar = 0,
		/// <summary>
		/// scNoScrollBar is 0, so a zero value hides the scroll bar. The higher values are
		/// alternatives, not flags.
		/// </summary>
		scNormalScroll = 1,
		scScrollTrack = 2,
		scScrollSmooth = 3
	}
	#endregion
	#region scTextOrKey
	/// <summary>
	/// IDL Enumeration.
	/// </summary>
	[Guid("A9007965-5F84-11D5-B436-0020E00FF003")]
	public enum scTextOrKey
	{
		// Enumeration UUID : A9007965-5F84-11D5-B436-0020E00FF003
		scText = 0,
		/// <summary>
		/// This value chooses whether scText or scKey is used. Only 0 and 1 are defined.
		/// </summary>
		scKey = 1
	}
	#endregion
	#region __SCGrid Interface
	/// <summary>
	/// Handler for the AfterEdit event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_AfterEditEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the BeforeEdit event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_BeforeEditEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the BeforeCustom event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_BeforeCustomEventHandler([In]System.Int16 Row,[In]System.Int16 Col,[In,Out]ref System.Int16 x,[In,Out]ref System.Int16 y,[In,Out]ref System.Int16 Width,[In,Out]ref System.Int16 Height);
	/// <summary>
	/// Handler for the CellOver event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_CellOverEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the CellOut event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_CellOutEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the CellChange event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_CellChangeEventHandler([In]System.Int16 Row,[In]System.Int16 Col,[In,Out]ref System.Boolean bCancel);
	/// <summary>
	/// Handler for the CellClick event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_CellClickEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the CellDblClick event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_CellDblClickEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the Click event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ClickEventHandler();
	/// <summary>
	/// Handler for the DblClick event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_DblClickEventHandler();
	/// <summary>
	/// Handler for the KeyDown event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_KeyDownEventHandler([In,Out]ref System.Int16 KeyCode,[In,Out]ref System.Int16 Shift);
	/// <summary>
	/// Handler for the KeyPress event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_KeyPressEventHandler([In,Out]ref System.Int16 KeyAscii);
	/// <summary>
	/// Handler for the KeyUp event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_KeyUpEventHandler([In,Out]ref System.Int16 KeyCode,[In,Out]ref System.Int16 Shift);
	/// <summary>
	/// Handler for the OLECompleteDrag event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLECompleteDragEventHandler([In,Out]ref System.Int32 Effect);
	/// <summary>
	/// Handler for the OLEDragDrop event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLEDragDropEventHandler([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 Effect,[In,Out]ref System.Int16 Button,[In,Out]ref System.Int16 Shift,[In,Out]ref System.Single x,[In,Out]ref System.Single y);
	/// <summary>
	/// Handler for the OLEDragOver event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLEDragOverEventHandler([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 Effect,[In,Out]ref System.Int16 Button,[In,Out]ref System.Int16 Shift,[In,Out]ref System.Single x,[In,Out]ref System.Single y,[In,Out]ref System.Int16 State);
	/// <summary>
	/// Handler for the OLEGiveFeedback event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLEGiveFeedbackEventHandler([In,Out]ref System.Int32 Effect,[In,Out]ref System.Boolean DefaultCursors);
	/// <summary>
	/// Handler for the OLESetData event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLESetDataEventHandler([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int16 DataFormat);
	/// <summary>
	/// Handler for the OLEStartDrag event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_OLEStartDragEventHandler([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 AllowedEffects);
	/// <summary>
	/// Handler for the MouseDown event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_MouseDownEventHandler([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
	/// <summary>
	/// Handler for the MouseMove event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_MouseMoveEventHandler([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
	/// <summary>
	/// Handler for the MouseUp event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_MouseUpEventHandler([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
	/// <summary>
	/// Handler for the ResizeCol event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ResizeColEventHandler([In]System.Int16 Col,[In,Out]ref System.Int16 NewWidth);
	/// <summary>
	/// Handler for the ResizeRow event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ResizeRowEventHandler([In]System.Int16 Row,[In,Out]ref System.Int16 NewHeight);
	/// <summary>
	/// Handler for the Scroll event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ScrollEventHandler();
	/// <summary>
	/// Handler for the ScrollTrackRow event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ScrollTrackRowEventHandler([In]System.Int16 Row);
	/// <summary>
	/// Handler for the ScrollTrackCol event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ScrollTrackColEventHandler([In]System.Int16 Col);
	/// <summary>
	/// Handler for the SplitCols event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_SplitColsEventHandler([In]System.Int16 Cols);
	/// <summary>
	/// Handler for the TextChange event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_TextChangeEventHandler([In]System.Int16 Row,[In]System.Int16 Col);
	/// <summary>
	/// Handler for the ValidateRow event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ValidateRowEventHandler();
	/// <summary>
	/// Handler for the ADOInProgress event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_ADOInProgressEventHandler([In]System.Int16 Value,[In]System.Int16 Max);
	/// <summary>
	/// Handler for the PopulateGrid event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_PopulateGridEventHandler([In]System.Int32 Offset,[In]System.Int16 StartRow,[In]System.Int16 EndRow);
	/// <summary>
	/// Handler for the SearchResult event of SCGrid.
	/// </summary>
	[ComVisible(false)]
	public delegate void __SCGrid_SearchResultEventHandler([In]System.Int16 IdSearch,[In,Out]ref System.Int16 Pos);
	/// <summary>
	/// This is the control's event source interface, bound late through IDispatch. Each event is
	/// matched by its DispId, not by where it is declared, which is why Click and DblClick can come
	/// first. Changing a DispId, the Guid or a parameter type silently stops that event from
	/// reaching its handler. PreserveSig keeps each void signature exactly as the control calls it.
	/// Parameters passed by ref are written back to the control after the handler returns. Setting
	/// bCancel in CellChange, or changing KeyCode, KeyAscii, NewWidth, NewHeight, Effect or Pos,
	/// therefore alters what the control does next. Row, column and size values are Int16, so
	/// nothing above 32767 can be carried.
	/// </summary>
	[ComImport]
	[Guid("2F02070D-5F8D-4502-93AA-0CB9B2A702F5")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface __SCGrid
	{
		// Implemented events to catch :
		/// <summary>
		/// IDispatch Id: 11 - IDL Event : DblClick.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void DblClick();
		/// <summary>
		/// IDispatch Id: 10 - IDL Event : Click.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FUiDefault)]
		[PreserveSig]
		void Click();
		/// <summary>
		/// IDispatch Id: 1 - IDL Event : ADOInProgress.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ADOInProgress([In]System.Int16 Value,[In]System.Int16 Max);
		/// <summary>
		/// IDispatch Id: 2 - IDL Event : AfterEdit.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void AfterEdit([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 3 - IDL Event : BeforeEdit.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void BeforeEdit([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 4 - IDL Event : BeforeCustom.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void BeforeCustom([In]System.Int16 Row,[In]System.Int16 Col,[In,Out]ref System.Int16 x,[In,Out]ref System.Int16 y,[In,Out]ref System.Int16 Width,[In,Out]ref System.Int16 Height);
		/// <summary>
		/// IDispatch Id: 5 - IDL Event : CellOver.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void CellOver([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 6 - IDL Event : CellOut.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void CellOut([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 7 - IDL Event : CellChange.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void CellChange([In]System.Int16 Row,[In]System.Int16 Col,[In,Out]ref System.Boolean bCancel);
		/// <summary>
		/// IDispatch Id: 8 - IDL Event : CellClick.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void CellClick([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 9 - IDL Event : CellDblClick.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void CellDblClick([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 12 - IDL Event : KeyDown.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyDown([In,Out]ref System.Int16 KeyCode,[In,Out]ref System.Int16 Shift);
		/// <summary>
		/// IDispatch Id: 13 - IDL Event : KeyPress.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyPress([In,Out]ref System.Int16 KeyAscii);
		/// <summary>
		/// IDispatch Id: 14 - IDL Event : KeyUp.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyUp([In,Out]ref System.Int16 KeyCode,[In,Out]ref System.Int16 Shift);
		/// <summary>
		/// IDispatch Id: 15 - IDL Event : OLECompleteDrag.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLECompleteDrag([In,Out]ref System.Int32 Effect);
		/// <summary>
		/// IDispatch Id: 16 - IDL Event : OLEDragDrop.
		/// </summary>
		[DispId(16)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragDrop([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 Effect,[In,Out]ref System.Int16 Button,[In,Out]ref System.Int16 Shift,[In,Out]ref System.Single x,[In,Out]ref System.Single y);
		/// <summary>
		/// IDispatch Id: 17 - IDL Event : OLEDragOver.
		/// </summary>
		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragOver([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 Effect,[In,Out]ref System.Int16 Button,[In,Out]ref System.Int16 Shift,[In,Out]ref System.Single x,[In,Out]ref System.Single y,[In,Out]ref System.Int16 State);
		/// <summary>
		/// IDispatch Id: 18 - IDL Event : OLEGiveFeedback.
		/// </summary>
		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEGiveFeedback([In,Out]ref System.Int32 Effect,[In,Out]ref System.Boolean DefaultCursors);
		/// <summary>
		/// IDispatch Id: 19 - IDL Event : OLESetData.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLESetData([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int16 DataFormat);
		/// <summary>
		/// IDispatch Id: 20 - IDL Event : OLEStartDrag.
		/// </summary>
		[DispId(20)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEStartDrag([In,Out,MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data,[In,Out]ref System.Int32 AllowedEffects);
		/// <summary>
		/// IDispatch Id: 21 - IDL Event : MouseDown.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseDown([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
		/// <summary>
		/// IDispatch Id: 22 - IDL Event : MouseMove.
		/// </summary>
		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseMove([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
		/// <summary>
		/// IDispatch Id: 23 - IDL Event : MouseUp.
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseUp([In]System.Int16 Button,[In]System.Int16 Shift,[In]System.Single x,[In]System.Single y);
		/// <summary>
		/// IDispatch Id: 24 - IDL Event : ResizeCol.
		/// </summary>
		[DispId(24)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ResizeCol([In]System.Int16 Col,[In,Out]ref System.Int16 NewWidth);
		/// <summary>
		/// IDispatch Id: 25 - IDL Event : ResizeRow.
		/// </summary>
		[DispId(25)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ResizeRow([In]System.Int16 Row,[In,Out]ref System.Int16 NewHeight);
		/// <summary>
		/// IDispatch Id: 26 - IDL Event : Scroll.
		/// </summary>
		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Scroll();
		/// <summary>
		/// IDispatch Id: 27 - IDL Event : ScrollTrackRow.
		/// </summary>
		[DispId(27)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ScrollTrackRow([In]System.Int16 Row);
		/// <summary>
		/// IDispatch Id: 28 - IDL Event : ScrollTrackCol.
		/// </summary>
		[DispId(28)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ScrollTrackCol([In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 29 - IDL Event : SplitCols.
		/// </summary>
		[DispId(29)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void SplitCols([In]System.Int16 Cols);
		/// <summary>
		/// IDispatch Id: 30 - IDL Event : TextChange.
		/// </summary>
		[DispId(30)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void TextChange([In]System.Int16 Row,[In]System.Int16 Col);
		/// <summary>
		/// IDispatch Id: 31 - IDL Event : ValidateRow.
		/// </summary>
		[DispId(31)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ValidateRow();
		/// <summary>
		/// IDispatch Id: 32 - IDL Event : PopulateGrid.
		/// </summary>
		[DispId(32)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void PopulateGrid([In]System.Int32 Offset,[In]System.Int16 StartRow,[In]System.Int16 EndRow);
		/// <summary>
		/// IDispatch Id: 33 - IDL Event : SearchResult.
		/// </summary>
		[DispId(33)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void SearchResult([In]System.Int16 IdSearch,[In,Out]ref System.Int16 Pos);
	}
	#endregion
	#region __SCGrid_Event
	/// <summary>
	/// Events of SCGrid as .NET events. It stays empty: __SCGrid_EventProvider subscribes the
	/// handlers through its add_ and remove_ methods, which cannot implement interface events.
	/// </summary>
	[ComEventInterface(typeof(__SCGrid), typeof(__SCGrid_EventProvider))]
	public interface __SCGrid_Event
	{
	}
	#endregion
}
