namespace ubGridControl
{
	using System;
	using System.Runtime.InteropServices;

	// Summary:
	//     Constant values for BorderStyle property.
	[Guid("824DC4AC-5D0B-458D-9DC8-621739E2E4CD")]
	public enum BorderStyles
	{
		// Summary:
		//     None.
		NoBorder = 0,
		// Summary:
		//     Single line border.
		Single = 1,
		// Summary:
		//     Thin raised border.
		ThinRaised = 2,
		// Summary:
		//     Thin indented (inset) border.
		ThinInset = 3,
	}

	// Summary:
	//     Constant values for EditMask property.
	[Guid("93C93BE7-5D28-4EEE-9045-761AAB6FDB1C")]
	public enum EditMasks
	{
		// Summary:
		//     None.
		NoMask = 0,
		// Summary:
		//     Uppercase characters.
		Uppercase = 1,
		// Summary:
		//     Numeric only.
		NumericOnly = 2,
		// Summary:
		//     Date only.
		DateOnly = 3,
		// Summary:
		//     Checkmark.
		Checkmark = 4,
	}

	// Summary:
	//     Constant values for FixedAppearance property.
	[Guid("9B387DD3-2E67-4BA9-8AFD-D600209F4A1C")]
	public enum FixedStyles
	{
		// Summary:
		//     Flat appearance.
		Flat = 0,
		/// <summary>
		/// Value 1 is the only non-flat choice.
		/// </summary>
		a = 1,
	}

	/// <summary>
	/// Sequential layout with Pack = 4 fixes field order and alignment so the struct matches the
	/// layout the grid expects across COM; reordering or adding fields breaks that match.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	[Guid("90D0038A-F783-4B03-9B77-BF927B73811E")]
	public struct RegStruct
	{
		/// <summary>
		/// Marshalled as a COM BSTR, so the string crosses as a length-prefixed BSTR rather than a
		/// plain char pointer.
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public string s;
		/// <summary>
		/// Both shorts are 16-bit, so their type must stay short to keep the layout.
		/// </summary>
		public short i;
		public short b;
	}

	// Summary:
	//     Constant values for SelectionMode property.
	[Guid("13CC9E2E-F51B-4EE8-9D4F-A98E6FD03265")]
	public enum SelectModes
	{
		// Summary:
		//     No restrictions (default).
		SelectionFree = 0,
		// Summary:
		//     Only complete rows can be selected.
		SelectionByRow = 1,
		// Summary:
		//     Only complete columns can be selected.
		SelectionByCol = 2,
	}
}
