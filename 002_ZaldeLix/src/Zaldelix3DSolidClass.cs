/*
 * Declares a managed wrapper for a COM class that models a three-dimensional solid entity, with
 * extern method stubs that the runtime forwards to the native object. Its extended-data,
 * transform, copy and array members match the polyline wrapper, down to the same dispatch ids. It
 * adds operations that take another solid or three points and combine, test, section or slice
 * solids. Solids and points cross as interface pointers, so results such as CheckInterference and
 * SliceSolid come back as runtime-wrapped COM objects rather than managed copies.
 */
namespace ZaldeLix
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember names Handle as the member that reflection-based late binding reaches when no
    /// name is given, as with Type.InvokeMember and an empty member name. The other attributes work
    /// as on the polyline wrapper.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("0D26A57C-D862-4812-A9AD-883FE5C45A5E"), DefaultMember("Handle")]
    public class Zaldelix3DSolidClass : IIcad3DSolid, Zaldelix3DSolid
    {
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _handitem();
        /// <summary>
        /// The attributes are listed in a different order than in the polyline wrapper, but In, Out
        /// and Struct together still mean two VARIANTs passed in and read back after the call.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out, In] ref object DataArray);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects is true if omitted and crosses as VARIANT_BOOL. The result is a
        /// selection-set interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is Optional without a default, so omitting it in C# passes 0.0.
        /// </summary>
        [DispId(0x60030010), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Erase();
        /// <summary>
        /// Both points are by-reference interface pointers that the callee can replace, so read
        /// them after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        public virtual extern void GetBoundingBox([Out, MarshalAs(UnmanagedType.Interface), In] ref ZaldelixPoint MinPoint, [Out, MarshalAs(UnmanagedType.Interface), In] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject must expose IDispatch. Option crosses as the integer value of
        /// ZcIntersectOptions.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Update();
        /// <summary>
        /// Operation is sent as the integer value of ZcBooleanType, and the second solid is passed
        /// as an interface pointer. The call returns nothing, so its outcome shows only through the
        /// objects it was given.
        /// </summary>
        [DispId(0x6004000e), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Boolean([In] ZcBooleanType Operation, [In, MarshalAs(UnmanagedType.Interface)] Zaldelix3DSolid pSolidObject);
        /// <summary>
        /// CreateInterferenceSolid crosses as VARIANT_BOOL. The result is another solid, returned
        /// as an interface pointer rather than through the arguments.
        /// </summary>
        [DispId(0x6004000f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Zaldelix3DSolid CheckInterference([In, MarshalAs(UnmanagedType.Interface)] Zaldelix3DSolid p3DSolid, [In] bool CreateInterferenceSolid);
        /// <summary>
        /// The three points are sent in the order given, each as its own interface pointer. The
        /// result comes back as a region interface pointer.
        /// </summary>
        [DispId(0x60040010), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixRegion SectionSolid([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint3);
        /// <summary>
        /// Takes the same three points as SectionSolid plus bNegative, a flag sent as VARIANT_BOOL.
        /// The return is a solid interface pointer.
        /// </summary>
        [DispId(0x60040011), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Zaldelix3DSolid SliceSolid([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pPoint3, [In] bool bNegative);
    }
}
