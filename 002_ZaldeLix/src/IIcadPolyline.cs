/*
 * Declares the COM interface that managed code uses to drive a polyline object living in a native
 * host. Because the interface is ComImport and every method is marked InternalCall with a Runtime
 * code type, no member has a managed body; each call is forwarded through COM. The members run in
 * two blocks: generic entity operations first (extended data, delete, arrays, copy, transforms,
 * bounding box, intersection), then polyline-specific vertex, bulge, width, explode and offset
 * calls. Declaration order fixes the vtable slot each method binds to, so members must not be
 * reordered, inserted or removed, and every DispId must match the host's type library.
 */
namespace ZaldeLix {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// The Guid is the interface identifier the host is queried for, so it must match the host
    /// exactly. The TypeLibType value is the same one the raster image interface writes in decimal.
    /// </summary>
    [TypeLibType((short)0x1050)]
    [Guid("73D288D2-E384-4EE5-BE0D-08A8E899076B")]
    [ComImport]
    public interface IIcadPolyline : IIcadEntity {
        /// <summary>
        /// This is the first slot of the redeclared entity block. Its position matters more than
        /// its name: moving it shifts every later method onto the wrong slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020005)]
        int _handitem();
        /// <summary>
        /// AppName goes across as a BSTR. Both arrays are VARIANTs passed by reference in both
        /// directions, so the caller must supply variables and reads the results back from them
        /// after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020006)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Unlike GetXData, both arrays are passed in by value only, as VARIANTs, so nothing is
        /// written back to the caller.
        /// </summary>
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects may be omitted in C#, in which case true is passed. The result is a
        /// selection set rather than a single entity.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        /// <summary>
        /// GapBetweenLevels is Optional with no DefaultParameterValue, so a C# caller that omits it
        /// passes default(double), which is 0.0.
        /// </summary>
        [DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [DispId(0x60030012)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Erase();
        /// <summary>
        /// Both points are in/out interface references, so the caller's variables are replaced by
        /// whatever the host hands back.
        /// </summary>
        [DispId(0x60030013)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030014)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The other object is marshalled as a plain IDispatch, so any dispatch-capable object can
        /// be passed, not only a typed entity interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030015)]
        ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true when omitted, so a call that gives only the two points asks
        /// for a copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030018)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Update();
        /// <summary>
        /// The first polyline-specific member starts a new DispId run. Any new member belongs after
        /// the last one in this block, never between the shared and specific blocks.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60040014)]
        void AppendVertex([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Vertex);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040015)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixSelectionSet Explode();
        [DispId(0x60040016)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double GetBulge([In] int Index);
        /// <summary>
        /// Both widths are in/out doubles: the caller passes variables, and the values for the
        /// given Index come back through them.
        /// </summary>
        [DispId(0x60040017)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetWidth([In] int Index, [In, Out] ref double StartWidth, [In, Out] ref double EndWidth);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040018)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ZaldelixSelectionSet Offset([In] double Offset);
        [DispId(0x60040019)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetBulge([In] int Index, [In] double Bulge);
        /// <summary>
        /// GetWidth names its first parameter Index while this one uses SegmentIndex. COM binds by
        /// slot and DispId, not by parameter name, so renaming either changes nothing at call time.
        /// </summary>
        [DispId(0x6004001a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWidth([In] int SegmentIndex, [In] double StartWidth, [In] double EndWidth);
    }
}
