/*
 * Declares managed wrappers for COM classes of a grid component. Each class carries a CLSID, so
 * `new` asks COM to create that object, and every method is an extern InternalCall stub that the
 * runtime routes to the COM object by its dispatch ID. The collection classes offer add, remove,
 * clear and enumeration, and their enumerators are converted so foreach works. Arguments typed
 * object travel as VARIANTs and strings as BSTRs. No fields exist here, so all state lives in the
 * COM objects.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.CompilerServices;
using System.Collections;

namespace GridEX20
{
	#region Imported type JSFmtConditionClass

	/// <summary>
	/// ComImport with this Guid makes `new JSFmtConditionClass()` create the COM object with that
	/// CLSID. ClassInterfaceType.None means no class interface is generated, so members are reached
	/// through the implemented interfaces.
	/// </summary>
	[ComImport, Guid("044DD444-3D80-438A-A22B-AAD468220FBD")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSFmtConditionClass : _JSFmtCondition, JSFmtCondition
	{
		#region _JSFmtCondition Members
        
		/// <summary>
		/// Value1 and Value2 are marshalled as VARIANTs, so any boxed value can be passed. Value2
		/// is marked Optional and may be left out.
		/// </summary>
		[DispId(1610809359)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetCondition([In] short ColIndex, [In] jgexConditionOperatorConstants Operator, [In, MarshalAs(UnmanagedType.Struct)] object Value1, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value2);

		#endregion

	}

	#endregion

	#region Imported type JSFmtConditionsClass

	[ComImport, Guid("C4F3D25F-6D4D-48A0-AA77-F9D5631A53AF")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSFmtConditionsClass : _JSFmtConditions, JSFmtConditions, IEnumerable
	{
		#region _JSFmtConditions Members
        
		/// <summary>
		/// When Operator is omitted, DefaultParameterValue supplies jgexEqual. The new condition
		/// comes back as a COM interface pointer wrapped in a runtime callable wrapper.
		/// </summary>
		[DispId(1610809353)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern JSFmtCondition Add([In] short ColIndex, [In, Optional, DefaultParameterValue(jgexConditionOperatorConstants.jgexEqual)] jgexConditionOperatorConstants Operator, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value1, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value2, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Key);
        
		/// <summary>
		/// Index is marshalled as a VARIANT rather than a fixed integer type, so the caller passes
		/// it boxed.
		/// </summary>
		[DispId(1610809354)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        
		/// <summary>
		/// DispId -4 is DISPID_NEWENUM. The custom marshaler turns the returned COM enumerator into
		/// an IEnumerator, which lets this class satisfy IEnumerable and be used in foreach.
		/// FHidden hides the member from type library browsers.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
        
		[DispId(1610809357)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear();

		#endregion

	}

	#endregion

	#region Imported type JSFormatStyleClass

	/// <summary>
	/// Created through COM by CLSID, like the other classes here.
	/// </summary>
	[ComImport, Guid("CE3AC107-93E2-42A3-8F7C-550C28D4348D")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSFormatStyleClass : _JSFormatStyle, JSFormatStyle
	{
		#region _JSFormatStyle Members
        
		/// <summary>
		/// Takes no arguments; the call goes straight to the COM object by dispatch ID.
		/// </summary>
		[DispId(1610809368)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Reset();

		#endregion

	}

	#endregion

	#region Imported type JSFormatStylesClass

	[ComImport, Guid("6BE77888-855D-493E-884E-DE9451AFABEB")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSFormatStylesClass : _JSFormatStyles, JSFormatStyles, IEnumerable
	{
		#region _JSFormatStyles Members
        
		/// <summary>
		/// Same DISPID_NEWENUM pattern as the conditions collection; the marshaler converts the COM
		/// enumerator for foreach.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
        
		/// <summary>
		/// The name is passed as a BSTR, and the created style is returned as an interface.
		/// </summary>
		[DispId(1610809351)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern JSFormatStyle Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        
		[DispId(1610809352)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear();
        
		/// <summary>
		/// As in the conditions collection, the index is a VARIANT.
		/// </summary>
		[DispId(1610809353)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);

		#endregion

	}

	#endregion

	#region Imported type JSGridImagesClass

	[ComImport, Guid("1A7F266C-32EE-436A-B933-FB7B3017A17F")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSGridImagesClass : _JSGridImages, JSGridImages, IEnumerable
	{
		#region _JSGridImages Members
        
		/// <summary>
		/// The picture is passed as a stdole StdPicture interface pointer.
		/// </summary>
		[DispId(1610809355)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern JSGridImage Add([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
        
		/// <summary>
		/// This collection takes a short index, unlike the VARIANT index used by the condition and
		/// style collections.
		/// </summary>
		[DispId(1610809356)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([In] short Index);
        
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
        
		[DispId(1610809360)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear();

		#endregion

	}

	#endregion

	#region Imported type JSGroupsClass

	/// <summary>
	/// Created through COM by CLSID; enumerable through the DISPID_NEWENUM member below.
	/// </summary>
	[ComImport, Guid("800A3E51-5761-43FE-BF28-3F1BE54ECDEC")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSGroupsClass : _JSGroups, JSGroups, IEnumerable
	{
		#region _JSGroups Members
        
		/// <summary>
		/// ColIndex and SortOrder are required, and Index is marked Optional.
		/// </summary>
		[DispId(1610809346)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern JSGroup Add([In] short ColIndex, [In] jgexSortOrderConstants SortOrder, [In, Optional] short Index);
        
		[DispId(1610809348)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear();
        
		[DispId(1610809349)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([In] short Index);
        
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		#endregion

	}

	#endregion

	#region Imported type JSPrinterPropertiesClass

	[ComImport, Guid("9A19C4C8-7BDA-455E-8BD4-FE1333B64671")]
	[ClassInterface(ClassInterfaceType.None)]
    
	public class JSPrinterPropertiesClass : _JSPrinterProperties, JSPrinterProperties
	{
		#region _JSPrinterProperties Members
        
		/// <summary>
		/// Both names are passed as BSTRs, and the COM result comes back as a bool.
		/// </summary>
		[DispId(1610809400)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ChangePrinter([In, MarshalAs(UnmanagedType.BStr)] string DeviceName, [In, MarshalAs(UnmanagedType.BStr)] string DriverName);
        
		/// <summary>
		/// The owner window handle is passed as a 32-bit int.
		/// </summary>
		[DispId(1610809402)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PageSetup([In] int hWndOwner);
        
		/// <summary>
		/// SpecialName with the get_ prefix and the same DispId as set_FooterString makes this pair
		/// the accessors of one indexed property keyed by Position.
		/// </summary>
		[DispId(1745027083)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_FooterString([In] jgexHeaderFooterPositionConstants Position);

        /// <summary>
        /// The setter takes the same Position key, with the new text last as p1, matching the
        /// property-put argument order.
        /// </summary>
        [DispId(1745027083)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern void set_FooterString([In] jgexHeaderFooterPositionConstants Position, [In, MarshalAs(UnmanagedType.BStr)] string p1);

		#endregion

	}

	#endregion

}
