/*
 * Declares the .NET view of a COM ray entity. Each member is an InternalCall stub with no managed
 * body, so the runtime proxy forwards every call to the native object by its DispId. Arguments
 * cross the boundary as each MarshalAs states: strings as BSTR, plain object parameters as
 * VARIANT, and point, matrix and collection types as interface pointers. The proxy takes its slot
 * layout from this declaration, so reordering members or changing a DispId changes which native
 * entry a call reaches.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace ZaldeLix
{
	[ComImport]
	[TypeLibType(4176)]
	[Guid("45E08568-B158-45E4-9081-AAF1EBD4C629")]
	[DefaultMember("Handle")]
	public interface IIcadRay : IIcadEntity
	{
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int _handitem();

		/// <summary>
		/// TypeArray and DataArray are ref VARIANTs that the server writes for the given AppName.
		/// Pass assignable variables and read them only after the call returns.
		/// </summary>
		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Delete();

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// Leaving RotateObjects out sends true to the server, so false has to be passed
		/// explicitly.
		/// </summary>
		[DispId(1610809359)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// GapBetweenLevels has [Optional] but no default value, so a C# caller that omits it sends
		/// 0.0. For example, ArrayRectangular(2, 3, 1, 5.0, 5.0) passes a level gap of 0.
		/// </summary>
		[DispId(1610809360)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional][In] double GapBetweenLevels);

		[DispId(1610809361)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Copy();

		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Erase();

		/// <summary>
		/// MinPoint and MaxPoint are in/out interface pointers, so the server may replace the
		/// objects held in the variables passed. Read the corners from those variables after the
		/// call.
		/// </summary>
		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

		[DispId(1610809364)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// The other object is passed as an IDispatch pointer rather than a typed interface, so any
		/// dispatchable object can be supplied. Option is one ZcIntersectOptions value.
		/// </summary>
		[DispId(1610809365)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);

		/// <summary>
		/// Omitting MakeCopy sends true, and Mirror3D below does the same, so false must always be
		/// given explicitly.
		/// </summary>
		[DispId(1610809366)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[DispId(1610809367)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[DispId(1610809368)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Move([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

		[DispId(1610809369)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Rotate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[DispId(1610809370)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Rotate3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);

		[DispId(1610809371)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		[DispId(1610809372)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void TransformBy([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);

		[DispId(1610809373)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Update();

		[DispId(1610874886)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet Offset([In] double Offset);
	}
}
