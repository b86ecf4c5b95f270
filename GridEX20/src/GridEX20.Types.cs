// Stand-in declarations for the COM interop of the GridEX 2000 type library (the interop assembly is not to be had
// here): the interfaces and enums that the coclasses in this folder, part 001 and the program name, with only the
// members they use. DispIds are those the coclasses declare; interfaces that declare none carry none. The GUIDs of
// the two event interfaces come from the event providers; the other GUIDs are freshly generated for these
// declarations, not the vendor's. No behaviour lives here: stubs/GridEX20 implements JSRowData, JSRetBoolean,
// JSSelectedItem(s), JSColumn(s) with managed classes.
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IObjectSafetyTLB
{
	[ComImport, Guid("CB5BDC81-93C1-11CF-8F20-00805F2CD064"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IObjectSafety
	{
		void GetInterfaceSafetyOptions([In] int riid, [In] ref int pdwSupportedOptions, [In] ref int pdwEnabledOptions);
		void SetInterfaceSafetyOptions([In] int riid, [In] int dwOptionsSetMask, [In] int dwEnabledOptions);
	}
}

namespace GridEX20
{
	public enum jgexConditionOperatorConstants { jgexEqual }
	public enum jgexHeaderFooterPositionConstants { }
	public enum jgexSortOrderConstants { }
	public enum jgexZoomConstants { }
	public enum jgexGroupChange { }

	[ComImport, Guid("2C8B4D8F-64BC-4F88-9268-F7474F9454E6"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSFmtCondition
	{
		[DispId(1610809359)] void SetCondition([In] short ColIndex, [In] jgexConditionOperatorConstants Operator, [In, MarshalAs(UnmanagedType.Struct)] object Value1, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value2);
	}
	[ComImport, Guid("2C8B4D8F-64BC-4F88-9268-F7474F9454E6"), CoClass(typeof(JSFmtConditionClass))]
	public interface JSFmtCondition : _JSFmtCondition { }

	[ComImport, Guid("88415217-015D-4AF9-9134-5FB15AAC8452"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSFmtConditions : IEnumerable
	{
		[DispId(1610809353)] [return: MarshalAs(UnmanagedType.Interface)]
		JSFmtCondition Add([In] short ColIndex, [In, Optional, DefaultParameterValue(jgexConditionOperatorConstants.jgexEqual)] jgexConditionOperatorConstants Operator, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value1, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value2, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Key);
		[DispId(1610809354)] void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
		[DispId(-4)] new IEnumerator GetEnumerator();
		[DispId(1610809357)] void Clear();
	}
	[ComImport, Guid("88415217-015D-4AF9-9134-5FB15AAC8452"), CoClass(typeof(JSFmtConditionsClass))]
	public interface JSFmtConditions : _JSFmtConditions { }

	[ComImport, Guid("20870EF7-464A-4CBA-9D06-988F90557B35"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSFormatStyle
	{
		[DispId(1610809368)] void Reset();
	}
	[ComImport, Guid("20870EF7-464A-4CBA-9D06-988F90557B35"), CoClass(typeof(JSFormatStyleClass))]
	public interface JSFormatStyle : _JSFormatStyle { }

	[ComImport, Guid("6F691529-E5FE-48DD-83F4-3318024F9D08"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSFormatStyles : IEnumerable
	{
		[DispId(-4)] new IEnumerator GetEnumerator();
		[DispId(1610809351)] [return: MarshalAs(UnmanagedType.Interface)] JSFormatStyle Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(1610809352)] void Clear();
		[DispId(1610809353)] void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
	}
	[ComImport, Guid("6F691529-E5FE-48DD-83F4-3318024F9D08"), CoClass(typeof(JSFormatStylesClass))]
	public interface JSFormatStyles : _JSFormatStyles { }

	[ComImport, Guid("053C9977-DCA0-40C9-905F-CF2AC9F119D3"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSGridImage { }

	[ComImport, Guid("4CECC223-70BB-4002-8301-DA77E75302FB"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSGridImages : IEnumerable
	{
		[DispId(1610809355)] [return: MarshalAs(UnmanagedType.Interface)] JSGridImage Add([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
		[DispId(1610809356)] void Remove([In] short Index);
		[DispId(-4)] new IEnumerator GetEnumerator();
		[DispId(1610809360)] void Clear();
	}
	[ComImport, Guid("4CECC223-70BB-4002-8301-DA77E75302FB"), CoClass(typeof(JSGridImagesClass))]
	public interface JSGridImages : _JSGridImages { }

	[ComImport, Guid("24C0A98E-5302-438E-B76C-28BCC2B42624"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSGroup { }

	[ComImport, Guid("FB4E87CE-B916-4D6B-B783-21115AD2C293"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSGroups : IEnumerable
	{
		[DispId(1610809346)] [return: MarshalAs(UnmanagedType.Interface)] JSGroup Add([In] short ColIndex, [In] jgexSortOrderConstants SortOrder, [In, Optional] short Index);
		[DispId(1610809348)] void Clear();
		[DispId(1610809349)] void Remove([In] short Index);
		[DispId(-4)] new IEnumerator GetEnumerator();
	}
	[ComImport, Guid("FB4E87CE-B916-4D6B-B783-21115AD2C293"), CoClass(typeof(JSGroupsClass))]
	public interface JSGroups : _JSGroups { }

	/// <summary>FooterString is an indexed property; C# declares it through its two accessors, as the coclass does.</summary>
	[ComImport, Guid("A596230C-152B-4D52-BF33-9F917C0948E9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSPrinterProperties
	{
		[DispId(1610809400)] bool ChangePrinter([In, MarshalAs(UnmanagedType.BStr)] string DeviceName, [In, MarshalAs(UnmanagedType.BStr)] string DriverName);
		[DispId(1610809402)] void PageSetup([In] int hWndOwner);
		[DispId(1745027083)] [return: MarshalAs(UnmanagedType.BStr)] string get_FooterString([In] jgexHeaderFooterPositionConstants Position);
		[DispId(1745027083)] void set_FooterString([In] jgexHeaderFooterPositionConstants Position, [In, MarshalAs(UnmanagedType.BStr)] string p1);
	}
	[ComImport, Guid("A596230C-152B-4D52-BF33-9F917C0948E9"), CoClass(typeof(JSPrinterPropertiesClass))]
	public interface JSPrinterProperties : _JSPrinterProperties { }

	[ComImport, Guid("93AF2762-C688-4CA4-B371-9EB63DA7C96F"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _GEXPreview
	{
		[DispId(1610809370)] void NextPage();
		[DispId(1610809372)] void Repaginate();
		[DispId(1610809398)] void PreviousPage();
	}
	[ComImport, Guid("93AF2762-C688-4CA4-B371-9EB63DA7C96F"), CoClass(typeof(GEXPreviewClass))]
	public interface GEXPreview : _GEXPreview, __GEXPreview_Event { }

	// The objects the grid hands to event handlers and returns from its methods.

	/// <summary>A by-reference Boolean an event handler sets (BeforeDelete: Value = True cancels).</summary>
	[ComImport, Guid("4F0E2408-75E0-49FA-8E9D-99BB21B9E9CC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSRetBoolean
	{
		bool Value { get; set; }
	}
	[ComImport, Guid("E02C4A44-7E97-4FE4-B638-0415E679DF51"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSRetVariant { }
	[ComImport, Guid("31160248-C5FA-4E44-B8C9-B5BD91D94767"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSRetInteger { }
	[ComImport, Guid("A967BD1D-1CB0-45EA-A35A-10C3D1EA194E"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSDataObject { }

	/// <summary>
	/// One row's values. C# gives an interface one indexer name, so the two indexed properties are split over two
	/// interfaces: DisplayValue(ColIndex) here, Value(ColIndex), the default member, on JSRowData.
	/// </summary>
	[ComImport, Guid("9B6D5901-FE8A-4649-A845-1CBC7E182197"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _JSRowData
	{
		[IndexerName("DisplayValue")] object this[short ColIndex] { get; set; }
	}
	/// <summary>Value(ColIndex): ColIndex is 1-based and follows the column order of the grid's RecordSource.</summary>
	[ComImport, Guid("B195D3F4-A588-40E5-B790-5B520A0BD157"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSRowData : _JSRowData
	{
		[DispId(0), IndexerName("Value")] new object this[short ColIndex] { get; set; }
	}

	[ComImport, Guid("AFC0968B-08DF-442C-A15B-09F554911434"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSSelectedItem
	{
		/// <summary>1-based row position, as GetRowData takes it.</summary>
		int RowPosition { get; }
	}
	[ComImport, Guid("E2B96E65-642E-4C9C-8E36-AF5B271E9DFB"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSSelectedItems : IEnumerable
	{
		[DispId(-4)] new IEnumerator GetEnumerator();
	}

	[ComImport, Guid("2A6D2E11-7EB1-4DEE-9C35-8E855710058F"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSColumn
	{
		/// <summary>Width in twips.</summary>
		int Width { get; set; }
	}
	[ComImport, Guid("E174672A-8DB4-49B2-8DF6-6D45F7F71296"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface JSColumns
	{
		/// <summary>Item(Index), the default member; Index is the 1-based column position.</summary>
		[DispId(0), IndexerName("Item")] JSColumn this[object Index] { get; }
	}
}
