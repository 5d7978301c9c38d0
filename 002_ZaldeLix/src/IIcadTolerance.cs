/*
 * Declares the COM view of a tolerance entity: the IIcadEntity members repeated in their slot
 * order, followed by the common geometric edits such as arrays, copy, mirror, move, rotate, scale,
 * transform, bounding box and intersection. It lists the same members in the same order as
 * IIcadText, without a text property. With ComImport, declaration order sets the slot each call
 * uses, so new members belong at the end.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [Guid("41C7A5DB-AA73-4AB6-8CC6-65ED35BB946B")]
    [TypeLibType((short)4176)]
    [DefaultMember("Handle")]
    [ComImport]
    public interface IIcadTolerance : IIcadEntity
    {
        /// <summary>
        /// _handitem and the calls up to GetExtensionDictionary restate IIcadEntity so its slots
        /// come first; the DispIds let late-bound callers reach the same members by number.
        /// </summary>
        [DispId(1610743813)]
        int _handitem();

        [DispId(1610743814)]
        void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

        [DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

        [DispId(1610743816)]
        void Delete();

        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();

        /// <summary>
        /// RotateObjects here, and MakeCopy in Mirror and Mirror3D, default to true when a C#
        /// caller omits them.
        /// </summary>
        [DispId(1610809359)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface)][In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);

        [DispId(1610809360)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, 
                                           [Optional][In] double GapBetweenLevels);

        [DispId(1610809361)]
        ZaldelixEntity Copy();

        [DispId(1610809362)]
        void Erase();

        /// <summary>
        /// MinPoint and MaxPoint are passed by reference as interface pointers, so the call can
        /// hand back different point objects than those passed in.
        /// </summary>
        [DispId(1610809363)]
        void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);

        [DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);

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

        /// <summary>
        /// Update is the last declared member; anything added to this interface goes after it so
        /// the earlier slots stay in place.
        /// </summary>
        [DispId(1610809373)]
        void Update();
    }
}
