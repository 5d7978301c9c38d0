/*
 * Declares the COM contract for an attribute reference object, on top of IIcadEntity, with
 * extended-data access, deletion and geometric edits such as arrays, copy, mirror, move, rotate,
 * scale and transform. Every method is an InternalCall stub that the runtime forwards through its
 * COM wrapper to the native object. Calls are matched by interface slot and DispId, so member
 * order and DispIds must stay as declared. Results come back as other Zaldelix interop types:
 * selection sets, points, entities, a dictionary.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [DefaultMember("Handle")]
    [Guid("463E31C4-C833-4F17-871C-886D3A685512")]
    [TypeLibType(4176)]
    public interface IIcadAttributeReference : IIcadEntity
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// TypeArray and DataArray are in/out VARIANT references: the caller passes variables and
        /// the native side fills them with the data stored under AppName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Takes the type and data arrays as two parallel VARIANTs and has no application-name
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        void Delete();
        /// <summary>
        /// Returns the extended dictionary as a ZaldelixDictionary interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true, so C# callers may leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked optional, so callers may omit it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In][Optional] double GapBetweenLevels);
        /// <summary>
        /// The copy comes back as a general ZaldelixEntity, not as the attribute reference
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809362)]
        void Erase();
        /// <summary>
        /// Both corners come back through the ref parameters and not as a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809363)]
        void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshaled as IDispatch, so any automation object can be passed,
        /// and the intersection points come back as a ZaldelixPoints collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true; the returned entity is the mirrored result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        /// <summary>
        /// Point1 and Point2 are both ZaldelixPoint interfaces, so the move is given by two points,
        /// not an offset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        void Move([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        void Rotate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        void Rotate3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        void TransformBy([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        void Update();
    }
}
