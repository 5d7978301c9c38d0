/*
 * Declares a COM interop interface through which managed code drives a 3D face entity held by the
 * host application. Every member is an InternalCall stub with no managed body, so each call is
 * marshalled out to the COM object and its result is marshalled back. Geometric edits such as
 * Move, Rotate, Mirror or TransformBy take the host's point and matrix interfaces rather than
 * managed values. GetXData and GetBoundingBox hand their data back through ref parameters. The
 * interface extends IIcadEntity and ends with a pair of methods for edge visibility.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	/// <summary>
	/// Because the interface is ComImport and dual, declaration order fixes each method's vtable
	/// slot, so inserting, removing or reordering members shifts every later slot and sends calls
	/// to the wrong native method.
	/// </summary>
	[Guid("E1E2D930-1346-4E17-9D6D-B2AAC009FA57")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IIcad3DFace : IIcadEntity
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		int _handitem();

		/// <summary>
		/// TypeArray and DataArray are VARIANTs passed by reference, so the host can replace what
		/// the caller passed in and the caller reads the results from those same variables.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		void SetXData([In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		void Delete();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// RotateObjects defaults to true, so C# fills in true at the call site when the argument
		/// is left out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// GapBetweenLevels is marked Optional with no default value, so a C# caller may leave it
		/// out and it is then sent as 0.0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809360)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In] [Optional] double GapBetweenLevels);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Copy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		void Erase();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		void GetBoundingBox([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// IntersectingObject is marshalled as IDispatch, so it must be a COM-visible object rather
		/// than an arbitrary managed value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixPoints IntersectWith([In] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809367)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Mirror3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809368)]
		void Move([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809369)]
		void Rotate([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809370)]
		void Rotate3D([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809371)]
		void ScaleEntity([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809372)]
		void TransformBy([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809373)]
		void Update();

		/// <summary>
		/// Index picks which edge of the face is queried, and SetInvisibleEdge uses the same index
		/// to change that edge.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610874892)]
		bool GetInvisibleEdge([In] int Index);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610874893)]
		void SetInvisibleEdge([In] int Index, [In] bool State);
	}
}
