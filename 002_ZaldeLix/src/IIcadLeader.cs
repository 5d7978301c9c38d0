/*
 * Declares a COM-imported dual interface through which managed code drives an entity object that
 * lives in a COM server, and it extends IIcadEntity. Each member is an InternalCall stub with no
 * managed body: the runtime forwards every call to the COM object, identifying it by its DispId,
 * and converts arguments and results according to the MarshalAs attributes. The members cover
 * extended data, deletion, extension dictionaries, array copies, geometric transforms,
 * highlighting and intersection.
 */
using System;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix {
    /// <summary>
    /// ComImport makes the runtime find this interface on the COM object by the Guid below, so that
    /// value must match the server's interface identifier. FHidden keeps the type out of
    /// type-library browsers, and FDual with FDispatchable allows calls through both the vtable and
    /// IDispatch.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("E4713C54-79A4-43F0-97DE-635B58E8E6F6")]
    public interface IIcadLeader : IIcadEntity {
        /// <summary>
        /// Returns a plain 32-bit int, which needs no marshaling attribute.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        int _handitem();
        /// <summary>
        /// TypeArray and DataArray cross as VARIANTs passed by reference, so whatever the server
        /// writes into them replaces the caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Both arrays are passed by value as VARIANTs, so changes the server makes to them are not
        /// copied back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true at the C# call site, so ArrayPolar(n, a, c, p) sends
        /// true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000F)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is [Optional] with no default value, so a C# caller that omits it sends
        /// 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In][Optional] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030012)]
        void Erase();
        /// <summary>
        /// MinPoint and MaxPoint are in/out interface references, so the point objects the server
        /// returns overwrite the caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030013)]
        void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030014)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshaled as an IDispatch pointer, so any COM-visible object can
        /// be passed. The enum option crosses as its integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true at the call site, so leaving it out sends true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030018)]
        void Move([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030019)]
        void Rotate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001A)]
        void Rotate3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001B)]
        void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix crosses as an interface pointer, not as an array of numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001C)]
        void TransformBy([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Takes no arguments and returns nothing, so the only visible effect of this call is any
        /// change it makes on the COM object itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003001D)]
        void Update();
    }
}
