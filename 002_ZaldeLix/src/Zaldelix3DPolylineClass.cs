/*
 * Declares a managed wrapper for a COM class, identified by its Guid, that models a
 * three-dimensional polyline entity. Every method is an extern with no body, so the runtime
 * forwards each call to the native object through the interface the method implements. The members
 * cover extended data, deletion, copying and arraying, geometric transforms and adding vertices.
 * MarshalAs attributes choose how each argument crosses the boundary: strings as BSTRs, object
 * parameters as VARIANTs, and entities and points as interface pointers. The class has no fields,
 * so no state is held on the managed side.
 */
namespace ZaldeLix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with a Guid makes `new` create the native object through COM rather than building
    /// a managed instance. ClassInterfaceType.None means no class interface is generated, so
    /// callers reach the members through the two implemented interfaces.
    /// </summary>
    [ComImport, Guid("2CEF7B6E-3415-4399-BB6F-A8A2FEF70D4B"), ClassInterface(ClassInterfaceType.None)]
    public class Zaldelix3DPolylineClass : IIcad3DPoly, Zaldelix3DPolyline
    {
        /// <summary>
        /// Extern plus InternalCall tells the runtime to route the call to the COM object. The
        /// DispId is the identifier this member carries for late-bound IDispatch calls, so each one
        /// should stay as it is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// TypeArray and DataArray are VARIANTs passed both ways. The caller's values are sent in,
        /// and after the call the variables hold whatever the native side wrote back for AppName.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Takes the same two VARIANTs as GetXData, but by value, so nothing comes back through
        /// them.
        /// </summary>
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true at the call site, so a C# caller that omits it sends
        /// true. By default, COM interop marshals bool as VARIANT_BOOL.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels carries Optional with no default value, so a C# caller that leaves it
        /// out passes default(double), which is 0.0. The other five arguments are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030012)]
        public virtual extern void Erase();
        /// <summary>
        /// MinPoint and MaxPoint are interface pointers passed by reference in both directions. The
        /// callee may replace them, so read the variables after the call instead of relying on the
        /// objects passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshalled as IDispatch, so the argument must expose IDispatch.
        /// Option is sent as the underlying integer of ZcIntersectOptions.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true when omitted, here and in Mirror3D below.
        /// </summary>
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        public virtual extern void Update();
        /// <summary>
        /// The vertex arrives as a single point interface pointer. Explode below returns its result
        /// as a selection-set interface pointer.
        /// </summary>
        [DispId(0x60040009), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AppendVertex([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Vertex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Explode();
    }
}
