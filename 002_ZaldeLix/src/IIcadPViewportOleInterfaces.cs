/*
 * Declares two COM interfaces through which managed code calls entity objects that live in a
 * native drawing host: a paper-space viewport and an embedded OLE object. Neither interface has a
 * managed implementation. The runtime binds each call to the native object and marshals every
 * argument according to its attributes. Both interfaces repeat the same block of entity members,
 * from _handitem down to Update, before any members of their own. Callers obtain these interfaces
 * by casting host-supplied COM objects, not by constructing them.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must match the interface identifier the host registers, or casts to this type fail.
    /// Members are listed in slot order, so inserting, removing or reordering any declaration
    /// shifts the slots of every member after it.
    /// </summary>
    [ComImport, DefaultMember("Handle"), TypeLibType(4176), Guid("C4885E73-7C9B-41FB-8E46-DA560C9934E3")]
    public interface IIcadPViewport : IIcadEntity
    {
        /// <summary>
        /// Repeats the inherited entity members because a ComImport interface builds its call table
        /// only from its own declarations; leaving them out would misalign every later slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        int _handitem();
        /// <summary>
        /// Both arrays cross as VARIANTs passed by reference. The caller supplies variables and the
        /// host writes the returned type codes and values back into them, for the application named
        /// by AppName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out, In] ref object DataArray);
        /// <summary>
        /// TypeArray and DataArray are sent as VARIANTs by value and are read together by the host,
        /// so they are meant to be supplied as matching arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        void Delete();
        /// <summary>
        /// The returned dictionary is a live COM reference owned by the host, not a managed copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// A C# caller that omits RotateObjects passes true. The selection set returned holds the
        /// new objects created by the host.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6004000f), MethodImpl(MethodImplOptions.InternalCall)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked optional, so callers may leave it out when building a
        /// single-level array.
        /// </summary>
        [DispId(0x60040010), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60040011), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040012)]
        void Erase();
        /// <summary>
        /// Both points are passed by reference as interface pointers. The host may replace the
        /// caller's references with its own point objects holding the minimum and maximum corners.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040013)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [Out, MarshalAs(UnmanagedType.Interface), In] ref ZaldelixPoint MaxPoint);
        [DispId(0x60040014), MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshalled as IDispatch, so any automation-capable entity object
        /// can be passed, not only one typed through these interfaces.
        /// </summary>
        [DispId(0x60040015), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true for C# callers. The returned entity is the mirrored result
        /// produced by the host.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040016)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040017)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        /// <summary>
        /// Point1 and Point2 together define the displacement of the move.
        /// </summary>
        [DispId(0x60040018), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040019)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001a)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6004001b), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix is a ZaldelixMatrix COM object, not a managed array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001c)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Has no arguments and returns nothing. Any failure surfaces as a COM exception raised by
        /// the runtime.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001d)]
        void Update();
        /// <summary>
        /// These members are the viewport's own and come after the shared entity block. Moving any
        /// of them above it would break every entity call made through this interface.
        /// </summary>
        [DispId(0x6005001d), MethodImpl(MethodImplOptions.InternalCall)]
        void Display([In] bool Status);
        /// <summary>
        /// Both spacings come back through the ref parameters. Callers must pass initialised
        /// variables, which the host overwrites with the viewport's current grid values.
        /// </summary>
        [DispId(0x6005001e), MethodImpl(MethodImplOptions.InternalCall)]
        void GetGridSpacing([In, Out] ref double Xspacing, [In, Out] ref double Yspacing);
        /// <summary>
        /// Works like GetGridSpacing but reads the snap spacing, with X and Y returned in the same
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6005001f)]
        void GetSnapSpacing([In, Out] ref double Xspacing, [In, Out] ref double Yspacing);
        /// <summary>
        /// The X and Y values are passed by value. The matching Get call returns them in the same
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60050020)]
        void SetGridSpacing([In] double Xspacing, [In] double Yspacing);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60050021)]
        void SetSnapSpacing([In] double Xspacing, [In] double Yspacing);
    }

    /// <summary>
    /// Declares the embedded OLE object. It has the same entity member block as the viewport, in
    /// the same order, but no members of its own.
    /// </summary>
    [Guid("467EF999-CDE6-4093-8253-44E0E2A7355B"), DefaultMember("Handle"), TypeLibType(4176), ComImport]
    public interface IIcadOle : IIcadEntity
    {
        /// <summary>
        /// The slot order here repeats the viewport's entity block exactly. Any change to one
        /// declaration has to respect the layout the host expects for this interface.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall)]
        int _handitem();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [Out, MarshalAs(UnmanagedType.Struct), In] ref object DataArray);
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall)]
        void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// A C# caller that leaves out RotateObjects passes true, matching the viewport
        /// declaration.
        /// </summary>
        [DispId(0x6004000f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60040011), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [DispId(0x60040012), MethodImpl(MethodImplOptions.InternalCall)]
        void Erase();
        /// <summary>
        /// The host may overwrite both point references, so callers should read MinPoint and
        /// MaxPoint only after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040013)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), Out, In] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040014)]
        void Highlight([In] bool HighlightFlag);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        [DispId(0x60040016), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60040018), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040019)]
        void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001a)]
        void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6004001b), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix crosses as an interface pointer to a host-side object, so no managed array is
        /// copied across the boundary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001c)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Ends the shared entity block. Members added after this line take new slots and do not
        /// shift the existing ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001d)]
        void Update();
    }
}
