/*
 * Declares the COM contract for a point entity. Database-item calls come first, then the entity
 * operations: arraying, copying, erasing, bounding box, highlighting, intersection, mirroring,
 * moving, rotating, scaling, transforming and updating. Geometry arguments are ZaldelixPoint and
 * ZaldelixMatrix interface pointers, and calls that yield several objects return a
 * ZaldelixSelectionSet or ZaldelixPoints. A ComImport interface builds its vtable from its own
 * declarations alone, so these members must keep this exact sequence for every slot to line up
 * with the COM object.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("022EB9AC-A613-464B-B02D-1F1223C1432A"), ComImport, DefaultMember("Handle"), TypeLibType((short)0x1050)]
    public interface IIcadPointEntity : IIcadEntity
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        int _handitem();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)][DispId(1610809359)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809360)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809361)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809362)]
        void Erase();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809363)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)][DispId(1610809365)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809366)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809367)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809368)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809369)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809370)]
        void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809371)]
        void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809372)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809373)]
        void Update();
    }
}
