/*
 * Declares the COM view of a text entity that .NET code calls through a runtime-callable wrapper.
 * It covers the entity's own members (handle, extended data, delete, extension dictionary), then
 * the shared geometric edits (arrays, copy, mirror, move, rotate, scale, transform, bounding box,
 * intersection), then a read-only TextString. With ComImport, the order of declarations fixes the
 * slot each call goes to. New members therefore go only at the end, and existing ones must not be
 * reordered or removed.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// The Guid must match the interface identifier the host object answers to; a cast to this type
    /// fails if it differs.
    /// </summary>
    [Guid("3C0659AD-8ECF-4713-8DC7-005E48182D6A")]
    [TypeLibType((short)4176)]
    [DefaultMember("Handle")]
    [ComImport]
    public interface IIcadText : IIcadEntity
    {
        /// <summary>
        /// The IIcadEntity members are declared again because a ComImport interface's vtable holds
        /// only the members it lists itself; dropping one would shift every later call onto the
        /// wrong slot.
        /// </summary>
        [DispId(1610743813)]
        int _handitem();

        /// <summary>
        /// TypeArray and DataArray go in and come back as VARIANTs by reference, so the caller
        /// passes variables and reads the filled values after the call returns.
        /// </summary>
        [DispId(1610743814)]
        void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

        [DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

        [DispId(1610743816)]
        void Delete();

        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();

        [DispId(1610809359)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

        /// <summary>
        /// GapBetweenLevels is optional with no default, so a C# call such as ArrayRectangular(2,
        /// 3, 1, 10, 5) passes 0 for it.
        /// </summary>
        [DispId(1610809360)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, 
                                           [Optional][In] double GapBetweenLevels);

        [DispId(1610809361)]
        ZaldelixEntity Copy();

        [DispId(1610809362)]
        void Erase();

        [DispId(1610809363)]
        void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

        [DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);

        /// <summary>
        /// IntersectingObject is marshalled as IDispatch, so the parameter accepts any object
        /// exposing that interface rather than only this type.
        /// </summary>
        [DispId(1610809365)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch)][In] object IntersectingObject, [In] ZcIntersectOptions Option);

        [DispId(1610809366)]
        ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point2, [In] bool MakeCopy = true);

        [DispId(1610809367)]
        ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point3, [In] bool MakeCopy = true);

        [DispId(1610809368)]
        void Move([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point2);

        [DispId(1610809369)]
        void Rotate([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint BasePoint, [In] double RotationAngle);

        [DispId(1610809370)]
        void Rotate3D([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint Point2, [In] double RotationAngle);

        [DispId(1610809371)]
        void ScaleEntity([MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint BasePoint, [In] double ScaleFactor);

        [DispId(1610809372)]
        void TransformBy([MarshalAs(UnmanagedType.Interface)][In] ZaldelixMatrix Matrix);

        [DispId(1610809373)]
        void Update();

        /// <summary>
        /// The text the entity shows. Its DispId and slot are not in these sources; it is
        /// declared last so the slots above keep their places.
        /// </summary>
        [DispId(1610874880)]
        string TextString
        {
            [DispId(1610874880)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
}
