/*
 * Declares the COM dual interface through which managed code works on a drawing entity owned by an
 * unmanaged object model. Each call goes through the runtime callable wrapper, which converts
 * arguments to BSTRs, VARIANTs and interface pointers. The interface first restates the base item
 * members, then adds entity operations: arraying, copying, erasing, transforming, intersecting,
 * bounding-box queries, highlighting and redraw.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	/// <summary>
	/// The Guid must match the IID of the unmanaged interface, or the cast to this interface fails.
	/// FDual lets each member be called through the vtable or late-bound through IDispatch by its
	/// DispId.
	/// </summary>
	[ComImport]
	[Guid("39464FEC-D503-40DB-91C1-F08D7E2A1EA9")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	[DefaultMember("Handle")]
	public interface IIcadEntity : IIcadDbItem
	{
		/// <summary>
		/// These `new` members restate the IIcadDbItem members so that their vtable slots come
		/// before the entity members. A managed COM interface does not inherit slots from its base,
		/// so dropping or reordering them would misroute every later call.
		/// </summary>
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new int _handitem();

		/// <summary>
		/// TypeArray and DataArray are in/out VARIANTs, so values the COM side sets are copied back
		/// into the caller's variables.
		/// </summary>
		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Delete();

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// RotateObjects defaults to true, so a call that leaves it out passes true. The result
		/// comes back as a selection set.
		/// </summary>
		[DispId(1610809359)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// GapBetweenLevels is marked Optional with no default, so a C# caller that leaves it out
		/// passes 0.0.
		/// </summary>
		[DispId(1610809360)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In][Optional] double GapBetweenLevels);

		[DispId(1610809361)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Copy();

		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Erase();

		/// <summary>
		/// MinPoint and MaxPoint are in/out, so the caller's variables are replaced by the points
		/// the COM side returns.
		/// </summary>
		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MaxPoint);

		[DispId(1610809364)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// IntersectingObject is marshaled as IDispatch, so any object that exposes IDispatch can
		/// be passed.
		/// </summary>
		[DispId(1610809365)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);

		/// <summary>
		/// MakeCopy defaults to true when left out, here and in Mirror3D.
		/// </summary>
		[DispId(1610809366)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[DispId(1610809367)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[DispId(1610809368)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);

		[DispId(1610809369)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[DispId(1610809370)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);

		[DispId(1610809371)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		[DispId(1610809372)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);

		[DispId(1610809373)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Update();
	}
}
