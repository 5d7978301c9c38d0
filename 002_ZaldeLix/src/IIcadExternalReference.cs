/*
 * Declares the COM interface for an external-reference entity. It restates every IIcadEntity
 * member and its base members with `new`, keeping IIcadEntity's DispIds, so its vtable starts with
 * the same slots in the same order. After those slots it adds two attribute queries. Objects
 * reached through it can therefore be moved, copied or transformed like any entity.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	/// <summary>
	/// The Guid must equal the unmanaged IID, or the cast fails. The dual flags allow both vtable
	/// calls and late-bound IDispatch calls by DispId.
	/// </summary>
	[ComImport]
	[Guid("881A2B5B-CFFB-4AFD-B9E4-EA6D7BD4742B")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	[DefaultMember("Handle")]
	public interface IIcadExternalReference : IIcadEntity
	{
		/// <summary>
		/// These first five `new` members repeat the base item slots in order, because a managed
		/// COM interface inherits no vtable slots. Reordering them would shift every later slot and
		/// send calls to the wrong methods.
		/// </summary>
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new int _handitem();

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
		/// From here down to Update, each DispId equals the one used in IIcadEntity. A late-bound
		/// call by DispId therefore reaches the same operation through either interface.
		/// </summary>
		[DispId(1610809359)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

		/// <summary>
		/// GapBetweenLevels is Optional without a default value, so leaving it out from C# passes
		/// 0.0.
		/// </summary>
		[DispId(1610809360)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In][Optional] double GapBetweenLevels);

		[DispId(1610809361)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixEntity Copy();

		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Erase();

		/// <summary>
		/// Both points are in/out interface pointers, so the caller's variables are overwritten
		/// with the returned corners.
		/// </summary>
		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MaxPoint);

		[DispId(1610809364)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Highlight([In] bool HighlightFlag);

		[DispId(1610809365)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);

		[DispId(1610809366)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] bool MakeCopy = true);

		[DispId(1610809367)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In] bool MakeCopy = true);

		[DispId(1610809368)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);

		[DispId(1610809369)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);

		[DispId(1610809370)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);

		[DispId(1610809371)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);

		[DispId(1610809372)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);

		[DispId(1610809373)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Update();

		/// <summary>
		/// The DispIds here continue above the entity range, after all the inherited slots. Any new
		/// member must go after GetConstantAttributes so the existing slot order is kept.
		/// </summary>
		[DispId(1610874897)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixAttributeReferences GetAttributes();

		/// <summary>
		/// The result is a VARIANT marshaled to object. Its runtime type is not fixed by this
		/// declaration, so the caller has to check it before casting.
		/// </summary>
		[DispId(1610874898)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object GetConstantAttributes();
	}
}
