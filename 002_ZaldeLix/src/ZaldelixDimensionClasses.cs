/*
 * Declares runtime-callable wrappers for COM classes. Each [ComImport] class carries a CLSID in
 * its Guid attribute and extern InternalCall methods whose bodies the CLR supplies by forwarding
 * each call to the underlying COM object. The rotated dimension and the general dimension expose
 * identical members: a handle, XData, delete and extension-dictionary group, plus a geometry group
 * (arrays, copy, mirror, move, rotate, scale, transform, update). The dimension-style class
 * exposes only the first group, and the dimension-styles class is a collection whose GetEnumerator
 * and Item let managed code enumerate and index styles. No fields are declared, so every value
 * comes from or goes to the COM object.
 */
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	/// <summary>
	/// Unlike the two style classes below, this class carries no TypeLibType FCanCreate flag, so
	/// its metadata does not mark it as creatable.
	/// </summary>
	[ComImport]
	[DefaultMember("Handle")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("5F728296-12CC-4FE5-A16A-96EAA5A61379")]
	public class ZaldelixDimRotatedClass : IIcadDimRotated, ZaldelixDimRotated
	{
		/// <summary>
		/// Returns the int produced by the COM object unchanged; no managed code here interprets
		/// it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public virtual extern int _handitem();

		/// <summary>
		/// AppName is sent as a BSTR, while TypeArray and DataArray are passed by reference as
		/// VARIANTs in both directions. Their current contents go in, and the caller reads back
		/// whatever the COM side writes into them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public virtual extern void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		/// <summary>
		/// Both arrays travel in only, as VARIANTs, so managed arrays are converted by the interop
		/// marshaler before the call. Any check that types and data line up is left to the COM
		/// object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public virtual extern void SetXData([In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);

		/// <summary>
		/// Delete and Erase are separate COM methods with distinct DispIds. Late-bound callers
		/// reach members by these numbers, so no DispId in this class may be changed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public virtual extern void Delete();

		/// <summary>
		/// The returned interface pointer is wrapped as ZaldelixDictionary. As with every method
		/// here, a failing HRESULT surfaces as a managed exception rather than a return code.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// The default RotateObjects = true is compiled into each C# call site, so changing it here
		/// only affects callers that are recompiled.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// GapBetweenLevels is marked [Optional] without a default value. A C# call such as
		/// ArrayRectangular(2, 3, 1, 5.0, 10.0) therefore sends 0.0 as the level gap.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809360)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In] [Optional] double GapBetweenLevels);

		/// <summary>
		/// The copy comes back typed as ZaldelixEntity, not as this class. Casting it to a
		/// dimension interface triggers a QueryInterface on the COM object and fails if that
		/// interface is not supported.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Copy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern void Erase();

		/// <summary>
		/// Both points are ref interface parameters, so the COM side may replace the references.
		/// Read MinPoint and MaxPoint after the call rather than relying on the objects passed in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void GetBoundingBox([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// IntersectingObject is marshaled as IDispatch, so it must be a COM object or a
		/// COM-visible managed object. Option is passed by value as its enum's underlying integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixPoints IntersectWith([In] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);

		/// <summary>
		/// MakeCopy defaults to true at the call site. Passing false asks for the mirror to be
		/// applied to this object instead of a new one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809367)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809368)]
		public virtual extern void Move([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809369)]
		public virtual extern void Rotate([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809370)]
		public virtual extern void Rotate3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809371)]
		public virtual extern void ScaleEntity([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		/// <summary>
		/// The matrix is handed over as an interface pointer; its contents are read by the COM
		/// object, not by managed code.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809372)]
		public virtual extern void TransformBy([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);

		/// <summary>
		/// Update takes no arguments and returns nothing, so it reports failure only through an
		/// exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809373)]
		public virtual extern void Update();
	}

	/// <summary>
	/// This class is flagged FCanCreate, so its CLSID may be instantiated directly. It declares
	/// only the five members whose DispIds match the first group of the dimension classes.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[DefaultMember("Handle")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("2B01443D-82E6-4D36-A3AD-AEF2757B9E45")]
	public class ZaldelixDimStyleClass : IIcadDimensionStyle, ZaldelixDimStyle
	{
		/// <summary>
		/// These DispIds match those at the same positions in ZaldelixDimRotatedClass, keeping
		/// late-bound calls consistent across the classes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public virtual extern int _handitem();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public virtual extern void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public virtual extern void SetXData([In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public virtual extern void Delete();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixDictionary GetExtensionDictionary();
	}

	/// <summary>
	/// DefaultMember("Item") matches the DispId(0) on Item, so default-member access and explicit
	/// Item calls both reach the same COM method. IEnumerable lets foreach walk the collection.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[DefaultMember("Item")]
	[Guid("DBA17732-FC60-4967-A727-F8103C14F1F7")]
	public class ZaldelixDimStylesClass : IIcadDimensionStyles, ZaldelixDimStyles, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard COM new-enumerator ID, and FRestricted hides the member from
		/// type-library browsers. The custom marshaler wraps the returned COM enumerator as an
		/// IEnumerator, which is what foreach consumes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// The name is sent as a BSTR. How duplicate or empty names are handled is decided by the
		/// COM object, and a failing HRESULT surfaces as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixDimStyle Add([In] [MarshalAs(UnmanagedType.BStr)] string Name);

		/// <summary>
		/// Index is marshaled as a VARIANT, so any value the marshaler can convert, such as an int
		/// or a string, is accepted. Its meaning is resolved by the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixDimStyle Item([In] [MarshalAs(UnmanagedType.Struct)] object Index);
	}

	/// <summary>
	/// Wrapper for a general dimension. It declares the same members and DispIds as
	/// ZaldelixDimRotatedClass, so an edit to one usually has to be mirrored in the other.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("30F5F533-A2B2-4902-A638-85D29D7D82D3")]
	[DefaultMember("Handle")]
	public class ZaldelixDimensionClass : IIcadDimension, ZaldelixDimension
	{
		/// <summary>
		/// These first five members reuse the DispIds from both other classes, so a numbering
		/// change in one class would split late-bound behaviour between them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public virtual extern int _handitem();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public virtual extern void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public virtual extern void SetXData([In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public virtual extern void Delete();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// Returns the created copies as a ZaldelixSelectionSet, with RotateObjects again
		/// defaulting to true at each C# call site.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809360)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In] [Optional] double GapBetweenLevels);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Copy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern void Erase();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void GetBoundingBox([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// Takes the same IDispatch argument and by-value enum as the rotated dimension's version,
		/// so the same constraints on IntersectingObject apply.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixPoints IntersectWith([In] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809367)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809368)]
		public virtual extern void Move([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809369)]
		public virtual extern void Rotate([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809370)]
		public virtual extern void Rotate3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809371)]
		public virtual extern void ScaleEntity([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809372)]
		public virtual extern void TransformBy([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);

		/// <summary>
		/// Update is the last member in the geometry group shared with the rotated dimension; any
		/// member added here needs a matching DispId there.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809373)]
		public virtual extern void Update();
	}
}
