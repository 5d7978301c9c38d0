/*
 * Declares the dual COM interface for an ellipse entity: extended data, copying, arrays,
 * mirroring, moving, rotating, scaling, transforming, intersection and offset. The vtable of a
 * COM-imported interface holds only the members it declares itself. Every member callable through
 * an ellipse pointer is therefore listed here in slot order, and inheriting IIcadEntity adds only
 * the managed type relation.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember makes Handle the member that late-bound clients reach when the object is used
    /// without a member name.
    /// </summary>
    [Guid("C7950CD7-04FD-4C1A-BC7F-E57C21C4F79C"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), ComImport, DefaultMember("Handle")]
    public interface IIcadEllipse : IIcadEntity
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        int _handitem();
        /// <summary>
        /// TypeArray and DataArray are ref VARIANTs marked In and Out, so the server's output
        /// replaces whatever the caller's variables held before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        /// <summary>
        /// The element type of each managed array decides the VARIANT array type that is sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000a)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// Leaving RotateObjects out sends true.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        void Erase();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [Out, In, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        void Update();
        /// <summary>
        /// Late-bound calls match DispIds exactly, so this value must stay as it is even though it
        /// breaks from the 0x6003 series above.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)][DispId(0x60040017), MethodImpl(MethodImplOptions.InternalCall)]
        ZaldelixSelectionSet Offset([In] double Offset);
    }
}
