/*
 * Exposes a COM ellipse entity to managed code as extern InternalCall stubs, each forwarded by the
 * runtime to the underlying COM object. Geometric edits such as Move, Rotate, Mirror and
 * TransformBy take point or matrix interfaces. ArrayPolar, ArrayRectangular and Offset return
 * selection sets, and Copy and Mirror return entities. Extended data is read and written as paired
 * VARIANT type and data arrays.
 */
namespace ZaldeLix
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    /// <summary>
    /// ClassInterfaceType.None exposes only the implemented interfaces, and DefaultMember names
    /// Handle as the member used for default access.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), DefaultMember("Handle"), Guid("B707ACDF-CA97-459A-AAE3-B5E906B20B1A")]
    public class ZaldelixEllipseClass : IIcadEllipse, ZaldelixEllipse
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public extern virtual int _handitem();
        /// <summary>
        /// RotateObjects defaults to true when omitted, and all the resulting objects come back
        /// together as one selection set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000f)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is the only optional parameter and, unlike the other gaps, has no
        /// declared default value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030010)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030011)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030012)]
        public extern virtual void Erase();
        /// <summary>
        /// Both points are ref in/out interface pointers: the caller passes variables and reads the
        /// results from them after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030013)]
        public extern virtual void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030014)]
        public extern virtual void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is passed as IDispatch, so any automation object can be supplied;
        /// Option picks a ZcIntersectOptions value, and the points come back as a collection
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030015)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true when omitted; Mirror3D below uses the same default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030016)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030017)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030018)]
        public extern virtual void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030019)]
        public extern virtual void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001a)]
        public extern virtual void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001b)]
        public extern virtual void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001c)]
        public extern virtual void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001d)]
        public extern virtual void Update();
        /// <summary>
        /// Returns a selection set rather than a single entity, so a caller must handle more than
        /// one resulting object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040017)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixSelectionSet Offset([In] double Offset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000a)][return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// TypeArray and DataArray are ref VARIANTs that the COM side fills for the named AppName,
        /// while SetXData takes the same pair as in-only VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public extern virtual void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public extern virtual void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        /// <summary>
        /// Delete and Erase are separate COM members with distinct DispIds, and nothing in this
        /// class links one to the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        public extern virtual void Delete();
    }

}
