/*
 * Gives .NET code a typed COM view of a region entity. Each member is an InternalCall stub with no
 * managed body, which the runtime proxy forwards to the native object by DispId. The general
 * entity operations are declared first, with the region operations Boolean and Explode at the end.
 * Values cross the boundary as the MarshalAs attributes state: strings as BSTR, plain objects as
 * VARIANT and drawing types as interface pointers. Slot order follows declaration order, so
 * inserting members above existing ones shifts the native entries those members reach.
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
	[Guid("19F8829C-3DA1-4507-B7A7-AE4CE06ED159")]
	[DefaultMember("Handle")]
	public interface IIcadRegion : IIcadEntity
	{
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int _handitem();

		/// <summary>
		/// TypeArray and DataArray are ref VARIANTs that the server fills, so pass assignable
		/// variables and read them afterwards.
		/// </summary>
		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		/// <summary>
		/// Unlike GetXData, both arrays go in by value as VARIANTs and nothing comes back through
		/// them.
		/// </summary>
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

		[DispId(1610809359)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// Because [Optional] sits on a double with no default value, an omitted GapBetweenLevels
		/// reaches the server as 0.0.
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

		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

		[DispId(1610809364)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Highlight([In] bool HighlightFlag);

		[DispId(1610809365)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);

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

		/// <summary>
		/// Operation is a ZcBooleanType value, and pObject is another region passed as an interface
		/// pointer. Nothing is returned, so any outcome shows only in the objects afterwards.
		/// </summary>
		[DispId(1610874889)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Boolean([In] ZcBooleanType Operation, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pObject);

		/// <summary>
		/// The result is a bare VARIANT typed as object, so callers must cast or inspect it. Its
		/// runtime type is set by the server, not by this declaration.
		/// </summary>
		[DispId(1610874890)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object Explode();
	}
}
