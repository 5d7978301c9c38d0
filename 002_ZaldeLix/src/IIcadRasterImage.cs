/*
 * Declares the COM interface for a raster image entity in the native host, using the same
 * ComImport, runtime-forwarded calling model as the polyline interface. It repeats the generic
 * entity operations in the same order and with the same DispIds, then adds one image-specific
 * call, ClipBoundary. Slot order follows declaration order, so the shared block must stay
 * identical to the host's layout, and anything new belongs after ClipBoundary. DefaultMember names
 * Handle as the member that reflection and late-bound callers use when no member name is given.
 */
namespace ZaldeLix {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// Here the TypeLibType value is written in decimal; it equals the polyline interface's 0x1050.
    /// The Guid differs, so the host tells the two interfaces apart by it.
    /// </summary>
    [TypeLibType((short)4176)]
    [Guid("CD2280F5-4070-4A38-8386-7525E7649898")]
    [DefaultMember("Handle")]
    [ComImport]
    public interface IIcadRasterImage : IIcadEntity {
        /// <summary>
        /// This opens the shared entity block, which must match the polyline interface slot for
        /// slot, because both sit on the same host layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020005)]
        int _handitem();
        /// <summary>
        /// The extended-data arrays are VARIANTs passed both ways, so results arrive through the
        /// caller's own variables, not a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020006)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002000a)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// As with the polyline, an omitted RotateObjects sends true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        /// <summary>
        /// An omitted GapBetweenLevels sends 0.0, since no explicit default is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [DispId(0x60030012)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Erase();
        /// <summary>
        /// MinPoint and MaxPoint are overwritten in place by the host's returned interface
        /// pointers.
        /// </summary>
        [DispId(0x60030013)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030014)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectWith accepts any IDispatch object as the other operand.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true here as in Mirror3D, so an omitted argument keeps the
        /// original.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030016)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030017)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030018)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030019)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6003001a)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        /// <summary>
        /// ScaleEntity scales about BasePoint by a single factor.
        /// </summary>
        [DispId(0x6003001b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6003001c)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Update();
        /// <summary>
        /// ClipBoundary is the only member beyond the shared block. It takes the boundary as a
        /// points collection interface, and its DispId starts the image-specific run.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6004000e)]
        void ClipBoundary([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Boundary);
    }
}
